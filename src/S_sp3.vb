' A Windows form for choosing up to sixteen WAV sound files, one row per sound, and saving them
' into the shared AtaSnd and AtaSndUse arrays. On load it finds each row's text box, check box,
' browse button and label by name and puts them in parallel arrays, so one index stands for one
' row. It then wires shared handlers and fills the rows from the stored data. Rows from Drm_suu
' upward are disabled. Editing, browsing and test playback act on the selected row held in S_IK,
' and the update button writes every row back and calls KanSet6.
Imports System.Runtime.InteropServices
Public Class S_sp3
    Private aliasName As String = "MediaFile"

    ''' <summary>
    ''' Index of the selected row; set on Enter or browse, and used by the test button, so it plays
    ''' row 0 until another row is picked.
    ''' </summary>
    Private S_IK As Short
    Private PreTxt As String
    ''' <summary>
    ''' True while a test sound is playing; it switches CmdTst between start and stop.
    ''' </summary>
    Private TstR1 As Boolean


    '**コントロール配列**
    Dim TxtN(15) As String
    ''' <summary>
    ''' Filled in S_sp3_Load from the control names TXTn, CBn, CmdSn and LBn; the same index in each
    ''' array is one row.
    ''' </summary>
    Dim Txtx(15) As TextBox
    Dim LbxN(15) As String
    Dim Lbbx(15) As Label

    Dim Ckx1(15) As String
    Dim Ckk1(15) As CheckBox

    Dim CmdN(15) As String
    Dim Cmdx(15) As Button

    Private Sub S_sp3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()

    End Sub

    Private Sub S_sp3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            '**コントロール配列**

            Dim j As Short
            For j = 0 To 15
                TxtN(j) = "TXT" & CStr(j)
                Ckx1(j) = "CB" & CStr(j)

                CmdN(j) = "CmdS" & CStr(j)
                LbxN(j) = "LB" & CStr(j)

            Next j

            '**コントロール配列**

            For j = 0 To 15
                ' Each named control must be a direct child of the form, or the handler loop below
                ' fails and the Catch shows its message.
                Txtx(j) = Me.Controls(TxtN(j))
                Ckk1(j) = Me.Controls(Ckx1(j))

                Cmdx(j) = Me.Controls(CmdN(j))
                Lbbx(j) = Me.Controls(LbxN(j))
            Next

            For j = 0 To 15
                AddHandler Txtx(j).Enter, AddressOf Txtx_Enter
                AddHandler Txtx(j).Validating, AddressOf Txtx_Validating
                AddHandler Txtx(j).KeyDown, AddressOf Txtx_KeyDown
                AddHandler Cmdx(j).Click, AddressOf Cmdx_Click
            Next


            LBX1.Text = "(１等)"
            Txtx(0).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFFF)
            Call KanriRead()
            ' The boxes are cleared before DL_DATA refills them from the stored arrays.
            For j = 0 To 15
                Txtx(j).Text = ""
            Next

            ' With Drm_suu = 10, rows 10 to 15 are disabled; a value above 15 skips this loop.
            For j = Drm_suu To 15
                Txtx(j).Enabled = False
                Ckk1(j).Enabled = False

                Cmdx(j).Enabled = False

            Next

            Call KanRead6()

            Call DL_DATA()
            S_IK = 0
            TstR1 = False
        Catch ex As Exception
            If Err.Number = 432 Then
                MsgBox("サウンドのエラー" & vbCrLf & _
                       "ファイルを確認してください！", MsgBoxStyle.Critical, "LOAD ERR")
            Else
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A row shows its stored path only if its use flag is set; rows from Drm_suu upward are always
    ''' blank and unchecked.
    ''' </summary>
    Private Sub DL_DATA()
        Dim k As Integer
        For k = 0 To 15
            If AtaSndUse(k) = True Then
                Ckk1(k).Checked = True

                Txtx(k).Text = AtaSnd(k)
            Else
                Ckk1(k).Checked = False

                Txtx(k).Text = ""
            End If
        Next k
        For k = Drm_suu To 15
            Txtx(k).Text = ""
            Ckk1(k).Checked = False
        Next k

    End Sub

    ''' <summary>
    ''' Selects the whole text, marks this row with its own back colour, resets the enabled rows to
    ''' the default colour, and shows the row's label in LBX1.
    ''' </summary>
    Private Sub Txtx_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim k As Integer = CtrlArr.GetIndex(sender, Txtx)
        Txtx(k).SelectionStart = 0
        Txtx(k).SelectAll()
        PreTxt = Txtx(k).Text

        S_IK = CShort(k)
        LBX1.Text = "(" & Lbbx(S_IK).Text & ")"

        For info As Integer = 0 To Drm_suu - 1
            Txtx(info).BackColor = System.Drawing.ColorTranslator.FromWin32(&H80000005)
        Next
        Txtx(k).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFFF)
    End Sub

    Private Sub Txtx_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim k As Integer = CtrlArr.GetIndex(sender, Txtx)

        ' Enter or Down moves to the next row but stops at Drm_suu - 1; Up stops at row 0, so
        ' focus stays within enabled rows.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            e.Handled = True
            If k < Drm_suu - 1 Then
                Txtx(k + 1).Focus()
            End If

        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True
            If k > 0 Then
                Txtx(k - 1).Focus()
            End If
        Else
        End If

    End Sub

    Private Sub Txtx_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim k As Integer = CtrlArr.GetIndex(sender, Txtx)
        ' Stores the text whether or not the row is checked; up_data later blanks unchecked rows.
        AtaSnd(k) = Txtx(k).Text

    End Sub

    ''' <summary>
    ''' Marks the row as selected, then opens a WAV file dialog in the folder of the row's current
    ''' path.
    ''' </summary>
    Private Sub Cmdx_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim k As Integer = CtrlArr.GetIndex(sender, Cmdx)

        For info As Integer = 0 To Drm_suu - 1
            Txtx(info).BackColor = System.Drawing.ColorTranslator.FromWin32(&H80000005)
        Next
        Txtx(k).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFFF)

        S_IK = CShort(k)
        Dim dlg As OpenFileDialog = New OpenFileDialog()
        With dlg
            '初期表示するディレクトリ名を指定する
            .InitialDirectory = DirOf(Txtx(k).Text)
            'フィルタの選択
            .Filter = "wav files (*.wav)|*.wav"
            'はじめのファイルの種類を指定する
            .FilterIndex = 1
            'ダイアログを閉じる前に現在のディレクトリを復元する
            .RestoreDirectory = True
            'OKボタンを押したときはテキストボックスに表示する
            If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Only the text box changes here; AtaSnd is updated when the box validates or when
                ' up_data runs.
                Txtx(k).Text = dlg.FileName
            End If
        End With

    End Sub

    ''' <summary>
    ''' The check box decides both the flag and the path, so an unchecked row is saved with an empty
    ''' path.
    ''' </summary>
    Private Sub up_data()
        Dim i As Integer
        For i = 0 To 15
            If Ckk1(i).Checked = True Then
                AtaSndUse(i) = True

                AtaSnd(i) = Txtx(i).Text
            Else
                AtaSndUse(i) = False

                AtaSnd(i) = ""
            End If
        Next i
    End Sub
    Private Sub CmdUpd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' Any error after Yes shows a message and closes the form, so KanSet6 may not have run.
        On Error GoTo ERR_

        Dim RtnA As Long
        RtnA = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        Select Case RtnA
            Case vbYes
                Call up_data()
                Call KanSet6()
                MsgBox("登録しました。")
                Me.Close()

            Case vbNo

        End Select
        Exit Sub
ERR_:
        RtnA = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

    Private Sub Cmdvol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmdvol.Click
        On Error GoTo ERR_
        Dim Vole As Object
        ' Starts the program named by VolSndNam; if that fails, the handler shows manual volume
        ' steps.
        Vole = Shell(VolSndNam, AppWinStyle.NormalFocus)
        Exit Sub
ERR_:
        Dim Rtna As Long
        Dim a, b, c, d As String
        a = "ﾎﾞﾘｭｰﾑの設定ができません！"
        b = "ｺﾝﾄﾛｰﾙﾊﾟﾈﾙのｻｳﾝﾄﾞ、ｵｰﾃﾞｨｵﾃﾞﾊﾞｲｽで"
        c = "ｼｽﾃﾑの音量を調節するで"
        d = "詳細設定で調節してください。"
        Rtna = MsgBox(a & vbCrLf & b & vbCrLf & c & vbCrLf & d, MsgBoxStyle.Exclamation, "ボリューム設定")
    End Sub

    Private Sub CmdTst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst.Click
        If TstR1 = False Then
            TstR1 = True
            CmdTst.Text = "STOP"
            Try
                ' Background mode returns at once, so the same button can stop playback; a failed
                ' play resets the toggle.
                My.Computer.Audio.Play(Txtx(S_IK).Text, AudioPlayMode.Background)
            Catch ex As Exception
                TstR1 = False
                CmdTst.Text = "テスト"
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "TEST ERR")
            End Try
        Else
            TstR1 = False
            CmdTst.Text = "テスト"
            My.Computer.Audio.Stop()
        End If
    End Sub

    Private Sub CmdS0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS0.Click

    End Sub
End Class
