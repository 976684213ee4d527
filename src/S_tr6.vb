''' <summary>
''' Form that resets the system to its factory settings, taking effect the next time the software
''' starts. Ticking CK1 enables CmdU. CmdU then asks for up to three confirmations, one of which
''' decides whether the count/probability data is also reset. It sets the A_main flags, calls
''' KanriWrite and closes the form.
''' </summary>
Public Class S_tr6


    Private Sub S_tr6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    Private Sub CmdU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdU.Click
        Dim rtn As Long

        rtn = MsgBox("セットアップ時のシステム設定をします。" & vbCrLf & "次回の起動時にすべての設定が出荷時に戻ります。" & vbCrLf & "実行しますか?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "確認")
        ' Declining here leaves every flag untouched.
        If rtn <> vbYes Then
            Exit Sub
        End If
        rtn = MsgBox("本数/確率データも出荷時設定にしますか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "確認")
        If rtn = vbYes Then
            A_main.InitPlay = True
        End If

        rtn = MsgBox("本当に実行します？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "再確認")
        If rtn <> vbYes Then
            Exit Sub
        End If
        ' Reached only after the final Yes, and the flags are assigned before KanriWrite is
        ' called.
        A_main.初回登録 = True
        A_main.CtsMode = 0
        A_main.KanriWrite()
        rtn = MsgBox("実行しました！　再度、ソフトウェアを起動してください。", MsgBoxStyle.Information, "処理結果")
        Me.Close()
        A_main.InitEndFlg = True
    End Sub

    Private Sub CK1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK1.CheckedChanged
        ' CmdU is usable only while CK1 is checked.
        If CK1.Checked Then
            CmdU.Enabled = True
        Else
            CmdU.Enabled = False
        End If

    End Sub
End Class
