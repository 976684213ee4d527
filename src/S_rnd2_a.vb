''' <summary>
''' 確率調整 時間帯 (SpKakType 1): table 2 (KAK_P3, caps ATA_P3, KaKuse2, STime1 to ETime1) and table 3
''' (KAK_P4, ATA_P4, KaKuse3, STime2 to ETime2). A table is used while its flag is on and the clock is
''' inside its window; a cap at or below a prize's wins so far switches that prize off in the table.
''' S_rnd2_b inherits it for the draw-number tables and overrides the Overridable members.
''' </summary>
Public Class S_rnd2_a

    ' The two tables' odds and caps: the globals' own arrays, so setting an element sets the global.
    Protected Overridable Function TabP() As Single()()
        Return New Single()() {KAK_P3, KAK_P4}
    End Function
    Protected Overridable Function TabA() As Long()()
        Return New Long()() {ATA_P3, ATA_P4}
    End Function

    Private PreDat As String
    Private Ttts(15) As TextBox     '本数
    Private Ttta(15) As TextBox     '当選数
    Private Tttk(15) As TextBox     '確率
    Private TxtP(1, 15) As TextBox  '任意設定確率１・２
    Private TxtC(1, 15) As TextBox  '上限本数１・２

    Private Sub S_rnd2_a_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_rnd2_a_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Integer
        Try
            For I = 0 To 15
                Ttts(I) = Me.Controls.Item("TxtS" & I)
                Ttta(I) = Me.Controls.Item("Txta" & I)
                Tttk(I) = Me.Controls.Item("Txtk" & I)
                TxtP(0, I) = Me.Controls.Item("TxtP" & I)
                TxtC(0, I) = Me.Controls.Item("TxtC" & I)
                TxtP(1, I) = Me.Controls.Item("TxtQ" & I)
                TxtC(1, I) = Me.Controls.Item("TxtD" & I)
            Next I

            Call KanriRead()
            Call RndSetRead()
            Call UsrRndRead()

            For I = 0 To 15
                For T As Integer = 0 To 1
                    If I < Drm_suu Then
                        AddHandler TxtP(T, I).Enter, AddressOf TxtP_Enter
                        AddHandler TxtP(T, I).Validating, AddressOf TxtP_Validating
                    Else
                        ' Unused rows stay disabled and grey, as in S_rnd2.
                        TxtP(T, I).Enabled = False
                        TxtC(T, I).Enabled = False
                        TxtP(T, I).BackColor = System.Drawing.ColorTranslator.FromWin32(14737632)
                        TxtC(T, I).BackColor = System.Drawing.ColorTranslator.FromWin32(14737632)
                    End If
                Next
                If I >= Drm_suu Then
                    Ttts(I).Enabled = False
                    Ttta(I).Enabled = False
                    Tttk(I).Enabled = False
                End If
            Next

            Call DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub DL_DATA()
        Dim I As Integer
        For I = 0 To Drm_suu - 1
            Ttts(I).Text = Format(HONSUU(I), "#")
            Ttta(I).Text = Format(ATASUU(I), "#")
            Tttk(I).Text = Format(KAK_P1(I), "0.00000;#;#")
            TxtP(0, I).Text = Format(TabP()(0)(I), "0.00000;#;#")
            TxtC(0, I).Text = Format(TabA()(0)(I), "0")
            TxtP(1, I).Text = Format(TabP()(1)(I), "0.00000;#;#")
            TxtC(1, I).Text = Format(TabA()(1)(I), "0")
        Next
        Call DL_WINDOW()
        Call KEISAN()
    End Sub

    ''' <summary>The miss odds of each table: 1 less its column's total.</summary>
    Private Sub KEISAN()
        For T As Integer = 0 To 1
            Dim D2 As Single = 0
            For U1 As Integer = 0 To Drm_suu - 1
                D2 = D2 + Val(TxtP(T, U1).Text)
            Next
            If T = 0 Then TxtO1.Text = Format(1 - D2, "0.00000;#;#") Else TxtO2.Text = Format(1 - D2, "0.00000;#;#")
        Next
    End Sub

    Private Function ColumnOf(ByVal sender As Object) As Integer
        For I As Integer = 0 To 15
            If sender Is TxtP(1, I) Then Return 1
        Next
        Return 0
    End Function

    Private Sub TxtP_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, TextBox).SelectAll()
        ' Kept so Validating can restore the old text when the total goes over 1.
        PreDat = CType(sender, TextBox).Text
    End Sub

    Private Sub TxtP_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim T As Integer = ColumnOf(sender)
        Dim DTS As Single = 0
        For I As Integer = 0 To Drm_suu - 1
            DTS = DTS + Val(TxtP(T, I).Text)
        Next
        If DTS > 1 Then
            MsgBox("トータルで１までです！", MsgBoxStyle.Exclamation, "制限")
            CType(sender, TextBox).Text = PreDat
            e.Cancel = True
        Else
            CType(sender, TextBox).Text = Format(Val(CType(sender, TextBox).Text), "0.00000;#;#")
            Call KEISAN()
        End If
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim I, T As Integer
        Dim Cap As Double
        On Error GoTo ERR1

        If MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認") <> MsgBoxResult.Yes Then Exit Sub

        For T = 0 To 1
            Dim DTS As Single = 0
            For I = 0 To Drm_suu - 1
                DTS = DTS + Val(TxtP(T, I).Text)
                Cap = Val(TxtC(T, I).Text)
                If Not IsNumeric(TxtC(T, I).Text) Or Cap <> Int(Cap) Or Cap < 0 Or Cap > HONSUU(I) Then
                    MsgBox("上限本数は０から本数までの整数です！", MsgBoxStyle.Exclamation, "制限")
                    TxtC(T, I).Focus()
                    Exit Sub
                End If
            Next
            If DTS > 1 Then
                MsgBox("トータルで１までです！", MsgBoxStyle.Exclamation, "制限")
                Exit Sub
            End If
        Next
        If WindowsOK() = False Then Exit Sub
        For I = 0 To 15
            TabP()(0)(I) = Val(TxtP(0, I).Text)
            TabA()(0)(I) = Val(TxtC(0, I).Text)
            TabP()(1)(I) = Val(TxtP(1, I).Text)
            TabA()(1)(I) = Val(TxtC(1, I).Text)
        Next
        Call KEISAN()
        Call UP_WINDOW()
        ' S_rnd2 saves KAKURND2 again on its own 登録, from these globals.
        Call UsrRndWrite()
        MsgBox("登録しました。", MsgBoxStyle.OkOnly)
        Me.Close()
        Exit Sub
ERR1:
        MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

    ''' <summary>The tables' flags and windows into the controls.</summary>
    Protected Overridable Sub DL_WINDOW()
        CK1.Checked = KaKuse2
        CK2.Checked = KaKuse3
        TxtST1.Text = Format(STime1, "HH:mm:ss")
        TxtET1.Text = Format(ETime1, "HH:mm:ss")
        TxtST2.Text = Format(STime2, "HH:mm:ss")
        TxtET2.Text = Format(ETime2, "HH:mm:ss")
    End Sub

    ''' <summary>Times that CDate reads, each start before its end, window 2 after window 1.</summary>
    Protected Overridable Function WindowsOK() As Boolean
        If Not (IsDate(TxtST1.Text) And IsDate(TxtET1.Text) And IsDate(TxtST2.Text) And IsDate(TxtET2.Text)) Then
            MsgBox("時刻は 時:分:秒 で入力してください！", MsgBoxStyle.Exclamation, "制限")
            Return False
        End If
        If (CK1.Checked And CDate(TxtST1.Text) >= CDate(TxtET1.Text)) Or (CK2.Checked And CDate(TxtST2.Text) >= CDate(TxtET2.Text)) _
            Or (CK1.Checked And CK2.Checked And CDate(TxtST2.Text) <= CDate(TxtET1.Text)) Then
            MsgBox("開始は終了より前に、任意２は任意１の後にしてください！", MsgBoxStyle.Exclamation, "制限")
            Return False
        End If
        Return True
    End Function

    ''' <summary>The miss odds, flags and windows from the controls into the globals.</summary>
    Protected Overridable Sub UP_WINDOW()
        KakDft2 = Val(TxtO1.Text)
        KakDft3 = Val(TxtO2.Text)
        KaKuse2 = CK1.Checked
        KaKuse3 = CK2.Checked
        STime1 = CDate(TxtST1.Text)
        ETime1 = CDate(TxtET1.Text)
        STime2 = CDate(TxtST2.Text)
        ETime2 = CDate(TxtET2.Text)
    End Sub

End Class
