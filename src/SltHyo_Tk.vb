' Shows a waiting screen with a stretched background image, either at the top-left with A_main's
' GAM_W/GAM_H size when AtahyoFlg is set, or over Sltmain's bounds. When WaitSndUse is set, Load
' opens and loops a sound through MCI under the alias MySound, and FormClosing stops and closes
' that alias. A key press, a mouse press, or the timer seeing Sltmain.OutAnswered return true
' closes the form, and FormClosed then disposes it.
Imports System.Runtime.InteropServices 'APIの使用に必要
Public Class SltHyo_Tk
    ''' <summary>
    ''' Set only in Load and used there to size the form.
    ''' </summary>
    Dim GAM_W2 As Integer '当該フォームの幅と高さを格納
    Dim GAM_H2 As Integer

    Private Sub SltHyoTk_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub SltHyo_Tk_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If A_main.WaitSndUse = True Then
            Dim MCIs As String

            MCIs = "stop MySound"
            mciSendString(MCIs, "", 0, 0)
            MCIs = "close MySound"
            mciSendString(MCIs, "", 0, 0)
        End If
    End Sub

    Private Sub SltHyoTk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Close()     'シンプルに解放
    End Sub

    Private Sub SltHyoTk_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim MCIs As String
        Dim MCIvR As String

        ' AtaHYO値を振り分け
        If A_main.AtahyoFlg = True Then
            ' AtaHYO で呼ばれたら、表示ウィンドウ幅を保存
            GAM_W2 = A_main.GAM_W
            GAM_H2 = A_main.GAM_H
            Me.Top = 0
            Me.Left = 0
        Else
            ' 通常ルーチンで呼ばれたら
            GAM_W2 = Sltmain.Width
            GAM_H2 = Sltmain.Height
            Me.Left = Sltmain.Left
            Me.Top = Sltmain.Top
        End If
        Me.Width = GAM_W2
        Me.Height = GAM_H2
        'ダブルバッファリングを有効にする(waitをお客様の目から隠せる)
        Me.DoubleBuffered = True
        '背景にする画像を指定
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BackgroundImage = New System.Drawing.Bitmap( _
            System.Drawing.Image.FromFile(A_main.TkGamFnm.Replace("\", "/")))
        If A_main.OutOpx = True Then
            ' The answer is polled only when OutOpx is set; otherwise only user input closes the
            ' screen.
            OutTmrTK.Enabled = True
        Else
            OutTmrTK.Enabled = False
        End If
        If A_main.WaitSndUse = True Then
            ' The quotes keep paths with spaces intact, and the alias must match the stop and
            ' close in FormClosing.
            MCIs = String.Format("open ""{0}"" alias MySound", A_main.WaitSndFnm)
            mciSendString(MCIs, "", 0, 0)
            MCIvR = "play MySound repeat"
            mciSendString(MCIvR, "", 0, 0)
        End If
    End Sub
    Private Sub SltHyoTk_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Me.Close()
    End Sub
    ' External operation: the waiting screen closes once the external side has taken the result.
    Private Sub OutTmrTK_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles OutTmrTK.Tick
        ' Polled on every tick until an answer is seen.
        If Sltmain.OutAnswered() Then Me.Close()
    End Sub
End Class
