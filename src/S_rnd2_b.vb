''' <summary>
''' 確率調整 本数帯 (SpKakType 2): table 4 (KAK_P5, caps ATA_P5, KaKuse4, STHon1 to ETHon1) and table 5
''' (KAK_P6, ATA_P6, KaKuse5, STHon2 to ETHon2). A table is used while its flag is on and the draw number is
''' inside its window; a cap at or below a prize's wins so far switches that prize off in the table.
''' </summary>
Public Class S_rnd2_b

    Private PreDat As String
    Private Ttts(15) As TextBox     '本数
    Private Ttta(15) As TextBox     '当選数
    Private Tttk(15) As TextBox     '確率
    Private TxtP(1, 15) As TextBox  '任意設定確率１・２
    Private TxtC(1, 15) As TextBox  '上限本数１・２

    Private Sub S_rnd2_b_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_rnd2_b_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
            TxtP(0, I).Text = Format(KAK_P5(I), "0.00000;#;#")
            TxtC(0, I).Text = Format(ATA_P5(I), "0")
            TxtP(1, I).Text = Format(KAK_P6(I), "0.00000;#;#")
            TxtC(1, I).Text = Format(ATA_P6(I), "0")
        Next
        CK1.Checked = KaKuse4
        CK2.Checked = KaKuse5
        TxtST1.Text = Format(STHon1, "0")
        TxtET1.Text = Format(ETHon1, "0")
        TxtST2.Text = Format(STHon2, "0")
        TxtET2.Text = Format(ETHon2, "0")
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
        ' Draw numbers: 1 <= STHon1 <= ETHon1 < STHon2 <= ETHon2 <= ZENSUU, for the tables in use.
        Dim S1 As Long = Val(TxtST1.Text), E1 As Long = Val(TxtET1.Text), S2 As Long = Val(TxtST2.Text), E2 As Long = Val(TxtET2.Text)
        If (CK1.Checked And (S1 < 1 Or S1 > E1 Or E1 > ZENSUU)) Or (CK2.Checked And (S2 < 1 Or S2 > E2 Or E2 > ZENSUU)) _
            Or (CK1.Checked And CK2.Checked And E1 >= S2) Then
            MsgBox("番号は 1 ≦ 開始１ ≦ 終了１ ＜ 開始２ ≦ 終了２ ≦ 総本数(" & ZENSUU & ") です！", MsgBoxStyle.Exclamation, "制限")
            Exit Sub
        End If
        For I = 0 To 15
            KAK_P5(I) = Val(TxtP(0, I).Text)
            ATA_P5(I) = Val(TxtC(0, I).Text)
            KAK_P6(I) = Val(TxtP(1, I).Text)
            ATA_P6(I) = Val(TxtC(1, I).Text)
        Next
        Call KEISAN()
        KakDft4 = Val(TxtO1.Text)
        KakDft5 = Val(TxtO2.Text)
        KaKuse4 = CK1.Checked
        KaKuse5 = CK2.Checked
        STHon1 = Val(TxtST1.Text)
        ETHon1 = Val(TxtET1.Text)
        STHon2 = Val(TxtST2.Text)
        ETHon2 = Val(TxtET2.Text)
        ' S_rnd2 saves KAKURND2 again on its own 登録, from these globals.
        Call UsrRndWrite()
        MsgBox("登録しました。", MsgBoxStyle.OkOnly)
        Me.Close()
        Exit Sub
ERR1:
        MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
