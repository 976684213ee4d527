Public Class S_tr1
    ''' <summary>
    ''' Display texts for the level combo box: index 0 is "すべて" and 1 to 16 are "N以上", so the index
    ''' equals the level value that Val later reads back from CB1.Text.
    ''' </summary>
    Dim SetNam5(17) As String
    ''' <summary>
    ''' Output CSV path, set by CmdCsv_Click and then read by LogFileRead_TxtWrite.
    ''' </summary>
    Dim FLname5 As String
    Private Sub S_tr1_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    ' 起動時
    Private Sub S_tr1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Loads the KAKURND1.REC counts first; if that read fails, ZenSuuRead ends the whole
            ' application, so nothing below runs.
            ZenSuuRead()
            ' 環境ファイル読込
            Call KanReadB()
            ' ラジオボタンを設定する
            If LogUse = True Then   'とる？
                OP1.Checked = True
                OP2.Checked = False
                LogFileRead()
            Else
                OP1.Checked = False
                OP2.Checked = True
            End If
            '===============================================================
            SetNam5(0) = "すべて"
            Dim I As Integer
            For I = 1 To 16
                SetNam5(I) = Trim(Str(I)) + "以上"
            Next I
            CB1.Items.Clear()
            CB1.Items.Add(SetNam5(0))
            For I = 1 To 16
                CB1.Items.Add(SetNam5(I))
            Next I
            ' LogLvNo is used directly as the array index, so a value outside 0 to 17 throws and
            ' is reported through the LOAD ERR message.
            CB1.Text = SetNam5(LogLvNo)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
            Exit Sub
        End Try
    End Sub

    ' 抽選ログ保存
    Private Sub CmdCsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCsv.Click
        Dim RtnCod As Long
        Dim MS1 As String
        MS1 = "ＣＳＶファイルに保存しますか？"
        RtnCod = MsgBox(MS1, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")        ' 入力チェック後（正常）
        If RtnCod <> vbYes Then
            Exit Sub
        End If
        ' リストのチェック
        If List1.Items.Count <= 0 Then
            MsgBox("データがありません！")
            Exit Sub
        End If
        '================================
        ' ファイル名を取得
        ' ## オブジェクト設定済
        SaveFileDialog1.Title = "抽選ログの保存"
        SaveFileDialog1.Filter = "CSVﾌｧｲﾙ|*.CSV"
        ' ダイアログボックスを表示する
        If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        '======================================
        ' ファイル名セット
        FLname5 = SaveFileDialog1.FileName
        ' Appends ".CSV" unless the name already ends with it, ignoring case. An empty name
        ' becomes ".CSV" here.
        If UCase(A_string.Right("    " + FLname5.ToUpper, 4)) <> ".CSV" Then
            FLname5 = FLname5 + ".CSV"
        End If
        ' Catches the empty name from the step above.
        If UCase(FLname5) = ".CSV" Then
            MsgBox("ファイル名がありません！")
            Exit Sub
        End If
        '======================================
        ' 取得したファイルの読込み
        Call LogFileRead_TxtWrite()
    End Sub

    ' ログファイルを読んで内容をリストにセットする
    Private Sub LogFileRead()
        Dim LTDATA1 As RTDATA
        Dim KEN_TU() As String
        Dim L1, LK As Long
        Dim FREENO As Integer
        Dim UF1, UF2 As String
        Dim RTBK_SP5 As String
        ' FreeFile gives an unused file number, and the FileClose just before opening clears any
        ' earlier use of that number.
        FREENO = FreeFile()
        ReDim KEN_TU(8)
        LTDATA1 = New RTDATA

        FileClose(FREENO)         ' ## CLOSE
        FileOpen(FREENO, LogFlName, OpenMode.Random, , , Len(LTDATA1))
        ' Record count is the file length divided by the fixed RTDATA record size; records are
        ' then fetched by 1-based record number.
        LK = FileLen(LogFlName) / Len(LTDATA1)
        For L1 = 1 To LK
            FileGet(FREENO, LTDATA1, L1)
            UF1 = LTDATA1.DRX1
            ' Only records whose DRX1 flag is "1" are listed; all others are skipped.
            If UF1 = "1" Then
                KEN_TU(1) = LTDATA1.DR1     'オート１１０
                KEN_TU(2) = LTDATA1.DR2     'ランク
                KEN_TU(3) = LTDATA1.DR3     '抽選値
                KEN_TU(4) = LTDATA1.DR4
                KEN_TU(5) = LTDATA1.DR5     'ボーナス
                KEN_TU(6) = LTDATA1.DR6     '残りボーナス
                KEN_TU(7) = LTDATA1.DR7     '告知
                KEN_TU(8) = LTDATA1.DR8     '未使用
                ' Level 0 shows every used record; otherwise a record is kept when its rank value
                ' is at or below LogLvNo, e.g. with LogLvNo 3, rank "2" is listed and rank "5" is
                ' not.
                If LogLvNo = 0 Or Val(KEN_TU(2)) <= LogLvNo Then
                    '===================================================
                    RTBK_SP5 = A_string.Right("    " + Trim(L1), 4) + " "
                    ' DR1 goes in untrimmed and unpadded, so its own width sets where the later
                    ' columns start.
                    UF1 = KEN_TU(1)     'ON VALUE
                    UF2 = A_string.Right("   " + Trim(KEN_TU(2)), 3)
                    Dim UF3 As String = A_string.Right("   " + Trim(KEN_TU(3)), 3) '抽選
                    Dim UF4 As String = A_string.Right("   " + Trim(KEN_TU(4)), 3)
                    Dim UF5 As String = A_string.Right("   " + Trim(KEN_TU(5)), 3) + " " 'ﾎﾞｰﾅｽ
                    ' DR6 is padded to 24 characters without trimming, so its own spaces are kept.
                    Dim UF6 As String = A_string.Right(Space(24) + KEN_TU(6), 24)
                    Dim UF7 As String = A_string.Right("   " + Trim(KEN_TU(7)), 3)
                    Dim UF8 As String = A_string.Right("   " + Trim(KEN_TU(8)), 3)
                    Dim WkStr As String = ""
                    WkStr = RTBK_SP5 + UF1 + UF2 + UF3 + UF4 + UF5 + UF6 + UF7 + UF8
                    List1.Items.Add(WkStr)
                    '===================================================
                End If
            End If
        Next L1
        FileClose(FREENO) 'CLOSE
    End Sub

    ' ログファイル－＞ＣＳＶ
    Private Sub LogFileRead_TxtWrite()
        Dim LTDATA1 As New RTDATA
        Dim FREENO1, FREENO2 As Integer
        FREENO1 = FreeFile()
        ' Ｒ＆ＷでＯＰＥＮ
        FileClose(FREENO1)         ' ## CLOSE
        FileOpen(FREENO1, LogFlName, OpenMode.Random, , , Len(LTDATA1))
        ' Taken after FREENO1 is opened, so FreeFile returns a different number for the CSV.
        FREENO2 = FreeFile()
        FileClose(FREENO2)
        Try
            ' Output mode replaces any existing file of that name; on failure the already open log
            ' file is closed before returning.
            FileOpen(FREENO2, FLname5, OpenMode.Output)      ' ## OPEN
        Catch ex As Exception
            FileClose(FREENO1)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "FileOpen")
            Exit Sub
        End Try
        Dim LK As Long = FileLen(LogFlName) / Len(LTDATA1)
        Dim L1, LB As Long
        Dim UF1 As String
        For L1 = 1 To LK
            FileGet(FREENO1, LTDATA1, L1)
            UF1 = LTDATA1.DRX1
            If UF1 = "1" Then
                ' Same used-record and level filter as LogFileRead, so the CSV holds the rows the
                ' list would show for the current LogLvNo.
                If LogLvNo = 0 Or Val(LTDATA1.DR2) <= LogLvNo Then
                    ' WriteLine writes comma-separated fields with strings in quotes; the record
                    ' number comes first, followed by the eight data fields.
                    WriteLine(FREENO2, L1, LTDATA1.DR1, LTDATA1.DR2, LTDATA1.DR3, LTDATA1.DR4, LTDATA1.DR5, LTDATA1.DR6, LTDATA1.DR7, LTDATA1.DR8)
                End If
            End If
        Next L1
        FileClose(FREENO2)
        FileClose(FREENO1)
        LB = MsgBox("ファイル(" + FLname5 + ")を作成しました。", MsgBoxStyle.Information, "結果")
    End Sub

    ' 條件更新キー押し
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' 入力チェック
        On Error GoTo L_500
        Dim MS1 As String
        Dim RtnCod As Long
        MS1 = "設定を登録しますか？"
        RtnCod = MsgBox(MS1, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")        ' 入力チェック後（正常）
        If RtnCod <> vbYes Then
            Exit Sub
        End If
        ' ログをとる・とらないを設定する
        If OP1.Checked = True Then  'とる
            LogUse = True
        Else
            LogUse = False
        End If
        ' ログのレベル設定
        LogLvNo = Val(CB1.Text)
        ' 画面→バッグ
        Call KanSetB()
        MsgBox("登録しました。")
        ' The form closes after saving; settings only take effect through the KanSetB call above.
        Me.Close()  '終了
        Exit Sub

L_500:  '入力チェックエラー
        RtnCod = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        ' The form closes on error as well, so nothing entered is kept.
        Me.Close()  '終了
        Exit Sub
    End Sub

    ' 全数
    Private Sub ZenSuuRead()
        Dim FREENO1 As Integer = FreeFile()
        Dim PFLN1 As String
        Dim NX1, NX2 As Integer
        Dim RtnCod As Long

        Try
            '=============================================
            PFLN1 = My.Application.Info.DirectoryPath + "\" + "KAKURND1.REC"  ' 当たり乱数ファイル
            NX1 = 0

            FileClose(FREENO1)               '2014.11.11 追加
            FileOpen(FREENO1, PFLN1, OpenMode.Input)        ' ## OPEN
            ' Sixteen triples are read first, then six single values; the reads must follow the
            ' file's layout exactly, or values land in the wrong variables or Input fails.
            For NX2 = 0 To 15
                Input(FREENO1, HONSUU(NX2))  '本数
                Input(FREENO1, ATASUU(NX2))  'ATARI
                Input(FREENO1, KAK_P1(NX2))
            Next NX2
            Input(FREENO1, ZENSUU)     '全数
            Input(FREENO1, KAK_OUT1)   '現況返戻値本数
            Input(FREENO1, KAK_OUT2)   '現況返戻値本数
            Input(FREENO1, KAK_OUT3)   '現況返戻値本数
            Input(FREENO1, 残本数)
            Input(FREENO1, SpKakType)

            FileClose(FREENO1) ' ## CLOSE
        Catch ex As Exception
            FileClose(FREENO1)
            RtnCod = MsgBox("データが不正です。(KAKURND1)", vbExclamation + vbOKOnly, "FileRead")
            End

        End Try


    End Sub

    ' 再表示キー押し
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Cleared first because LogFileRead only appends rows.
        List1.Items.Clear()            '再表示する際は一度クリア
        Call LogFileRead()
    End Sub

    Private Sub CB1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB1.SelectedIndexChanged
        ' Choosing an item changes LogLvNo at once, so redisplay and CSV export use it even if the
        ' settings are never registered.
        LogLvNo = Val(CB1.Text)
    End Sub

End Class
