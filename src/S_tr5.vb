''' <summary>
''' A settings form for two groups of options: display mode (OP1, OP2, OP3, OP4, OP11) with two
''' timings and a CSV sequence file, and customize mode (OP5 to OP7). Load runs the read routines
''' and fills the controls from the shared globals such as DisPlayMode, WhyoTime, WStrTime, CtsMode
''' and SgFlName. Each group has its own register button, and each button is enabled only while its
''' checkbox (CK2 or CK3) is ticked. A confirmed register copies the choices back into the globals,
''' saves them through the write routines and closes the form.
''' </summary>
Public Class S_tr5
    Private Sub S_tr5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources as soon as it is closed.
        Dispose()
    End Sub

    Private Sub S_tr5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' シーケンスファイル読み込み
            KanRead1()  '初期ロード
            KanReadD() '複数抽選
            KanReadF() '外部操作
            KanriRead() '環境設定読込み
            If Not CtsSettei Then
                ' When customizing is off, the form is cut to end 15 pixels below CmdX, plus the
                ' caption height, so anything placed lower is out of view.
                Me.Height = CmdX.Top + CmdX.Height + SystemInformation.CaptionHeight + 15
            End If
            ' DisPlayMode 0 to 4 selects OP1, OP2, OP3, OP4 or OP11; any other value leaves the
            ' buttons as the designer set them.
            If DisPlayMode = 0 Then OP1.Checked = True
            If DisPlayMode = 1 Then OP2.Checked = True
            If DisPlayMode = 2 Then OP3.Checked = True
            If DisPlayMode = 3 Then OP4.Checked = True
            If DisPlayMode = 4 Then OP11.Checked = True
            NUM1.Text = WhyoTime
            NUM2.Text = WStrTime
            If CtsMode = 0 Then OP5.Checked = True
            If CtsMode = 1 Then OP6.Checked = True
            If CtsMode = 2 Then OP7.Checked = True
            Txt1.Text = SgFlName
        Catch ex As Exception
            ' A failure here skips the remaining assignments but the form still opens.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    'ディスプレイモード用実行ロック
    Private Sub CK2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CK2.CheckedChanged
        If CK2.Checked Then
            CmdX.Enabled = True
        Else
            CmdX.Enabled = False
        End If
    End Sub
    '実行ボタン
    Private Sub CmdX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdX.Click
        Dim GT As Integer
        Dim TXmsg As String
        Dim Ans As Long
        ' If the user answers anything but Yes, nothing is changed or saved.
        Ans = MsgBox("動作モードの設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If Ans <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        TXmsg = ""
        If OP1.Checked = True Then
            DisPlayMode = 0
            Sltmenu.Text = "すろろっと"
        End If
        If OP2.Checked = True Then
            DisPlayMode = 1
            Sltmenu.Text = "すろろっと [DisPlay Mode]"
        End If
        If OP3.Checked = True Then
            DisPlayMode = 2
            Sltmenu.Text = "すろろっと [DisPlay Auto Mode]"
        End If
        If OP4.Checked = True Then
            DisPlayMode = 3
            Sltmenu.Text = "すろろっと [DisPlay Auto Repeat Mode]"
        End If
        If OP11.Checked = True Then
            DisPlayMode = 4
            Sltmenu.Text = "すろろっと [DisPlay Auto Repeat Mode2]"
        End If
        WhyoTime = NUM1.Text
        WStrTime = NUM2.Text
        SgFlName = Txt1.Text
        ' Modes 2 and up run from the sequence file. If TaskRead returns 99, the file is rejected
        ' and the mode drops to 0 before anything is saved.
        If DisPlayMode >= 2 Then
            GT = TaskRead(SgFlName)
            If GT = 99 Then
                Ans = MsgBox("作成ファイルが不正です。" & vbNewLine & "モードを解除します", MsgBoxStyle.Exclamation, "エラー")
                DisPlayMode = 0
            End If
        End If
        KanriWrite()    '環境設定書込み
        KanSet1()   '抽選設定書込み
        If DisPlayMode >= 1 Then
            If StartLock >= 1 Or StopHow >= 1 Then
                StartLock = 0
                StopHow = 0
                TXmsg = "スタートロックは「未使用」になります。" & vbNewLine & "ストップは１ボタンになります。" & vbNewLine
                KanSet1()   '抽選設定書込み
            End If
            If MltUse >= 1 Then
                MltUse = 0
                TXmsg = TXmsg & "複数抽選の設定は「しない」になります。" & vbNewLine
                KanSetD()     '複数抽選
            End If
            If OutOpx Then
                OutOpx = False
                TXmsg = TXmsg & "外部操作の設定は「しない」になります。"
                KanSetF()     '外部操作
            End If
        End If
        Ans = MsgBox("登録しました！" & vbNewLine & TXmsg, MsgBoxStyle.Information, "登録")
        Me.Close()
    End Sub
    'カスタマイズモード
    Private Sub CK3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CK3.CheckedChanged
        If CK3.Checked Then
            CmdY.Enabled = True
        Else
            CmdY.Enabled = False
        End If
    End Sub

    Private Sub CmdY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdY.Click
        Dim Ans As Long

        Ans = MsgBox("カスタマイズモードの設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If Ans <> MsgBoxResult.Yes Then Exit Sub
        ' Only CtsMode changes here; KanriWrite saves it with the other environment settings.
        If OP5.Checked = True Then CtsMode = 0
        If OP6.Checked = True Then CtsMode = 1
        If OP7.Checked = True Then CtsMode = 2
        KanriWrite()    '環境設定書込み
        Ans = MsgBox("登録しました！", MsgBoxStyle.Information, "登録")
        Me.Close()
    End Sub

    Private Sub OP2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OP2.CheckedChanged
        If OP2.Checked Then
            CmdS0.Enabled = True
        Else
            CmdS0.Enabled = False
        End If
    End Sub
    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged
        ' OP1 is the only mode without a sequence file, so the browse button works the opposite
        ' way for it.
        If OP1.Checked = True Then
            CmdS0.Enabled = False
        Else
            CmdS0.Enabled = True
        End If
    End Sub
    Private Sub OP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP3.CheckedChanged
        If OP3.Checked Then
            CmdS0.Enabled = True
        Else
            CmdS0.Enabled = False
        End If
    End Sub

    Private Sub CmdS0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS0.Click
        Dim OFDay As New OpenFileDialog()
        With OFDay
            ' The dialog opens in the folder of the current path. A chosen file updates SgFlName
            ' at once, before any register click; cancelling changes nothing.
            .InitialDirectory = DirOf(Txt1.Text)
            .Filter = "csv files (*.csv)|*.csv"  '使用するフィルタを指定
            .FilterIndex = 1
            .RestoreDirectory = True
            If OFDay.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Txt1.Text = OFDay.FileName
                SgFlName = Txt1.Text
            End If
        End With
    End Sub

    ' The fifth auto mode (OP11) picks its sequence file as OP4 does.
    Private Sub OP4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OP4.CheckedChanged, OP11.CheckedChanged
        ' Either auto repeat option enables browsing.
        If OP4.Checked Or OP11.Checked Then
            CmdS0.Enabled = True
        Else
            CmdS0.Enabled = False
        End If
    End Sub
End Class
