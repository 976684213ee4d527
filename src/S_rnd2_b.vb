''' <summary>
''' 確率調整 本数帯 (SpKakType 2), S_rnd2_a's dialog for table 4 (KAK_P5, caps ATA_P5, KaKuse4,
''' STHon1 to ETHon1) and table 5 (KAK_P6, ATA_P6, KaKuse5, STHon2 to ETHon2). A table is used while
''' its flag is on and the draw number is inside its range.
''' </summary>
Public Class S_rnd2_b

    Protected Overrides Function TabP() As Single()()
        Return New Single()() {KAK_P5, KAK_P6}
    End Function
    Protected Overrides Function TabA() As Long()()
        Return New Long()() {ATA_P5, ATA_P6}
    End Function

    Protected Overrides Sub DL_WINDOW()
        CK1.Checked = KaKuse4
        CK2.Checked = KaKuse5
        TxtST1.Text = Format(STHon1, "0")
        TxtET1.Text = Format(ETHon1, "0")
        TxtST2.Text = Format(STHon2, "0")
        TxtET2.Text = Format(ETHon2, "0")
    End Sub

    ''' <summary>Draw numbers: 1 ≤ STHon1 ≤ ETHon1 &lt; STHon2 ≤ ETHon2 ≤ ZENSUU, for the tables in use.</summary>
    Protected Overrides Function WindowsOK() As Boolean
        Dim S1 As Long = Val(TxtST1.Text), E1 As Long = Val(TxtET1.Text), S2 As Long = Val(TxtST2.Text), E2 As Long = Val(TxtET2.Text)
        If (CK1.Checked And (S1 < 1 Or S1 > E1 Or E1 > ZENSUU)) Or (CK2.Checked And (S2 < 1 Or S2 > E2 Or E2 > ZENSUU)) _
            Or (CK1.Checked And CK2.Checked And E1 >= S2) Then
            MsgBox("番号は 1 ≦ 開始１ ≦ 終了１ ＜ 開始２ ≦ 終了２ ≦ 総本数(" & ZENSUU & ") です！", MsgBoxStyle.Exclamation, "制限")
            Return False
        End If
        Return True
    End Function

    Protected Overrides Sub UP_WINDOW()
        KakDft4 = Val(TxtO1.Text)
        KakDft5 = Val(TxtO2.Text)
        KaKuse4 = CK1.Checked
        KaKuse5 = CK2.Checked
        STHon1 = Val(TxtST1.Text)
        ETHon1 = Val(TxtET1.Text)
        STHon2 = Val(TxtST2.Text)
        ETHon2 = Val(TxtET2.Text)
    End Sub

End Class
