''' <summary>
''' Main menu form of the すろろっと program, which loads settings and management data on startup and
''' sends the user to settings, tools and game screens. Load reads the stored data, resets data when
''' InitPlay is set, and runs either the first-run setup or the screen resolution check. It also
''' shows or hides menu items from shared settings such as DrmUse3, StopHow, IDnum and DisPlayMode.
''' Most menu handlers stop the clock timer TM1 and open a modal dialog. When the menu becomes
''' active again, Activated restarts TM1 and applies the same settings again, because a dialog may
''' have changed them.
''' </summary>
Public Class Sltmenu

    '//　初期処理
    Private Sub Sltmenu_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated runs when the form first appears and again each time it gets focus back, for
        ' example after a modal dialog closes. Enabling TM1 here restarts the clock that the click
        ' handlers stopped. Applying the menu state again picks up any settings a dialog changed.
        TM1.Enabled = True                                          'タイマ開始

        'ドラム画像設定による項目変更
        If DrmUse3 = True Then
            ' With DrmUse3 True there are three drum-image items: MMB01 relabelled as the left
            ' image, plus MMB02 and MMB03. Their click handlers pass DrmSetFlg 0, 1 and 2 to the
            ' same dialog.
            MMB01.Text = "ドラム画像-左(&C)"
            MMB02.Visible = True
            MMB03.Visible = True
        Else
            MMB01.Text = "ドラム画像(&C)"
            MMB02.Visible = False
            MMB03.Visible = False
        End If
        'マイク停止タイプの場合
        If StopHow = 2 Then
            ' MMB04 appears only when StopHow is exactly 2. Any other value hides it.
            MMB04.Visible = True
        Else
            MMB04.Visible = False
        End If
        'ID登録判断
        If IDnum = True Then
            ' LB5 is shown only when IDnum is False, the same case in which MN102 refuses to open
            ' its dialog.
            LB5.Visible = False
        Else
            LB5.Visible = True
        End If


        '// メニュー画面のタイトル変更
        Select Case DisPlayMode
            ' Values 0 to 4 each get their own title, and any other value falls back to the plain
            ' title. MN001 uses DisPlayMode >= 1 to choose SltMainDisp, so titles 1 to 4 go with
            ' that screen.
            Case Is = 0
                Me.Text = "すろろっと"
            Case Is = 1
                Me.Text = "すろろっと [DisPlay Mode]"
            Case Is = 2
                Me.Text = "すろろっと [DisPlay Auto Mode]"
            Case Is = 3
                Me.Text = "すろろっと [DisPlay Auto Repeat Mode]"
            Case Is = 4
                Me.Text = "すろろっと [DisPlay Auto Repeat Mode2]"

            Case Else
                Me.Text = "すろろっと"
        End Select

    End Sub

    Private Sub Sltmenu_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close frees the form's resources. MN306 depends on this when it closes the
        ' menu after a load.
        Dispose()                                                   'フォーム解放
    End Sub


    Private Sub Sltmenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Double buffering stops the once-a-second clock update from flickering.
        Me.DoubleBuffered = True                'タイマー起動にちらつき防止のため追記3/3
        ' OsLevel stays 5 unless OSFullName contains "Windows XP", which gives 1.
        OsLevel = 5

        Dim DirPath As String
        Dim LogDate As Long
        Dim VolSetC As Boolean

        ' EntSet holds the label of the current step, and the Catch puts it in the error dialog
        ' title. The label is set before some calls and after others, so the title shows the last
        ' label assigned. For example, an exception inside KanriRead is reported as "VOLUME設定-2".
        Dim EntSet As String = "WMI読込-1"              'エラー判別用

        ' DirPath holds the OS full name here, not a path. It is used only for the Windows XP
        ' test.
        DirPath = My.Computer.Info.OSFullName

        '// WMI (OS判別)
        If InStr(DirPath, "Windows XP") > 0 Then
            OsLevel = 1
        End If

        ' A single Try covers all remaining load steps. Any exception skips everything after it,
        ' including the RecVirCmd and RecVirName setup at the end.
        Try
            '// レジストリからVOLUME設定
            EntSet = "VOLUME設定-2"
            VolSetC = VolSet()

            DrmSizeCHG = False

            '// 時間データの取得
            LBTM.Text = "<" + Format(Now, "hh:mm:ss") + ">"

            '*********************************************
            '* 管理データREAD
            '*********************************************
            KanriRead()
            '//　環境データREAD
            EntSet = "管理データREAD - 1"
            ' The menu block below repeats the Activated logic, so the items are right before the
            ' form is first shown. It uses whatever DrmUse3 and StopHow hold after the reads so
            ' far.
            KanRead1()

            EntSet = "管理データREAD - 2(1)"

            EntSet = "管理データREAD - 3(C)"
            'ドラム画像設定による項目変更
            If DrmUse3 = True Then
                MMB01.Text = "ドラム画像-左(&C)"
                MMB02.Visible = True
                MMB03.Visible = True
            Else
                MMB01.Text = "ドラム画像(&C)"
                MMB02.Visible = False
                MMB03.Visible = False
            End If
            'マイク停止タイプの場合
            If StopHow = 2 Then
                MMB04.Visible = True
            Else
                MMB04.Visible = False
            End If

            '//　環境データREAD
            KanRead7()
            ' The title is chosen after KanRead7, so it reflects the DisPlayMode value held at
            ' that point.
            EntSet = "管理データREAD - 4(7)"

            '//*画面表示モード
            'フォームタイトル
            Select Case DisPlayMode
                Case Is = 0
                    Me.Text = "すろろっと"
                Case Is = 1
                    Me.Text = "すろろっと [DisPlay Mode]"
                Case Is = 2
                    Me.Text = "すろろっと [DisPlay Auto Mode]"
                Case Is = 3
                    Me.Text = "すろろっと [DisPlay Auto Repeat Mode]"
                Case Is = 4
                    Me.Text = "すろろっと [DisPlay Auto Repeat Mode2]"

                Case Else
                    Me.Text = "すろろっと"
            End Select

            '*********************************************
            '* 各種管理データのINIT
            '*********************************************
            If InitPlay = True Then

                ' The message box has only an OK button, so it informs the user and cannot cancel
                ' the reset. Its return value in LogDate is not checked.
                LogDate = MsgBox("抽選データを出荷時設定にします。", MsgBoxStyle.Information, "初期設定")

                ' The random-draw tables and their used-value records are reset and written first.
                ' The management data is then reset and written, with InitPlay already cleared.
                EntSet = "出荷時設定(抽選データ書込)"
                '// RND規定値セット
                RndSetInit()
                '// RND管理データライト
                RndSetWrite()
                '// RND使用済み管理
                UsrRndInit()
                UsrRndWrite()


                '// 管理データ初期化
                InitPlay = False
                KanriDataInit()
                EntSet = "出荷時設定(管理データ書込)"
                '// 管理データライト
                KanriWrite()

            End If

            '*********************************************
            '* 初回登録 ( 初回フラグ = True )
            '*********************************************
            If 初回登録 = True Then
                ' On first registration the user is told that settings will be matched to the PC,
                ' and KanriInit runs. Otherwise GamenHWChek runs instead. Only one of the two runs
                ' on a given load.
                Dim MessText As String = "<< インストール / 初期設定要求 >>"
                Dim MessTxt2 As String = "パソコンの環境にソフトウェアの設定を合わせます。"
                LogDate = MsgBox(MessText + vbCrLf + MessTxt2, MsgBoxStyle.Information, "初期設定")
                KanriInit()     '// 管理データ初期化 
            Else
                '// 解像度チェック
                GamenHWChek()
            End If

            ' This is an MCI command string that opens MK1.wav under the alias mysound. Together
            ' with the file path under the application directory, it is only stored here for use
            ' by other code.
            RecVirCmd = "open MK1.wav alias mysound type waveaudio"
            RecVirName = My.Application.Info.DirectoryPath + "\MK1.wav"

        Catch ex As Exception

            ' The title names the failing step, for example "LOAD ERR : 出荷時設定(管理データ書込)".
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR : " + EntSet)

        End Try


    End Sub

    '// ------------------------------------------------------------------------------------------
    '// 時間取得
    '// ------------------------------------------------------------------------------------------
    Private Sub TM1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TM1.Tick
        '//画面右下に時間を表示する
        LBTM.Text = "<" + Format(Now, "hh:mm:ss") + ">"

    End Sub


    '// ------------------------------------------------------------------------------------------
    '// 各種フォームスタート設定
    '// ------------------------------------------------------------------------------------------

    Private Sub MN102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN102.Click

        ' When IDnum is False, only the trial-limit message appears. TM1 keeps running because the
        ' dialog is never opened.
        If IDnum = False Then
            Dim LogDate As Long
            LogDate = MsgBox("試用版では公開しておりません。", MsgBoxStyle.Information, "試用版の制限")
        Else
            TM1.Enabled = False

            '//　環境変数
            S_rnd2.ShowDialog()

        End If


    End Sub

    '// ------------------------------------------------------------------------------------------
    '// ドラム画像パスセット
    '// ------------------------------------------------------------------------------------------
    Private Sub MMB01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMB01.Click

        TM1.Enabled = False

        ' S_rnd3 is shared by three menu items. DrmSetFlg 0, 1 or 2 is the value that tells it
        ' which drum image is being set.
        DrmSetFlg = 0
        S_rnd3.ShowDialog()

    End Sub

    Private Sub MN106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN106.Click

        TM1.Enabled = False

        '//　環境変数
        S_rnd4.ShowDialog()

    End Sub


    Private Sub MN107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN107.Click

        TM1.Enabled = False

        '//　環境変数
        S_rnd5.ShowDialog()

    End Sub


    Private Sub MN108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN108.Click

        TM1.Enabled = False

        '//　環境変数
        S_rnd6.ShowDialog()
    End Sub


    Private Sub MN101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN101.Click


        TM1.Enabled = False

        '//　環境変数
        S_rnd1.ShowDialog()

    End Sub

    Private Sub MN402_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN402.Click

        TM1.Enabled = False

        S_ver.ShowDialog()

    End Sub


    Private Sub MN201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN201.Click

        TM1.Enabled = False
        S_sp1.ShowDialog()

    End Sub

    Private Sub MN202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN202.Click

        TM1.Enabled = False
        S_sp2.ShowDialog()
    End Sub

    Private Sub MN203_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN203.Click

        TM1.Enabled = False
        S_sp3.ShowDialog()

    End Sub

    Private Sub MN204_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN204.Click

        TM1.Enabled = False
        S_sp4.ShowDialog()
    End Sub

    Private Sub MN205_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN205.Click
        TM1.Enabled = False
        S_sp5.ShowDialog()
    End Sub

    Private Sub MN206_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN206.Click
        TM1.Enabled = False
        S_sp6.ShowDialog()
    End Sub

    Private Sub MN207_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN207.Click

        TM1.Enabled = False
        S_sp7.ShowDialog()

    End Sub

    Private Sub MN208_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN208.Click

        TM1.Enabled = False
        S_sp8.ShowDialog()

    End Sub


    Private Sub MN003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN003.Click
        TM1.Enabled = False

        Evset03.ShowDialog()

    End Sub

    Private Sub MMB04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMB04.Click
        TM1.Enabled = False

        S_rnd7.ShowDialog()

    End Sub

    Private Sub MN002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN002.Click

        TM1.Enabled = False
        ' AtahyoFlg stays True after this dialog. Only MN001 clears it before the game starts.
        AtahyoFlg = True

        Ata_hyo.ShowDialog()

    End Sub

    ''' <summary>
    ''' The End statement stops the whole process at once, so FormClosed and the Dispose call in it
    ''' do not run.
    ''' </summary>
    Private Sub MN004_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN004.Click

        '// フォーム終了(ALLClose)
        End

    End Sub

    Private Sub MN301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN301.Click

        TM1.Enabled = False
        S_tr1.ShowDialog()

    End Sub

    Private Sub MN302_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN302.Click

        TM1.Enabled = False
        S_tr2.ShowDialog()

    End Sub

    Private Sub MN401_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN401.Click
        Dim CmdFile As String

        CmdFile = My.Application.Info.DirectoryPath + "\slthlp6.pdf"

        ' Process.Start opens the PDF with whatever program is registered for it. Any failure, not
        ' only a missing file, shows the not-found message. TM1 is not stopped here.
        On Error GoTo ErrPoint

        Process.Start(CmdFile)
ExitPoint:
        Exit Sub
ErrPoint:
        MsgBox("ヘルプファイルが見つかりません！")
        Resume ExitPoint

    End Sub

    ''' <summary>
    ''' IDRead runs before every game start. The menu is hidden while the game dialog is open.
    ''' ShowDialog blocks until that dialog closes, then Me.Show brings the menu back, and Activated
    ''' restarts TM1.
    ''' </summary>
    Private Sub MN001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN001.Click

        '// ゲーム開始ストップフラグOFF
        AtahyoFlg = False

        '// ID番号の確認
        IDRead()


        TM1.Enabled = False

        Me.Hide()       'フォームを非表示

        ' A DisPlayMode of 1 to 4 opens SltMainDisp, and 0 opens Sltmain. Values outside 0 to 4
        ' follow the same >= 1 test, so 7 opens SltMainDisp and -1 opens Sltmain.
        If DisPlayMode >= 1 Then
            '//　環境変数
            SltMainDisp.ShowDialog()
        Else
            '//　環境変数
            Sltmain.ShowDialog()
        End If

        Me.Show()       'フォームを表示

    End Sub


    Private Sub MN209_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN209.Click

        TM1.Enabled = False

        '//　環境変数
        S_sp9.ShowDialog()

    End Sub


    Private Sub MN210_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN210.Click

        TM1.Enabled = False

        '//　環境変数
        S_spa.ShowDialog()


    End Sub


    Private Sub MMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMB02.Click

        TM1.Enabled = False

        DrmSetFlg = 1
        S_rnd3.ShowDialog()


    End Sub

    Private Sub MMB03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMB03.Click
        TM1.Enabled = False

        DrmSetFlg = 2
        S_rnd3.ShowDialog()

    End Sub

    '// ------------------------------------------------------------------------------------------
    '// 起動画面マウスクリック
    '// 　→ 解像度数値チェック用
    '// ------------------------------------------------------------------------------------------

    Private Sub LBTM_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LBTM.MouseDown
        ' Only a right-click on the clock label starts the resolution check. Other buttons are
        ' ignored.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Dim LogDate As Long

            LogDate = MsgBox("画面解像度を任意に合わせますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
            If LogDate = vbYes Then
                GamenHWChek()
                ' The result is the width and height left by GamenHWChek, joined with ×. For
                ' example, 1280 and 1024 appear as 1280×1024.
                LogDate = MsgBox(GAM_W & "×" & GAM_H, MsgBoxStyle.Information, "結果")

            End If
        End If

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub LB2_Click(sender As Object, e As EventArgs) Handles LB2.Click

    End Sub

    Private Sub MN403_Click(sender As Object, e As EventArgs) Handles MN403.Click
        TM1.Enabled = False
        S_id.ShowDialog()

    End Sub

    ''' <summary>
    ''' InitEndFlg is cleared before S_tr6 opens. If it is True once the dialog returns, this
    ''' handler closes the menu, which also runs FormClosed and disposes the form.
    ''' </summary>
    Private Sub MN306_Click_1(sender As Object, e As EventArgs) Handles MN306.Click
        TM1.Enabled = False

        ' 初期化中フラグのクリア
        InitEndFlg = False

        S_tr6.ShowDialog()

        ' ロード状態ならフォームを閉じる
        If InitEndFlg = True Then
            Me.Close()
        End If


    End Sub

    Private Sub MN303_Click(sender As Object, e As EventArgs) Handles MN303.Click
        TM1.Enabled = False

        S_tr5.ShowDialog()
    End Sub

    Private Sub MN211_Click(sender As Object, e As EventArgs) Handles MN211.Click

        TM1.Enabled = False
        S_spb.ShowDialog()
    End Sub

    Private Sub MN006_Click(sender As Object, e As EventArgs) Handles MN006.Click
        TM1.Enabled = False

        S_f1.ShowDialog()
    End Sub

End Class
