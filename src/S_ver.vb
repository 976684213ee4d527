''' <summary>
''' Shows 登録版 with the UserID when IDnum is True and 試用モード otherwise; OK only closes the form.
''' </summary>
Public Class S_ver

    Private Sub S_ver_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_ver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' IDnum is set at start by the licence check.
        If IDnum = True Then
            ' UserID is shown as it is held, with no check here.
            LBID.Text = "登録版 (ID : " & UserID & ")"
        Else
            LBID.Text = "試用モード"
        End If
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        Me.Close()
    End Sub

End Class
