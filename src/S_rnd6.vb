' Lets the user choose or type six wav file paths, one per row of text box TXT0 to TXT5 and browse
' button CmdS0 to CmdS5, kept in the shared SND_DATA array, test-play the selected one, and launch
' a volume program. Load finds the twelve controls by name and wires one shared handler per event
' onto all of them. It then fills the boxes from SND_DATA after KanRead1 and KanRead3. S_IK holds
' the selected row: Enter, Validating and the browse click each set it and repaint the highlight,
' and the test button plays that row. The update button copies every box into SND_DATA and calls
' KanSet3 before closing.
Option Strict Off
Option Explicit On


Public Class S_rnd6

    ''' <summary>
    ''' Selected row, 0 to 5; CmdTst_Click plays the file in Txtx(S_IK).
    ''' </summary>
    Dim S_IK As Short
    Dim Lname(5) As String   'ラベル名
    ''' <summary>
    ''' True while the test button shows STOP, so the next click stops playback instead of starting
    ''' it.
    ''' </summary>
    Dim TstR1 As Boolean
    ''' <summary>
    ''' Only elements 0 to 5 are filled and used here.
    ''' </summary>
    Dim TxtS(6) As String
    Dim CmdS(6) As String

    ''' <summary>
    ''' A box and a button at the same index form one row, which lets a single handler serve all six
    ''' rows.
    ''' </summary>
    Dim Txtx(6) As TextBox
    Dim Cmdx(6) As Button
    Dim PreTxt

    Private Sub S_rnd6_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub


    Private Sub S_rnd6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An error anywhere below, including inside KanRead1, KanRead3 or DL_DATA, jumps to
        ' ErrorHand and skips the button-enabling step.
        On Error GoTo ErrorHand

        Lname(0) = "(動作音)"
        Lname(1) = "(停止音)"
        Lname(2) = "(リーチ音)"
        Lname(3) = "(ハズレ音)"
        Lname(4) = "(小当音)"
        Lname(5) = "(大当音)"

        Dim I As Integer
        Dim A, B, C As String
        Dim D As Long
        Dim MSG, STR, TITLE As String
        Dim DefaultButton As MsgBoxStyle

        For I = 0 To 5
            TxtS(I) = "TXT" & CStr(I)
            CmdS(I) = "CmdS" & CStr(I)
        Next

        For I = 0 To 5
            ' Each lookup uses the control's designer name, so renaming a TXTn or CmdSn control
            ' breaks this lookup.
            Txtx(I) = Controls(TxtS(I))
            Cmdx(I) = Controls(CmdS(I))
        Next

        For I = 0 To 5
            AddHandler Txtx(I).Enter, AddressOf Txtx_Enter
            AddHandler Txtx(I).Validating, AddressOf Txtx_Validating
            AddHandler Txtx(I).KeyDown, AddressOf Txtx_KeyDown
            AddHandler Cmdx(I).Click, AddressOf Cmdx_Click
        Next

        ' Row 0 starts selected: every box gets the plain color, then box 0 gets the highlight
        ' color, matching S_IK = 0.
        S_IK = 0
        LB1.Text = "(動作音)"
        For I = 0 To 5
            Txtx(I).BackColor = System.Drawing.ColorTranslator.FromWin32(&H80000005)
        Next
        Txtx(0).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFC0)

        KanRead1()
        KanRead3()

        ' Runs after the lookups because DL_DATA writes into Txtx.
        Call DL_DATA()

        ' When 音使用 is False, the test and volume buttons are disabled.
        If 音使用 = False Then
            CmdTst.Enabled = False
            Cmdvol.Enabled = False

        Else

            CmdTst.Enabled = True
            Cmdvol.Enabled = True
            TstR1 = False

        End If
        Exit Sub
ErrorHand:
        ' Error 432 only shows a message. Any other error offers to set 音使用 to False and store it
        ' through KanSet1, and then disables the test button whatever the answer.
        If Err.Number = 432 Then
            D = MsgBox("サウンドのエラー" & vbCrLf & "ファイルの設定を確認してください！", MsgBoxStyle.Critical, "エラー")

        Else
            A = "Loading Err!"
            B = "サウンドの環境を確認してください。"
            C = "(スピーカーがはずれている等)"
            D = MsgBox(A & vbCrLf & B & vbCrLf & C, MsgBoxStyle.Critical, "エラー")

            A = "すろろっとでサウンドを使用しないに設定します。"
            B = "よろしいですか？"
            D = MsgBox(A & vbCrLf & B, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "設定の変更")

            If D = vbYes Then
                音使用 = False
                KanSet1()

                D = MsgBox("サウンドを使用しないに設定しました！", MsgBoxStyle.Information, "設定の確認")
            End If
            CmdTst.Enabled = False
        End If
    End Sub


    Private Sub Cmdx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Row of the clicked button, used to pick the box in the same row.
        Dim Index As Integer = CtrlArr.GetIndex(sender, Cmdx)

        Dim I As Integer

        For I = 0 To 5
            Txtx(I).BackColor = System.Drawing.ColorTranslator.FromWin32(&H80000005)
        Next

        Txtx(Index).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFC0)
        S_IK = Index

        Dim fd As New OpenFileDialog()
        ' 初期表示するディレクトリ
        With fd
            ' The box holds a full file path, whose folder becomes the dialog's start location; Cancel
            ' leaves the box unchanged.
            .InitialDirectory = DirOf(Txtx(Index).Text)
            ' [ファイルの種類]に表示される選択肢を指定する
            .Filter = "wav files (*.wav)|*.wav"
            ' [ファイルの種類]ではじめに選択されるもの
            .FilterIndex = 1
            ' ダイアログを閉じる前に現在のディレクトリを復元する
            .RestoreDirectory = True

            If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Txtx(Index).Text = fd.FileName
            End If
        End With
    End Sub

    Private Sub Txtx_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Index As Integer = CtrlArr.GetIndex(sender, Txtx)

        Txtx(Index).SelectionStart = 0            '全選択の場所を
        Txtx(Index).SelectAll()
        PreTxt = Txtx(Index).Text

        Dim I As Short

        For I = 0 To 5
            Txtx(I).BackColor = System.Drawing.ColorTranslator.FromWin32(&H80000005)
        Next

        Txtx(Index).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFC0)
        S_IK = Index

    End Sub

    Private Sub Txtx_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim Index As Integer = CtrlArr.GetIndex(sender, Txtx)

        ' Enter and Down move to the next row, and Up moves to the previous one; at row 5 Down
        ' does nothing, and at row 0 Up does nothing. e.Handled keeps the box from processing the
        ' key itself.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            e.Handled = True

            If Index < 5 Then
                Txtx(Index + 1).Focus()

            End If

        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True

            If Index > 0 Then
                Txtx(Index - 1).Focus()

            End If

        End If
    End Sub

    Private Sub Txtx_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Index As Integer = CtrlArr.GetIndex(sender, Txtx)
        ' A box's text goes into SND_DATA as soon as focus leaves it, so the shared array holds
        ' edits even if the update button is never used.
        SND_DATA(Index) = Txtx(Index).Text

        Dim I As Short

        For I = 0 To 5
            Txtx(I).BackColor = System.Drawing.ColorTranslator.FromWin32(&H80000005)
        Next
        Txtx(Index).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFC0)
        S_IK = Index

    End Sub

    Private Sub DL_DATA()
        Dim I As Integer
        For I = 0 To 5
            Txtx(I).Text = SND_DATA(I)
        Next

    End Sub

    Private Sub up_data()
        Dim I As Integer
        ' Copies all six boxes, which also catches a box that still has focus and has not been
        ' validated.
        For I = 0 To 5
            SND_DATA(I) = Txtx(I).Text
        Next

    End Sub

    Private Sub Cmdvol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmdvol.Click
        On Error GoTo err1

        Dim A, B, C, D As String
        Dim MSG, STR, TITLE As String
        Dim DefaultButton As MsgBoxStyle
        Dim RTN As Long

        'ボリューム調整プログラムマスタはある程度環境依存
        Dim X
        ' Style 1 shows the program normally with focus. With Wait set to False the call returns
        ' at once. A failure to start the program lands in err1.
        X = Shell(VolSndNam, 1, False)

        Exit Sub
err1:
        A = "ﾎﾞﾘｭｰﾑの設定ができません！"
        B = "ｺﾝﾄﾛｰﾙﾊﾟﾈﾙのｻｳﾝﾄﾞ、ｵｰﾃﾞｨｵﾃﾞﾊﾞｲｽで"
        C = "ｼｽﾃﾑの音量を調節するで"
        D = "詳細設定で調節してください。"
        RTN = MsgBox(A & vbCrLf & B & vbCrLf & C & vbCrLf & D, MsgBoxStyle.Exclamation, "ボリューム設定")

    End Sub


    Private Sub CmdTst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst.Click
        If TstR1 = False Then
            TstR1 = True
            CmdTst.Text = "STOP"
            Try
                ' Background mode returns at once, so the button can be clicked again to stop. If
                ' the path or file is bad, Play throws and the Catch puts the button back to its
                ' idle state.
                My.Computer.Audio.Play(Txtx(S_IK).Text, AudioPlayMode.Background)
            Catch
                TstR1 = False
                CmdTst.Text = "テスト"
                MsgBox("サウンドのエラー" & vbCrLf & "ファイルの設定を確認してください！", MsgBoxStyle.Critical, "エラー")
            End Try
        Else
            TstR1 = False
            CmdTst.Text = "テスト"
            My.Computer.Audio.Stop()
        End If

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        On Error GoTo Err1

        Dim A As Long

        A = MsgBox("設定を登録しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
        ' No leaves the form open and skips the save.
        If A = vbNo Then
            Exit Sub
        End If
        up_data()      '変数の更新

        Call KanSet3()      'ここでデータをセーブする。

        A = MsgBox("登録しました。")

        ' Closing raises FormClosed, which disposes the form.
        Me.Close()
        Exit Sub
Err1:
        ' Any error during the save shows this message, and the form closes anyway.
        A = MsgBox("データが不正です。", MsgBoxStyle.Exclamation)
        Me.Close()
    End Sub

    Private Sub TXT5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT5.TextChanged

    End Sub

    ''' <summary>
    ''' Clicks on CmdS0 also run Cmdx_Click through the AddHandler in Load.
    ''' </summary>
    Private Sub CmdS0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS0.Click

    End Sub

    Private Sub CmdS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS1.Click

    End Sub

End Class
