'識別コード及びユーザーID入力
Public Class S_id

    ''' <summary>
    ''' Releases the form's resources as soon as it closes, so a new instance is needed to show it
    ''' again.
    ''' </summary>
    Private Sub S_id_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub
    Private Sub S_id_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TT1 As String = ""
        Dim TT2 As String = ""
        ' IDRead runs first so that A_uty.DemID and A_main.UserID are loaded before the text boxes
        ' are filled from them.
        Call A_start.IDRead()
        TXT1.Text = A_uty.DemID
        TXT3.Text = A_main.UserID

        ' IDnum decides which message and which link text LB6 shows.
        If A_main.IDnum = False Then
            TT1 = " すろろっと(Ver6)をご使用になりたい場合は"
            TT2 = " ヘルプの購入方法をご覧ください。"
            TXT5.Text = TT1 + ControlChars.CrLf + TT2
            LB6.Text = "http://www.valrenex.example/xxxxx/xxxxxx.html"
        Else
            TT1 = " すろろっと(Ver6)をご利用中です。"
            TT2 = " 最新の情報は弊社HPをご覧ください。"
            TXT5.Text = TT1 + ControlChars.CrLf + TT2
            LB6.Text = "http://www.valrenex.example/userdoc/s6subdoc.htm"
        End If
    End Sub
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click

        Dim filn As String
        Dim fileNum As Integer = FreeFile()
        On Error GoTo ErrHandle
        Dim NR As Short
        Dim N1 As String
        Dim N2 As String
        ' If wakuwaku2 rejects the pair, the record gets "SampleID" and an empty second line;
        ' otherwise it gets the two box values.
        If A_wmi.wakuwaku2(A_uty.DemID, TXT3.Text) = False Then
            N1 = ""
            N2 = "SampleID"
            A_main.IDnum = False
            NR = CShort(MsgBox("ＩＤが正しくありません！", MsgBoxStyle.Information, "ＩＤエラー"))
        Else
            N1 = TXT1.Text
            N2 = TXT3.Text
            NR = CShort(MsgBox("正しいＩＤが登録されました！", MsgBoxStyle.Information, "ＩＤ登録"))
            A_main.IDnum = True

        End If
        On Error GoTo ErrHandle

        filn = My.Application.Info.DirectoryPath + "\KANRI.REC"
        FileClose(fileNum)
        ' Output mode replaces KANRI.REC, writing N2 first and then N1.
        FileOpen(fileNum, filn, OpenMode.Output)
        WriteLine(fileNum, N2)
        WriteLine(fileNum, N1)
        FileClose(fileNum)

        Close()
        Exit Sub
' Any error after the check clears IDnum, even when the ID was accepted.
ErrHandle:
        NR = CShort(MsgBox("IDの登録に失敗しました！(KANRI.REC)", MsgBoxStyle.Critical, "ファイルエラー"))
        A_main.IDnum = False
        FileClose(fileNum)
        Close()
    End Sub
    Private Sub LB6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB6.Click
        ' The page opens only for registered users, and it is always the registered-user page,
        ' whatever LB6 shows.
        If A_main.IDnum = True Then
            System.Diagnostics.Process.Start("http://www.valrenex.example/userdoc/s6subdoc.htm")
        End If
    End Sub

End Class
