''' <summary>
''' Shows eighteen paired text boxes and check boxes (TXT0–TXT17, CB0–CB17) for editing the TONMX
''' and AtaGamUse arrays. On load it looks up the controls by name and attaches shared Enter,
''' Validating and KeyDown handlers. It then reads the common and environment data and copies the
''' arrays into the controls. The update button asks for confirmation, copies every control back
''' into the arrays, then calls KanSet4 and closes.
''' </summary>
Public Class S_sp1
    Dim PreTxt As String
    Dim TxtN(17) As String
    Dim Txtx(17) As TextBox
    Dim Ckx1(17) As String
    Dim Ckk1(17) As CheckBox

    Private Sub S_sp1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()    'フォームのリソース開放
    End Sub

    Private Sub S_sp1_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            '
            For i = 0 To 17
                TxtN(i) = "TXT" & CStr(i)
                Ckx1(i) = "CB" & CStr(i)
            Next i
            For i = 0 To 17
                ' Controls(name) gives Nothing when no control with that name sits directly on the
                ' form, so the AddHandler loop below throws and the Catch shows the message.
                Txtx(i) = Controls(TxtN(i))
                Ckk1(i) = Controls(Ckx1(i))
            Next i
            For i = 0 To 17
                AddHandler Txtx(i).Enter, AddressOf Txtx_Enter
                AddHandler Txtx(i).Validating, AddressOf Txtx_Validating
                AddHandler Txtx(i).KeyDown, AddressOf Txtx_KeyDown
            Next i
            '共通ＤＢ読込み
            KanriRead()
            '環境テーブル読込み
            KanRead4()
            'テキスト設定データをコントロールにセットする
            DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub
    Private Sub DL_DATA()
        For i = 0 To 17
            Ckk1(i).Checked = AtaGamUse(i)
            Txtx(i).Text = TONMX(i)
        Next i
        ' Only indexes from Drm_suu through 15 are disabled, and 16 and 17 stay enabled; with
        ' Drm_suu = 10, boxes 10–15 are disabled, and above 15 nothing is.
        For i = Drm_suu To 15
            Txtx(i).Enabled = False
            Ckk1(i).Enabled = False
        Next i
    End Sub
    Private Sub Txtx_Enter(sender As Object, e As EventArgs)
        Dim Index As Integer = CtrlArr.GetIndex(sender, Txtx)
        Txtx(Index).SelectionStart = 0
        Txtx(Index).SelectAll()
        PreTxt = Txtx(Index).Text
    End Sub
    Private Sub Txtx_KeyDown(sender As Object, e As KeyEventArgs)
        'Shift:- SHIFTキーの押下状態
        'Control:- CTRLキーの押下状態
        'KeyCode:- アプリケーション定義のキーコード
        'KeyData:- ビットマスクされたキーデータ
        'KeyValue:- キーコードが表す整数値
        'Modifiers:- アクティブなモ ディファイヤキー
        Dim Index As Integer = CtrlArr.GetIndex(sender, Txtx)
        If (e.KeyCode = Keys.Enter) Or (e.KeyCode = Keys.Down) Then
            e.Handled = True
            ' Focus stops at the last box below Drm_suu; with Drm_suu = 10 it stops at index 9.
            If (Index < Drm_suu - 1) Then
                Txtx(Index + 1).Focus()
            End If
            Exit Sub
        ElseIf (e.KeyCode = Keys.Up) Then
            e.Handled = True
            If (Index > 0) Then
                Txtx(Index - 1).Focus()
            End If
            Exit Sub
        End If
    End Sub
    Private Sub Txtx_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Dim Index As Integer = CtrlArr.GetIndex(sender, Txtx)
        SND_DATA(Index) = Txtx(Index).Text   'チェックするデータは保留
    End Sub

    Private Sub CmdUpd_Click(sender As System.Object, e As System.EventArgs) Handles CmdUpd.Click
        On Error GoTo L0
        Dim ret As Long
        ret = MsgBox("設定を登録しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認") '登録前の最終チェック

        If (ret <> MsgBoxResult.Yes) Then
            Exit Sub
        End If
        '登録処理
        up_data()
        '環境テーブル書込み
        KanSet4()
        MsgBox("登録しました。")
        Close()
        Exit Sub
' Any error in up_data or KanSet4 lands here, and the form closes without the success message.
L0:
        ret = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, Nothing)
        Me.Close()
    End Sub
    Private Sub up_data()
        For i = 0 To 17
            ' Disabled boxes are written back as well, with the text DL_DATA loaded into them.
            TONMX(i) = Txtx(i).Text
            AtaGamUse(i) = Ckk1(i).Checked
        Next i
    End Sub
End Class
