''' <summary>
''' Saves the current environment settings to a .env file, or loads them from one, and closes the
''' form after a successful save or load. On load, the form calls KanReadC and shows the shared
''' write and read file names, EnvFlnameW and EnvFlnameR, in TXT1 and TXT2. Saving asks for
''' confirmation, picks a path, sets EnvFlnameW, and then runs KanSetWrite followed by KanSetC.
''' Loading picks a file, sets EnvFlnameR, runs KanSetRead and then KanSetC, and then shows S_rnd3
''' for each DrmSetFlg value in use.
''' </summary>
Public Class S_f1
    Dim Readver As Integer
    Private Sub Cmdbkup_Click(sender As System.Object, e As System.EventArgs) Handles Cmdbkup.Click
        Dim msg1 As String
        Dim msg2 As String
        Dim msg3 As String
        Dim Msgrc As Long
        
        msg1 = "環境設定を保存します。"
        msg2 = "上書:ファイルを選択して保存。"
        msg3 = "新規:フォルダを選択、ファイル名を入力して保存。"

        ' From here on, any runtime error skips to the next statement, so a failed dialog
        ' still reaches the save step.
        On Error Resume Next

        Msgrc = MsgBox(msg1 & vbCrLf & msg2 & vbCrLf & msg3, MsgBoxStyle.Information + _
                        MsgBoxStyle.YesNo, "確認")
        If Msgrc = vbNo Then Exit Sub

        ' The dialog starts on the current write file name, and its result is not checked, so the
        ' later steps use whatever FileName holds after the dialog closes.
        SaveFileDialog1.FileName = EnvFlnameW
        SaveFileDialog1.Title = "環境設定の保存"
        SaveFileDialog1.Filter = "環境ﾌｧｲﾙ|*.env"
        SaveFileDialog1.ShowDialog()

        Dim DirW As String
        DirW = SaveFileDialog1.FileName


        ' The four-space pad keeps the comparison at four characters for short names. For example,
        ' "abc" gives " ABC", which fails the test and becomes "abc.env", and an empty name
        ' becomes ".env".
        If UCase(A_string.Right("    " & DirW.ToUpper, 4)) <> ".ENV" Then
            DirW = DirW + ".env"
        End If

        ' This catches an empty name that the suffix step turned into ".env".
        If UCase(DirW) = ".ENV" Then
            MsgBox("ファイル名がありません！")
            Exit Sub
        End If

        Msgrc = MsgBox("ファイル(" & DirW & ")へ環境設定を保存しますか？", MsgBoxStyle.Information + _
                        MsgBoxStyle.YesNo, "確認")
        If Msgrc = vbYes Then
            EnvFlnameW = DirW
            TXT1.Text = EnvFlnameW
            ' From here, errors jump to WriteErr, which reports them and leaves the form open
            ' instead of resuming.
            On Error GoTo WriteErr
            KanSetWrite()


            KanSetC()
            MsgBox("保存しました。")
        Else
            MsgBox("キャンセルしました。")
            Exit Sub
        End If
        Me.Close()
        Exit Sub
WriteErr:
        MsgBox("環境設定ファイルが保存できません!" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "ERR-環境設定")
    End Sub

    Private Sub S_f1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        KanReadC()
        TXT1.Text = EnvFlnameW
        TXT2.Text = EnvFlnameR
    End Sub

    Private Sub CmdRes_Click(sender As System.Object, e As System.EventArgs) Handles CmdRes.Click
        Dim msg1 As String
        Dim msg2 As String
        Dim msg3 As String
        Dim Msgrc As Long
        Dim OPFLaw As String
        Dim ofd As New OpenFileDialog()

        With ofd
            ' The dialog opens in the folder of the current write file shown in TXT1.
            .InitialDirectory = DirOf(TXT1.Text)
            .Filter =
                "環境ファイル (*.env)|*.env"
            .FilterIndex = 1
            .RestoreDirectory = True
            'ダイアログボックスを表示する
            If ofd.ShowDialog() = DialogResult.OK Then
                OPFLaw = ofd.FileName
            Else
                Exit Sub
            End If

            msg1 = "ファイル(" & OPFLaw & ")から環境設定を読み込みますか？"
            msg2 = "現在の環境設定に上書きされます。"
            msg3 = "よろしいですか？"

            Msgrc = MsgBox(msg1 & vbCrLf & msg2 & vbCrLf & msg3, MsgBoxStyle.Information + _
                        MsgBoxStyle.YesNo, "確認")
            If Msgrc = vbYes Then
                EnvFlnameR = OPFLaw
                TXT2.Text = EnvFlnameR
                KanSetRead()

                KanSetC()

                ' DrmSizeCHG is set to True before every showing. With DrmUse3 the dialog runs
                ' three times with DrmSetFlg 0, 1 and 2; otherwise it runs once with 0.
                If DrmUse3 = True Then
                    DrmSizeCHG = True
                    DrmSetFlg = 0
                    S_rnd3.ShowDialog()
                    DrmSizeCHG = True
                    DrmSetFlg = 1
                    S_rnd3.ShowDialog()
                    DrmSizeCHG = True
                    DrmSetFlg = 2
                    S_rnd3.ShowDialog()
                Else
                    DrmSizeCHG = True
                    DrmSetFlg = 0
                    S_rnd3.ShowDialog()
                End If

                MsgBox("読み込みました。")
            Else
                MsgBox("キャンセルしました。")
                Exit Sub
            End If
            Me.Close()
        End With
    End Sub
End Class
