''' <summary>
''' Lets the user edit fractional values in up to sixteen rows of text boxes, keeping their total at
''' or below 1 and showing the remainder. On load it finds four parallel text-box columns by name,
''' reads settings, blanks every row and disables rows from Drm_suu on. It then fills the rows from
''' shared arrays in DL_DATA and recomputes the remainder in KEISAN. Editing happens only in the
''' Tttm column: Enter saves the old text in PreDat so Validating can restore it when the total
''' exceeds 1. CmdUpd and CmdS store the values through up_data and the write routines after mapping
''' the three option buttons to SpKakType 0, 1 or 2, and CmdS then opens S_rnd2_a or S_rnd2_b.
''' </summary>
Public Class S_rnd2

    ''' <summary>
    ''' Text of the Tttm box at the moment it got focus; Tttm_Validating puts it back when the
    ''' column total goes over 1.
    ''' </summary>
    Private PreDat As String
    ''' <summary>
    ''' Control names built in Load, used only to look up the text boxes below.
    ''' </summary>
    Private TxtCtl1(15) As String
    Private TxtCtl2(15) As String
    Private TxtCtl3(15) As String
    Private TxtCtl4(15) As String
    Private Ttts(15) As TextBox
    Private Ttta(15) As TextBox
    Private Tttk(15) As TextBox
    Private Tttm(15) As TextBox

    Private Sub S_rnd2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '終了
        Me.Dispose()
    End Sub

    Private Sub S_rnd2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '全初期設定 80129
        Dim I As Integer

        Try
            For I = 0 To 15
                ' Names are prefix plus unpadded index, e.g. row 3 of the fourth column is
                ' "TxtM3"; Me.Controls holds only direct children of the form, so these boxes must
                ' not sit inside a container.
                TxtCtl1(I) = "TxtS" & I
                TxtCtl2(I) = "Txta" & I

                TxtCtl3(I) = "Txtk" & I
                TxtCtl4(I) = "TxtM" & I
            Next I

            For I = 0 To 15

                Ttts(I) = Me.Controls.Item(TxtCtl1(I))
                Ttta(I) = Me.Controls.Item(TxtCtl2(I))

                Tttk(I) = Me.Controls.Item(TxtCtl3(I))
                Tttm(I) = Me.Controls.Item(TxtCtl4(I))

            Next I

            ' Only rows below Drm_suu get handlers; if Drm_suu exceeds 16, the index fails and the
            ' Catch shows "LOAD ERR".
            For I = 0 To Drm_suu - 1
                AddHandler Tttm(I).Enter, AddressOf Tttm_Enter
                AddHandler Tttm(I).Validating, AddressOf Tttm_Validating
                AddHandler Tttm(I).KeyDown, AddressOf Tttm_KeyDown
            Next

            'ファイルから設定を読み込む。
            Call KanriRead()
            Call RndSetRead()
            Call UsrRndRead()
            'データ初期化
            Call Data_Init()


            'データ出力
            Call DL_DATA()
            ' Recomputes TxtO4 from the displayed Tttm texts, replacing the value DL_DATA took
            ' from KakDft1.
            Call KEISAN()


            Me.ActiveControl = Tttm(0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub Tttm_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        '選択
        Dim Index As Integer

        Index = A_uty.CtrlArr.GetIndex(sender, Tttm)

        ' Selecting all lets typing replace the value.
        Tttm(Index).SelectionStart = 0
        Tttm(Index).SelectAll()
        PreDat = Tttm(Index).Text

    End Sub
    Private Sub Tttm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        'キーダウン
        Dim Index As Integer
        Index = A_uty.CtrlArr.GetIndex(sender, Tttm)

        Select Case True
            ' Select Case True takes the first Case that is True; Enter or Down moves to the next
            ' enabled row and wraps from row Drm_suu-1 to row 0.
            Case e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down
                e.Handled = True
                If Index < Drm_suu - 1 Then

                    Tttm(Index + 1).Focus()
                Else

                    Tttm(0).Focus()
                End If
            Case e.KeyCode = Keys.Up
                e.Handled = True
                ' Up from the first row leaves the column for CmdUpd.
                If Index = 0 Then

                    CmdUpd.Focus()
                Else
                    Tttm(Index - 1).Focus()
                End If
            Case Else

        End Select
    End Sub
    Private Sub Tttm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'チェック
        Dim Index As Integer
        Dim DTS As Single
        Dim DT1 As Single
        Dim I As Integer


        Index = A_uty.CtrlArr.GetIndex(sender, Tttm)

        DT1 = Val(Tttm(Index).Text)
        ' Sums every enabled row, including the one being left; Val turns non-numeric text into 0.
        ' For example, 0.3, 0.5 and 0.3 give 1.1, so the edit reverts and focus stays.
        For I = 0 To Drm_suu - 1
            DTS = DTS + Val(Tttm(I).Text)
        Next

        If DTS > 1 Then
            MsgBox("トータルで１までです！", MsgBoxStyle.Exclamation, "制限")
            Tttm(Index).Text = PreDat
            e.Cancel = True
        Else
            Call KEISAN()
            ' Only accepted values are reformatted, e.g. "0.25" becomes "0.25000"; a zero shows as
            ' an empty box because the zero section of the format is "#".
            Tttm(Index).Text = Format(Val(Tttm(Index).Text), "0.00000;#;#")
        End If


    End Sub

    Private Sub Data_Init()
        '初期化
        Dim I As Integer
        TOTAL.ReadOnly = True
        ZANZAN.ReadOnly = True

        For I = 0 To 15
            Ttts(I).Text = ""
            Ttta(I).Text = ""
            Tttk(I).Text = ""
            Tttm(I).Text = ""
        Next

        TxtO1.Text = ""
        TxtO2.Text = ""
        TxtO3.Text = ""
        TxtO4.Text = ""

        ' Greys out unused rows; with Drm_suu at 16 the loop runs zero times.
        For I = Drm_suu To 15
            Ttts(I).Enabled = False
            Ttta(I).Enabled = False
            Tttk(I).Enabled = False
            Tttm(I).Enabled = False

            Ttts(I).BackColor = System.Drawing.ColorTranslator.FromWin32(14737632)

            Ttta(I).BackColor = System.Drawing.ColorTranslator.FromWin32(14737632)

            Tttk(I).BackColor = System.Drawing.ColorTranslator.FromWin32(14737632)

            Tttm(I).BackColor = System.Drawing.ColorTranslator.FromWin32(14737632)

        Next

    End Sub
    Private Sub KEISAN()
        '英数　計算
        Dim D2 As Single
        Dim U1 As Integer
        D2 = 0
        ' The remainder is 1 minus the enabled rows, e.g. 0.2 and 0.3 give 0.50000; a total of
        ' exactly 1 shows an empty TxtO4.
        For U1 = 0 To Drm_suu - 1
            D2 = D2 + Val(Tttm(U1).Text)
        Next
        KakDft1 = 1 - D2
        TxtO4.Text = Format(KakDft1, "0.00000;#;#")

    End Sub
    Private Sub CK1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK1.CheckedChanged

        Dim R1 As Integer
        Dim R2 As Integer

        ' Unchecking locks the column and selects OP1, whose handler disables CmdS.
        If CK1.Checked = False Then
            LBX1.Text = "（しない）"
            For R1 = 0 To Drm_suu - 1
                Tttm(R1).ReadOnly = True
                Tttm(R1).BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Next
            OP1.Checked = True
        Else
            LBX1.Text = "（する）"
            For R1 = 0 To Drm_suu - 1
                Tttm(R1).ReadOnly = False
                Tttm(R1).BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
            Next
        End If

        If KaKuse1 = False And CK1.Checked = True Then KaKuse1 = True
        ' Turning the box off after it was on copies the Tttk column over Tttm and discards the
        ' user's edits.
        If KaKuse1 = True And CK1.Checked = False Then
            KaKuse1 = False
            For R2 = 0 To Drm_suu - 1
                Tttm(R2).Text = Tttk(R2).Text
            Next
        End If
        KaKuse1 = CK1.Checked

        Call KEISAN()
    End Sub

    Private Sub CmdS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS.Click
        ' Any runtime error while storing or in either dialog shows a message and closes the form.
        On Error GoTo ERR_
        ' SpKakType must be set before RndSetWrite.
        If OP1.Checked = True Then
            SpKakType = 0
        End If
        If OP2.Checked = True Then
            SpKakType = 1
        End If
        If OP3.Checked = True Then
            SpKakType = 2
        End If
        Call up_data()
        Call UsrRndWrite()
        Call RndSetWrite()
        If OP2.Checked = True Then
            S_rnd2_a.ShowDialog()
        End If
        If OP3.Checked = True Then
            S_rnd2_b.ShowDialog()
        End If

        Exit Sub
ERR_:
        MsgBox("データが不正です。", MsgBoxStyle.Exclamation)
        Me.Close()

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        On Error GoTo ERR1

        ' Nothing is stored unless the user answers Yes.
        If MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認") <> MsgBoxResult.Yes Then Exit Sub
        Call up_data()
        Call UsrRndWrite()
        If OP1.Checked = True Then
            SpKakType = 0
        End If
        If OP2.Checked = True Then
            SpKakType = 1
        End If
        If OP3.Checked = True Then
            SpKakType = 2
        End If
        Call RndSetWrite()
        MsgBox("登録しました。", MsgBoxStyle.OkOnly) '演出用メッセ
        Me.Close()
        Exit Sub
ERR1:
        MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub
    Private Sub DL_DATA()
        Dim I As Integer
        ' Unknown values fall back to type 0.
        Select Case SpKakType
            Case 1
                OP2.Checked = True
            Case 2
                OP3.Checked = True
            Case Else
                SpKakType = 0
                OP1.Checked = True
                ' Set directly because OP1 may already be checked, in which case no CheckedChanged
                ' event would fire to disable CmdS.
                CmdS.Enabled = False
        End Select
        For I = 0 To Drm_suu - 1
            Ttts(I).Text = Format(HONSUU(I), "#")
            ' Second column shows HONSUU minus ATASUU for the row.
            Ttta(I).Text = Format(HONSUU(I) - ATASUU(I), "#")
            Tttk(I).Text = Format(KAK_P1(I), "0.00000;#;#")
            Tttm(I).Text = Format(KAK_P2(I), "0.00000;#;#")
        Next
        TxtO3.Text = Format(KAK_OUT3, "0.00000;#;#")
        TxtO4.Text = Format(KakDft1, "0.00000;#;#")

        TOTAL.Text = Format(ZENSUU, "#")
        ZANZAN.Text = Format(残本数, "#")
        TxtO1.Text = Format(KAK_OUT1, "#")
        TxtO2.Text = Format(KAK_OUT1 - KAK_OUT2, "#")
        ' Setting Checked here raises CK1_CheckedChanged when the value changes, which also
        ' applies the lock or unlock to the column.
        CK1.Checked = KaKuse1
        If KaKuse1 = True Then
            For I = 0 To Drm_suu - 1
                Tttm(I).ReadOnly = False
                Tttm(I).BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
            Next
        End If

    End Sub
    Private Sub up_data()
        Dim I As Integer
        'データ格納 80204
        For I = 0 To 15
            KAK_P2(I) = Val(Tttm(I).Text)
        Next
        ' Reads the remainder back from its text; an empty box (zero remainder) gives 0.
        KakDft1 = Val(TxtO4.Text)
        KaKuse1 = CK1.Checked
        ' Option 1 also clears KaKuse2 to KaKuse5.
        If OP1.Checked = True Then
            KaKuse2 = False
            KaKuse3 = False
            KaKuse4 = False
            KaKuse5 = False
        End If
    End Sub

    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged
        ' CmdS stays enabled only for options 2 and 3, the ones that have a follow-up dialog.
        CmdS.Enabled = False
    End Sub

    Private Sub OP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP2.CheckedChanged
        CmdS.Enabled = True
    End Sub

    Private Sub OP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP3.CheckedChanged
        CmdS.Enabled = True
    End Sub
End Class
