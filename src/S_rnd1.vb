''' <summary>
''' Lets the operator change each prize tier's stock and the total number of draws, then rebuilds
''' the base odds from what remains. Load binds the row controls, reads the settings and shows them;
''' 登録 checks the rows, writes the globals and saves them with RndSetWrite and UsrRndWrite.
''' </summary>
Public Class S_rnd1

    Private Ttts(15) As TextBox     '本数
    Private Ttta(15) As TextBox     '残数
    Private Tttk(15) As TextBox     '確率
    Private Lbnm(15) As Label       '賞名

    Private Sub S_rnd1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_rnd1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Integer
        Try
            For I = 0 To 15
                ' Controls.Item only searches the form's direct children; a name it can't find
                ' gives Nothing, and the first use of that row ends in LOAD ERR.
                Ttts(I) = Me.Controls.Item("TxtS" & I)
                Ttta(I) = Me.Controls.Item("Txta" & I)
                Tttk(I) = Me.Controls.Item("Txtk" & I)
                Lbnm(I) = Me.Controls.Item("LBN" & I)
            Next I

            'ファイルから設定を読み込む。
            Call KanriRead()
            Call KanRead4()
            Call RndSetRead()
            ' UsrRndWrite saves KAKURND2 on 登録, so it must hold what the file holds.
            Call UsrRndRead()

            ' Unused rows stay disabled and grey, as in S_rnd2.
            For I = Drm_suu To 15
                Ttts(I).Enabled = False
                Ttta(I).Enabled = False
                Tttk(I).Enabled = False
                Ttts(I).BackColor = System.Drawing.ColorTranslator.FromWin32(14737632)
                Ttta(I).BackColor = System.Drawing.ColorTranslator.FromWin32(14737632)
                Tttk(I).BackColor = System.Drawing.ColorTranslator.FromWin32(14737632)
            Next

            Call DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub DL_DATA()
        Dim I As Integer
        For I = 0 To Drm_suu - 1
            Lbnm(I).Text = TONMX(I)
            Ttts(I).Text = Format(HONSUU(I), "0")
            ' The '#' formats show zero as blank, so a sold-out tier's remaining cell is empty.
            Ttta(I).Text = Format(HONSUU(I) - ATASUU(I), "#")
            Tttk(I).Text = Format(KAK_P1(I), "0.00000;#;#")
        Next
        TxtO1.Text = Format(KAK_OUT1, "#")
        TxtO2.Text = Format(KAK_OUT1 - KAK_OUT2, "#")
        TxtO3.Text = Format(KAK_OUT3, "0.00000;#;#")
        TOTAL.Text = Format(ZENSUU, "0")
        ZANZAN.Text = Format(残本数, "#")
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim I As Integer
        Dim SumH As Long
        Dim SumA As Long
        Dim SumP As Single
        ' Any runtime error, such as a CLng overflow, jumps to ERR1 and closes the form; an error
        ' before RndSetWrite leaves the files unwritten.
        On Error GoTo ERR1

        If MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認") <> MsgBoxResult.Yes Then Exit Sub

        For I = 0 To Drm_suu - 1
            If Not IsNumeric(Ttts(I).Text) Then
                MsgBox("本数は数値で入力してください。", MsgBoxStyle.Exclamation, "制限")
                Ttts(I).Focus()
                Exit Sub
            End If
            ' A game under way keeps the prizes already drawn.
            If CLng(Ttts(I).Text) < ATASUU(I) Then
                MsgBox("当選済みの本数(" & ATASUU(I) & ")より少なくできません！", MsgBoxStyle.Exclamation, "制限")
                Ttts(I).Focus()
                Exit Sub
            End If
            SumH = SumH + CLng(Ttts(I).Text)
        Next
        If Not IsNumeric(TOTAL.Text) Then
            MsgBox("総本数は数値で入力してください。", MsgBoxStyle.Exclamation, "制限")
            Exit Sub
        End If
        If CLng(TOTAL.Text) < SumH Then
            MsgBox("総本数が本数の合計(" & SumH & ")より少ないです！", MsgBoxStyle.Exclamation, "制限")
            Exit Sub
        End If

        For I = 0 To 15
            ' Rows past Drm_suu get no stock, while SumA still counts wins in all 16 tiers.
            If I < Drm_suu Then HONSUU(I) = CLng(Ttts(I).Text) Else HONSUU(I) = 0
            SumA = SumA + ATASUU(I)
        Next
        ZENSUU = CLng(TOTAL.Text)
        ' The draws not covered by stock are the misses: 100 draws with 30 prizes give KAK_OUT1
        ' 70.
        KAK_OUT1 = ZENSUU - SumH
        残本数 = ZENSUU - (SumA + KAK_OUT2)
        For I = 0 To 15
            ' Stock left over draws left: ZENSUU 100 with 5 wins and 15 misses leaves 80 draws, so
            ' a tier of 10 with 2 won gets 8/80 = 0.1. With no draws left each tier gets 0.
            If 残本数 >= 1 Then KAK_P1(I) = (HONSUU(I) - ATASUU(I)) / 残本数 Else KAK_P1(I) = 0
            SumP = SumP + KAK_P1(I)
            ' Without custom odds the lottery draws from KAK_P1's copy.
            If KaKuse1 = False Then KAK_P2(I) = KAK_P1(I)
        Next
        KAK_OUT3 = 1 - SumP

        Call RndSetWrite()
        Call UsrRndWrite()
        MsgBox("登録しました。", MsgBoxStyle.OkOnly)
        Me.Close()
        Exit Sub
ERR1:
        MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
