''' <summary>
''' Edits the spin settings: stop, reach and still times, reach and special-reach rates, nine on/off
''' switches and four radio-button choices. Load reads the file and shows the globals; 登録 copies
''' every control back into its global and writes them with KanSet1.
''' </summary>
Public Class S_rnd4

    ''' <summary>
    ''' Numx and Ckx line up by position with NumV and CkV in DL_DATA, and CmdUpd_Click assigns the
    ''' same controls by name, so a new setting has to go in all three places.
    ''' </summary>
    Private Numx() As NumericUpDown
    Private Ckx() As CheckBox
    ''' <summary>
    ''' Each radio array's index is the stored code listed beside it.
    ''' </summary>
    Private OPS() As RadioButton    'StopHow   0:1ボタン 1:ドラム毎 2:マイク
    Private OPB() As RadioButton    'StBack    0:左クリック 1:右クリック 2:Enter/Space
    Private OPR() As RadioButton    'RollSyu   0:下 1:上 2:交互 3:ランダム
    Private OPL() As RadioButton    'StartLock 0:未使用 1:右クリックで解除 2:中クリックで解除

    Private Sub S_rnd4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_rnd4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Numx = New NumericUpDown() {NUM1, NUM2, NUM3, NUM4, NUM5, NUM6}
        Ckx = New CheckBox() {CK1, CK2, CK3, CK4, CK5, CK6, CK7, CK8, CK9}
        OPS = New RadioButton() {OPS0, OPS1, OPS2}
        OPB = New RadioButton() {OPB0, OPB1, OPB2}
        OPR = New RadioButton() {OPR0, OPR1, OPR2, OPR3}
        OPL = New RadioButton() {OPL0, OPL1, OPL2}
        Try
            ' The lottery screens change some of these in memory, so the file is read afresh.
            Call KanRead1()
            Call DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    '**********************************************************************
    '   データ表示
    '**********************************************************************
    Private Sub DL_DATA()
        Dim NumV() As Integer = {停止時間, リーチ時間, アタリ静止時間, ハズレ静止時間, 特殊リーチ, リーチ確率}
        Dim CkV() As Boolean = {ストップ使用, 音使用, マウス使用, アタリ表示, ハズレ表示, 終了表示, 本数表示, DrmUse3, MsAreLmt}
        For I As Integer = 0 To Numx.Length - 1
            ' A value outside the control's Minimum to Maximum throws, which Load reports as LOAD
            ' ERR.
            Numx(I).Value = NumV(I)
        Next
        For I As Integer = 0 To Ckx.Length - 1
            Ckx(I).Checked = CkV(I)
        Next
        ' A stored code past the end of its array throws the same way.
        OPS(StopHow).Checked = True
        OPB(StBack).Checked = True
        OPR(RollSyu).Checked = True
        OPL(StartLock).Checked = True
    End Sub

    '**********************************************************************
    '   更新処理
    '**********************************************************************
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' Any runtime error below jumps to L0, which reports bad data and closes the form.
        On Error GoTo L0
        Dim li_intMsgBox As Long
        li_intMsgBox = MsgBox("設定を登録しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo)
        If li_intMsgBox <> MsgBoxResult.Yes Then Exit Sub

        停止時間 = NUM1.Value
        リーチ時間 = NUM2.Value
        アタリ静止時間 = NUM3.Value
        ハズレ静止時間 = NUM4.Value
        特殊リーチ = NUM5.Value
        リーチ確率 = NUM6.Value
        ストップ使用 = CK1.Checked
        音使用 = CK2.Checked
        マウス使用 = CK3.Checked
        アタリ表示 = CK4.Checked
        ハズレ表示 = CK5.Checked
        終了表示 = CK6.Checked
        本数表示 = CK7.Checked
        DrmUse3 = CK8.Checked
        MsAreLmt = CK9.Checked
        ' Array.FindIndex gives -1 when no button in the group is checked, and that -1 is what
        ' gets stored.
        StopHow = CheckedIndex(OPS)
        StBack = CheckedIndex(OPB)
        RollSyu = CheckedIndex(OPR)
        StartLock = CheckedIndex(OPL)
        '　環境設定書出し (WhyoTime, WStrTime はそのまま)
        Call KanSet1()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
L0:
        li_intMsgBox = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

    Private Function CheckedIndex(ByVal OP() As RadioButton) As Integer
        Return Array.FindIndex(OP, Function(x) x.Checked)
    End Function

End Class
