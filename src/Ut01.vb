''' <summary>
''' Full-screen preview of AtaGamFT. GamHyoFlg3 0: the image fills the screen (GAM_W × GAM_H), as
''' SltHyo shows a prize; 1: the drum image at the drum cell size GamW3 × GamH3. Any key or click
''' closes it.
''' </summary>
Public Class Ut01

    Private Sub Ut01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Me.BackgroundImage IsNot Nothing Then Me.BackgroundImage.Dispose()
        Me.Dispose()
    End Sub

    Private Sub Ut01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' S_rnd3 does not check that the file exists.
            If System.IO.File.Exists(AtaGamFT) = False Then
                MsgBox("画像ファイルがありません！" & vbCrLf & AtaGamFT, MsgBoxStyle.Exclamation, "画像表示")
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
                Exit Sub
            End If
            Me.BackgroundImage = New Bitmap(Image.FromFile(AtaGamFT.Replace("\", "/")))
            If GamHyoFlg3 = 0 Then
                Me.Bounds = New Rectangle(0, 0, GAM_W, GAM_H)
            Else
                Me.Bounds = New Rectangle((GAM_W - GamW3) \ 2, (GAM_H - GamH3) \ 2, GamW3, GamH3)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End Try
    End Sub

    Private Sub Ut01_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Close()
    End Sub

    Private Sub Ut01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Me.Close()
    End Sub

End Class
