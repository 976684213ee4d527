''' <summary>
''' Runs timed spins of three drum strips and, in the automatic modes, adjusts the spin settings
''' until one cell passes in roughly a tenth of a second. Load reads the settings, lays out the
''' screen and enables DispTmr, whose single tick starts MainRoll. MainRoll repeats DRM_Start, which
''' runs one spin through DrmMovAct (or, in mode 3, the staggered DrmMovAct2) and then DRM_Stop.
''' Each spin scrolls the PictureBoxes by lowering their Top every tick, wraps by HeGK, and walks
''' DrmActLevel from full speed down to an exact stop at Vdat. After DrmMovAct, the measured time
''' per cell moves RollLV up or down; DRM_Stop saves that level's RollWait and TopSp values and
''' closes the form once RollOk is set. Escape or an out-of-range result sets FcEnd, which each loop
''' checks, so the form closes without saving.
''' </summary>
Public Class SltDrmSp
    Dim frgCtrl As Boolean      '残す
    '-----ドラムスピード調整画面用
    Private DRMACT As Boolean       'ドラム始動フラグ
    Private DRMSTR As Long          'ドラムの開始位置
    ''' <summary>
    ''' The spin loops set this once drum 1 has wrapped enough times (RollMax in DrmMovAct, more
    ''' than twice that in DrmMovAct2), and level 4 reads it to begin stopping; only DRM_Stop clears
    ''' it.
    ''' </summary>
    Private DRMSTP As Boolean       'ドラム停止命令フラグ
    Private DRMSTP2 As Boolean      'ドラム停止命令フラグ
    Private DRMSTP3 As Boolean      'ドラム停止命令フラグ
    Private TyuNum As Long          'ドラム停止の何個前か　(0-1)
    Private REACH_STP As Boolean    'リーチ時の停止用 ドラム１を除く２つが揃ったときに停止命令と同等に扱う（TRUEの時停止命令と同じ）
    ''' <summary>
    ''' Index into Vdat and Hdat giving each drum's target cell. Data_cr sets all three to 1 before
    ''' every spin, so the drums aim at the same cell.
    ''' </summary>
    Private SD1 As Integer          '停止場所1 (1-3)
    Private SD2 As Integer          '停止場所2 (1-3)
    Private SD3 As Integer          '停止場所3 (1-3)
    Private SX1 As Integer          '停止場所1 X (1-5) 初期値(2-4)
    Private SX2 As Integer          '停止場所2 X (1-5) 初期値(2-4)
    Private SX3 As Integer          '停止場所3 X (1-5) 初期値(2-4)
    Private SDnum As Integer        '停止場所の本数
    Private SDD1 As Integer         '停止場所1 の順番 (1-3)
    Private SDD2 As Integer         '停止場所2 の順番 (1-3)
    Private SDD3 As Integer         '停止場所3 の順番 (1-3)
    Private 回転時間 As Long
    Private TEST_cnt As Integer
    ''' <summary>
    ''' Number of times drum 1 wraps before DrmMovAct gives the stop order; Load picks it from
    ''' Drm_suu.
    ''' </summary>
    Private RollMax As Integer
    ''' <summary>
    ''' Label last passed to BOTHYO. The spin loops compare it with A_main.ストップ文字 so the switch to
    ''' the slowing label happens only once.
    ''' </summary>
    Private BotNow As String         'ボタンの状態
    Private WaitCnt As Long
    ''' <summary>
    ''' 開始 and 停止 hold timeGetTime readings; DrmMovAct turns their difference into seconds in 経過.
    ''' </summary>
    Private 開始, 停止, 経過 '時間測定用の変数
    Private 開始2, 停止2, 経過2 '時間測定用の変数
    Private 開始BT2, 開始BT3, 経過BT2, 経過BT3    '時間測定用の変数
    Private WaitDM As Double        'ドラムの待ち時間

    ''' <summary>
    ''' Current Top of each strip in pixels. It only decreases, and the loops add HeGK once it drops
    ''' below -HeGK, so it stays between -HeGK and 0.
    ''' </summary>
    Private NTop1 As Long           'ドラム１上
    Private NTop2 As Long           'ドラム２上
    Private NTop3 As Long           'ドラム３上
    ''' <summary>
    ''' Subtracted from NTop1 on every tick, so a larger value scrolls faster; zero holds the strip
    ''' still.
    ''' </summary>
    Private NTopAdd1 As Single      'なめらかにするための変数用( NTop1 の増加値)
    Private NTopAdd2 As Single      'なめらかにするための変数用( NTop2 の増加値)
    Private NTopAdd3 As Single      'なめらかにするための変数用( NTop3 の増加値)
    ''' <summary>
    ''' Example: 120-pixel cells and 8 cells give 960. It is both the wrap amount for NTop and the
    ''' upper end of the distances from DrmSabun.
    ''' </summary>
    Private HeGK As Long            'ドラムの変化数 (A_main.DRM_H * A_main.Drm_suu)
    ''' <summary>
    ''' Set to DRM_H. The slow-down windows in both loops are multiples or fractions of it.
    ''' </summary>
    Private HeSig As Single         '１ドットの数
    ''' <summary>
    ''' Full-speed step in pixels per tick, Int(10 × cell height / speed setting), so a larger
    ''' setting gives a smaller step. Example: 120-pixel cells and setting 36 give Int(33.3) = 33.
    ''' </summary>
    Private TopSpeed1 As Integer    'トップスピード１
    Private TopSpeed2 As Integer    'トップスピード２
    Private TopSpeed3 As Integer    'トップスピード３
    ''' <summary>
    ''' Tick counter in DrmMovAct2 that starts drum 2 after 動作間隔 ticks and drum 3 after twice that.
    ''' </summary>
    Private NextDrmMovCnt As Integer '(2,3)  ドラム起動タイミング用
    Private TopSH As Integer       'ドラム回転のタイミング用
    ''' <summary>
    ''' Added to a drum's step on each tick while it accelerates in DrmMovAct2.
    ''' </summary>
    Private TopINC As Single       '回転時の増加値
    Private TopDEC As Single       '回転時の減少値
    ''' <summary>
    ''' Top value at which each cell 1 to Drm_suu sits in its stop place; GamenSet_BOX fills entries
    ''' up to 16.
    ''' </summary>
    Private Vdat(16) As Long        'ドラムの停止位置データ
    ''' <summary>
    ''' Top of each cell's boundary: 0, -DRM_H, -2 × DRM_H and so on. DrmSabun measures distances
    ''' from it.
    ''' </summary>
    Private Hdat(16) As Long        '変化量の位置データ
    ''' <summary>
    ''' State of the spin loop. Levels 1 to 4 start and run the drums, and levels from 5 slow them.
    ''' DrmMovAct ends at 28, DrmMovAct2 at 33.
    ''' </summary>
    Private DrmActLevel As Integer  '加減速時の段階
    Private StopPT As Integer
    Private RealSD As Integer
    Private DummySD As Integer
    ''' <summary>
    ''' Abort flag. The spin loops and MainRoll return on it, DRM_Stop skips all work, and DRM_Start
    ''' then closes the form.
    ''' </summary>
    Private FcEnd As Boolean
    Private PreSD1 As Integer
    Private PreSD2 As Integer
    Private PreSD3 As Integer
    ''' <summary>
    ''' WakuTmr_Tick cycles this through 0, 1 and 2 to pick one of three frame colours.
    ''' </summary>
    Private WakuCnt As Integer
    ''' <summary>
    ''' Colour group chosen by Waku_GO. WakuTmr_Tick reads its colours from WakuCol starting at 3 ×
    ''' this value.
    ''' </summary>
    Private WakuFLG As Integer
    Private SndWait As Integer
    Private DrmForw As Integer
    Private MltNo As Short
    Private XOD2 As String
    Private XOD3 As String
    Private XOD4 As String
    Private shot1 As Short
    Private shot2 As Short
    Private shot3 As Short
    ''' <summary>
    ''' Frame rectangle around PicBack, set in GAMEN_SET_MAIN. wkx1 and wky1 are its corner; wkx2
    ''' and wky2 are its width and height.
    ''' </summary>
    Private wkx1 As Single
    Private wkx2 As Single
    Private wky1 As Single
    Private wky2 As Single
    Private PtFlg As Short
    ''' <summary>
    ''' Times drum 1 has wrapped in the current measurement. It triggers the stop order and is the
    ''' divisor for Rolltm. It includes any wraps made while slowing down.
    ''' </summary>
    Private RollCnt As Integer
    ''' <summary>
    ''' Spins run on this form, shown in LHYO3.
    ''' </summary>
    Private RollChkCnt As Short
    ''' <summary>
    ''' Index 1 to 10 into RollWait, TopSp and TopSPHyo. A lower level waits less per tick and takes
    ''' a larger step, so it spins faster.
    ''' </summary>
    Private RollLV As Short     '（１〜１０） 5:standard
    ''' <summary>
    ''' Wait passed to A_uty.TMwaitMM between ticks at each level; filled in Load.
    ''' </summary>
    Private RollWait(10) As Short     '（１〜１０）
    ''' <summary>
    ''' Speed setting per level. The step is 10 × cell height divided by it, and Load may raise the
    ''' smaller entries to cap the step.
    ''' </summary>
    Private TopSp(10) As Short     '（１〜１０）
    ''' <summary>
    ''' Measured seconds per cell from the last DrmMovAct spin.
    ''' </summary>
    Private Rolltm As Single
    ''' <summary>
    ''' True once a spin has a result to keep. DRM_Stop then saves (modes 0 and 1) and closes the
    ''' form, and MainRoll stops repeating.
    ''' </summary>
    Private RollOk As Boolean
    ''' <summary>
    ''' RollCKL records a step down in level and RollCKH a step up. Once both have happened, the
    ''' search accepts the current level, so it cannot swing between two neighbouring levels
    ''' forever.
    ''' </summary>
    Private RollCKL As Boolean
    Private RollCKH As Boolean
    ''' <summary>
    ''' Step in pixels per tick at each level, shown as the top speed in LHYO2.
    ''' </summary>
    Private TopSPHyo(10) As Integer     '（１〜１０）
    '---- ------------------
    Private DRMG(2) As PictureBox
    ''' <summary>
    ''' Stops sound if either sound option is on. With the mouse off, it makes the ShowCursor(-1)
    ''' call that matches the extra ShowCursor(0) made in Load.
    ''' </summary>
    Private Sub SltDrmSp_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim ERR_win As Long
        If A_main.WaitSndUse = True Or A_main.音使用 = True Then A_uty.SndSTP()
        If A_main.マウス使用 = False Then ERR_win = A_main.ShowCursor(-1)
        Me.Dispose()    'フォームの再利用はしないのでリソース解放
    End Sub
    ''' <summary>
    ''' Only Escape is handled, and Load's KeyPreview lets the form see it before its controls do.
    ''' The message reads as a test stop for modes 2 and up, and as an auto-setting stop otherwise.
    ''' </summary>
    Private Sub SltDrmSp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Dim ERR_win As Long
            If A_main.DrmTstMode >= 2 Then
                ERR_win = MsgBox("テストを中止します！", MsgBoxStyle.Information, "中断")
            Else
                ERR_win = MsgBox("自動設定を中止します！", MsgBoxStyle.Information, "中断")
            End If
            ' The spin loops check FcEnd on every tick and return. DRM_Stop then skips saving,
            ' and DRM_Start closes the form.
            FcEnd = True
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Reads every settings group, builds the speed tables, lays out the screen and places the
    ''' strips. It then enables DispTmr, so the first spin starts from a timer tick after Load
    ''' returns. Any exception is shown in a LOAD ERR box.
    ''' </summary>
    Private Sub SltDrmSp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sError As String
        Dim fLen As Long
        Dim sNum As Integer
        Dim ERR_win As Long
        KeyPreview = True
        PtFlg = 0
        Me.DoubleBuffered = True
        ' With the mouse off, Load makes one more ShowCursor(0) call than ShowCursor(-1) calls;
        ' FormClosed makes the matching -1 call.
        ERR_win = A_main.ShowCursor(-1)
        ERR_win = A_main.ShowCursor(0)
        If A_main.マウス使用 = False Then ERR_win = A_main.ShowCursor(0)
        Try
            ' Me.Controls only finds the strips while they are direct children of the form, so
            ' this lookup has to come before the lines below move them into PicBack.
            For sNum = 0 To 2
                sError = "Drmg" + CStr(sNum)
                DRMG(sNum) = Me.Controls(sError)
            Next sNum
            ' With PicBack as parent, each strip's Top and Left are measured from PicBack and the
            ' strip is clipped to it, so only the part inside PicBack's 1.5-cell height shows.
            Drmg0.Parent = PicBack '親をピクチャボックスに
            Drmg1.Parent = PicBack '親をピクチャボックスに
            Drmg2.Parent = PicBack '親をピクチャボックスに
            FcEnd = False
            A_main.MltGoSuu = 1
            Data_Init()
            ' The settings are read here, ahead of the size, table and layout code below that uses
            ' the A_main values.
            A_main.KanriRead()
            A_kankyou.KanRead1()
            A_kankyou.KanRead2()
            A_kankyou.KanRead3()
            A_kankyou.KanRead4()
            A_kankyou.KanRead5()
            A_kankyou.KanRead6()
            A_kankyou.KanRead7()
            A_kankyou.KanRead8()
            A_kankyou.KanRead9()
            A_kankyou.KanReadA()
            A_kankyou.KanReadB()
            A_kankyou.KanReadD() '背景色設定
            A_kankyou.KanReadF() '枠設定

            A_kankyou.KanReadG() '設定2
            A_kankyou.KanReadH() '設定3
            A_main.RndSetRead()
            A_main.UsrRndRead()     '各ユーザー乱数設定読込

            ' Unless automatic drum size is on, cell width and height both take DrmSizeValue, so
            ' cells are square.
            If A_main.DrmSizeA = False Then
                A_main.DRM_W = A_main.DrmSizeValue
                A_main.DRM_H = A_main.DrmSizeValue
            End If
            fLen = FileLen(My.Application.Info.DirectoryPath & "\drmwork.bmp")
            If Dir(My.Application.Info.DirectoryPath & "\drmwork.bmp") <> "drmwork.bmp" Then
                ERR_win = MsgBox("ドラム画像がセットされていません！", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                FcEnd = True
            End If
            ' Speed settings for levels 1 to 10, rising by 4. The step is 10 × DRM_H / TopSp, so
            ' level 1 is the fastest.
            TopSp(1) = 20
            TopSp(2) = 24
            TopSp(3) = 28
            TopSp(4) = 32
            TopSp(5) = 36
            TopSp(6) = 40
            TopSp(7) = 44
            TopSp(8) = 48
            TopSp(9) = 52
            TopSp(10) = 56
            ' Step in pixels per level. Example with 120-pixel cells: level 5 gives 10 × 120 / 36
            ' ≈ 33.
            For sNum = 1 To 10
                TopSPHyo(sNum) = 10 * A_main.DRM_H / TopSp(sNum)
            Next sNum
            ' F3 is a third of a cell, rounded. A level whose step would exceed it is capped at
            ' F3, and its TopSp is recomputed to match: with 120-pixel cells F3 is 40, so level 1
            ' (step 60) becomes step 40 with TopSp 30. Capping the step also keeps one tick from
            ' jumping across the one-cell window that level 6 of the spin loops waits for.
            Dim F3 As Integer = Int(0.5 + A_main.DRM_H / 3)
            For sNum = 1 To 10
                If TopSPHyo(sNum) > F3 Then
                    TopSPHyo(sNum) = F3
                    TopSp(sNum) = 10 * A_main.DRM_H / F3
                End If
            Next sNum

            ' Order matters: GAMEN_SET_MAIN sizes and places PicBack and the frame, GamenSet_BOX
            ' sizes the strips and fills Vdat and Hdat, and ImgSetInit then uses Vdat to place the
            ' strips.
            GAMEN_SET_MAIN()          'メィン画面セット
            GamenSet_BOX()            'ドラム画面設定
            ImgSetInit()              'ドット　セット
            DispTmr.Enabled = False
            ' Fewer cells get more turns before the stop order, so 13 to 25 cells pass first.
            ' Examples: 4 cells × 6 turns = 24; 8 × 3 = 24; 13 × 1 = 13.
            Select Case A_main.Drm_suu
                Case 4
                    RollMax = 6
                Case 5
                    RollMax = 5
                Case 6
                    RollMax = 4
                Case 7
                    RollMax = 3
                Case 8
                    RollMax = 3
                Case 9
                    RollMax = 2
                Case 10
                    RollMax = 2
                Case 11
                    RollMax = 2
                Case 12
                    RollMax = 2
                Case 13
                    RollMax = 1
                Case 14
                    RollMax = 1
                Case 15
                    RollMax = 1
                Case 16
                    RollMax = 1
            End Select
            ' Searching starts at level 5. RollWait grows with the level, so higher levels wait
            ' longer between ticks.
            RollLV = 5
            RollWait(1) = 3
            RollWait(2) = 5
            RollWait(3) = 9
            RollWait(4) = 11
            RollWait(5) = 13
            RollWait(6) = 14
            RollWait(7) = 15
            RollWait(8) = 17
            RollWait(9) = 19
            RollWait(10) = 21
            RollOk = False
            RollCnt = 0
            ' Modes 0 and 1 are the automatic search; the labels show the level being tried, and
            ' LHYO1 waits for the first measurement.
            If A_main.DrmTstMode <= 1 Then
                LHYO1.Text = "動作時間 : *.*** SEC  /  標準設定 0.1 SEC  (1ドラム毎の通過時間)"
                LHYO2.Text = "回転間隔 : " + CStr(RollWait(RollLV)) + "  /  " + _
            "トップスピード : " + Format(TopSPHyo(RollLV), "#") + "DOT"
            End If
            ' Mode 2 times one spin at the stored settings, so the labels show the stored top
            ' speed, and LHYO3 (the spin count) is hidden.
            If A_main.DrmTstMode = 2 Then
                LHYO1.Text = "動作時間 : *.*** SEC  /  標準設定 0.1 SEC  (1ドラム毎の通過時間)  テストモード"
                LHYO2.Text = "回転間隔 : " + CStr(RollWait(RollLV)) + "  /  " + _
                "トップスピード : " + Format(10 * A_main.DRM_H / A_main.最高速度1, "#") + "DOT"
                LHYO3.Visible = False
            End If
            LHYO3.Text = ""
            ' From here the timer can fire; DispTmr_Tick turns it off again and starts MainRoll.
            DispTmr.Enabled = True
            RollChkCnt = 0
            RollCKL = False
            RollCKH = False
            ' Mode 3 runs DrmMovAct2 and takes no measurement, so LHYO1 only names the mode.
            If A_main.DrmTstMode = 3 Then
                LHYO1.Text = "テストモード"
                LHYO2.Text = "回転間隔 : " + CStr(A_main.回転間隔1) + "  /  " + _
                "トップスピード : " + Format(10 * A_main.DRM_H / A_main.最高速度1, "#") + "DOT"
                LHYO3.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub
    ''' <summary>
    ''' Clears the spin flags and the per-tick steps before each spin. The steps must start at zero
    ''' because DrmMovAct2 accelerates from them.
    ''' </summary>
    Private Sub Data_Init()
        Dim DNum As Integer
        DRMACT = False            'ドラム始動フラグ
        DRMSTR = 0         'ドラムの開始位置
        REACH_STP = False              'リーチ時の停止用 ドラム１を除く２つが揃ったときに停止命令と同等に扱う（TRUEの時停止命令と同じ）
        回転時間 = 0
        NTopAdd1 = 0 'なめらかにするための変数用( NTop1 の増加値)
        NTopAdd2 = 0 'なめらかにするための変数用( NTop2 の増加値)
        NTopAdd3 = 0 'なめらかにするための変数用( NTop3 の増加値)
        A_main.MltAtaSuu = 0 '最大当選初期化
        ' Also clears A_main.MltAtaSuu and entries 0 to 100 of A_main.AtaMlt, so that array must
        ' hold at least 101 entries.
        For DNum = 0 To 100
            A_main.AtaMlt(DNum) = 0
        Next DNum
    End Sub
    ''' <summary>
    ''' Sizes the form to the whole screen and places PicBack (three cells wide, one and a half
    ''' cells high), the title LB1, the button label BOT1, the key hint LB2 and the background. Font
    ''' size follows the screen's height-to-width ratio.
    ''' </summary>
    Private Sub GAMEN_SET_MAIN()
        Dim TX1 As Integer
        Dim gHgt As Double
        Dim BtnX As Integer
        Dim BYM As Single
        Dim PYM As Single
        Dim LYM As Integer
        Dim LTop As Single
        Dim wkI As Integer
        A_main.GamenHWChek()              '画面サイズ確認
        Me.Height = A_main.GAM_H        'この画面を全画面に
        Me.Width = A_main.GAM_W         '   〃
        Me.Top = 0                      '   〃
        Me.Left = 0                     '   〃
        gHgt = A_main.GAM_H / A_main.GAM_W
        PicBack.Width = 3 * A_main.DRM_W + 1
        PicBack.Height = A_main.DRM_H + A_main.DRM_H / 2
        BYM = (A_main.GAM_H - PicBack.Height) / 2
        If A_main.DrmPlaceA = False Then
            PicBack.Top = A_main.DrmPlaceX
            PicBack.Left = A_main.DrmPlaceY
        Else
            PicBack.Top = BYM
            PicBack.Left = (A_main.GAM_W - 3 * A_main.DRM_W) / 2
        End If
        ' Example: a 1280 × 1024 screen gives gHgt 0.8, so PYM = 7 × 128 / 10 = 89.6 below, and
        ' TX1 = Int(30 × 1280 / 32 / 3) = 400 here.
        If gHgt < 0.7 Then
            PYM = 7 * (A_main.GAM_H / 10) / 10
            TX1 = Int(gHgt / 0.75 * (30 * A_main.GAM_W / 32) / 3)
        Else
            TX1 = Int(30 * A_main.GAM_W / 32 / 3)
        End If
        If 0.7 <= gHgt And gHgt < 0.775 Then
            PYM = 7 * (A_main.GAM_H / 9) / 10
        End If
        If 0.775 <= gHgt Then
            PYM = 7 * (A_main.GAM_H / 8) / 10
        End If
        ' With the numbers above, BtnX = (1024 − 600) / 2 = 212. LB1 is then centred vertically
        ' within that top band.
        BtnX = (A_main.GAM_H - (TX1 + TX1 / 2)) / 2
        LB1.Font = New Font(A_main.SBFONT, PYM, LB1.Font.Style)
        If A_main.見出BOLD = True Then LB1.Font = New Font(A_main.SBFONT, LB1.Font.Size, LB1.Font.Style Or FontStyle.Bold)
        If A_main.見出ITALIC = True Then LB1.Font = New Font(A_main.SBFONT, LB1.Font.Size, LB1.Font.Style Or FontStyle.Italic)
        LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.見出文字色)
        LB1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.見出背景色)
        ' AutoSize is on just long enough to read the height the text needs at this font. It is
        ' then turned off so the width set below holds.
        LB1.AutoSize = True
        LB1.Text = A_main.見出文字
        LYM = LB1.Height
        LB1.AutoSize = False
        LTop = (BtnX - LYM) / 2
        LB1.Top = LTop
        LB1.Left = A_main.GAM_W / 24
        LB1.Width = 22 * A_main.GAM_W / 24
        LB1.Height = LYM

        'BOTハイト--------
        Dim BHyt As Single = A_main.GAM_H - LB1.Top - LB1.Height
        ' BOT1 mirrors LB1: its height equals LB1's and its top is GAM_H − LB1.Top − LB1.Height,
        ' so its bottom is as far from the screen bottom as LB1's top is from the screen top.
        BOT1.Top = BHyt
        BOT1.Left = LB1.Left
        BOT1.Width = LB1.Width
        BOT1.Height = LB1.Height
        BOT1.Font = New Font(A_main.SBFONT, PYM, BOT1.Font.Style)
        If A_main.SBBOLD Then BOT1.Font = New Font(A_main.SBFONT, PYM, BOT1.Font.Style Or FontStyle.Bold)
        If A_main.SBITALIC Then BOT1.Font = New Font(A_main.SBFONT, PYM, BOT1.Font.Style Or FontStyle.Italic)
        BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.スタート文字色)
        BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.スタート背景色)
        If A_main.ストップ使用 = True Then BOT1.Visible = True Else BOT1.Visible = False
        ' This second placement for the manual position replaces the one above. The frame
        ' coordinates below are taken after it, so the frame follows the final position.
        If A_main.DrmPlaceA = False Then
            PicBack.Left = A_main.DrmPlaceX
            PicBack.Top = A_main.DrmPlaceY
        End If

        ' WakuW is forced even so the frame sits half a pen width outside PicBack. With WakuW 7:
        ' wkI is 3, WakuW becomes 6, and the rectangle starts 3 pixels outside PicBack and is 6
        ' pixels larger. A 6-pixel pen centred on that line covers the 6 pixels just outside the
        ' drum area on each side.
        wkI = Int(A_main.WakuW / 2)
        A_main.WakuW = 2 * wkI
        wkx1 = PicBack.Left - wkI
        wky1 = PicBack.Top - wkI
        wkx2 = PicBack.Width + A_main.WakuW
        wky2 = PicBack.Height + A_main.WakuW

        Me.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.抽選背景色)              '抽選項目背景色
        ' Besides the start label, this draws the frame in the spinning colour.
        BOTHYO("スタート")

        ' The key hint uses a fifth of the button font size and sits in the bottom-right corner,
        ' inset by a fifth of its own height.
        If A_main.KEY説明 = True And A_main.BackBtHyo = False Then
            Dim FontWd As Single = BOT1.Font.Size / 5
            LB2.Font = New Font(LB2.Font.Name, FontWd, LB2.Font.Style)
            LB2.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.見出文字色)
            If A_main.マウス使用 = True Then
                LB2.Text = "マウスの左ボタンでスタート！"
            Else
                LB2.Text = "Space-状況  Enter-スタート"
            End If
            LB2.Top = A_main.GAM_H - LB2.Height - LB2.Height / 5
            LB2.Left = A_main.GAM_W - LB2.Width - LB2.Height / 5
        Else
            LB2.Visible = False
        End If
        If A_main.BackGamUse = True Then
            Me.BackgroundImageLayout = ImageLayout.Stretch
            Me.BackgroundImage = New System.Drawing.Bitmap(System.Drawing.Image.FromFile(A_main.BackGamFNM.Replace("\", "/")))
        End If
        ' BackMiSyu sets LB1's border and background: 0 uses the heading colour, 1 a transparent
        ' box with a border, and any other value no border.
        Select Case A_main.BackMiSyu
            Case 0      '背景色使用時
                LB1.BorderStyle = BorderStyle.Fixed3D
                LB1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.見出背景色)
            Case 1      '背景画像使用時
                LB1.BorderStyle = BorderStyle.Fixed3D
                LB1.BackColor = Color.Transparent
            Case Else      '背景地使用時  見出し非表示
                LB1.BorderStyle = BorderStyle.None
                LB1.BackColor = Color.Transparent
        End Select
        If A_main.BackMiHyo = True Then LB1.Visible = True Else LB1.Visible = False
        Select Case A_main.BackBtSyu
            Case 0      '背景色使用時
                BOT1.BorderStyle = BorderStyle.Fixed3D
                BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.スタート背景色)
            Case 1      '背景画像使用時
                BOT1.BorderStyle = BorderStyle.Fixed3D
                BOT1.BackColor = Color.Transparent
            Case Else      '背景地使用時  見出し非表示
                BOT1.BorderStyle = BorderStyle.None
                BOT1.BackColor = Color.Transparent
        End Select
        ' This final test decides BOT1's visibility, replacing the one made earlier in this
        ' method.
        If A_main.ストップ使用 = True And A_main.BackBtHyo = True Then BOT1.Visible = True Else BOT1.Visible = False
    End Sub

    ''' <summary>
    ''' Sets the strips' size and image, the step sizes, and the Vdat and Hdat tables that the spin
    ''' loops and DrmSabun rely on.
    ''' </summary>
    Private Sub GamenSet_BOX()    'ドラム画面設定
        Dim baseImage As System.Drawing.Image
        Dim wk As Short               'work
        '-------------------------画面０上設定---------------------
        For wk = 0 To 2
            ' NTop stays between -HeGK and 0. A strip Drm_suu + 2 cells high therefore reaches at
            ' least two cells below PicBack's top, more than the 1.5 cells PicBack shows.
            DRMG(wk).Height = A_main.DRM_H * (A_main.Drm_suu + 2)
            DRMG(wk).Width = A_main.DRM_W
            DRMG(wk).BackgroundImageLayout = ImageLayout.Stretch
        Next wk
        ' One Bitmap object is loaded and assigned to all three strips.
        baseImage = New System.Drawing.Bitmap(System.Drawing.Image.FromFile((My.Application.Info.DirectoryPath & "\drmwork.bmp").Replace("\", "/")))
        DRMG(0).Image = baseImage
        DRMG(1).Image = baseImage
        DRMG(2).Image = baseImage
        DRMG(0).Top = 0
        DRMG(1).Top = 0
        DRMG(2).Top = 0
        DRMG(0).Left = 0
        DRMG(1).Left = A_main.DRM_W
        DRMG(2).Left = 2 * A_main.DRM_W
        DRMG(0).Width = A_main.DRM_W
        DRMG(1).Width = A_main.DRM_W
        DRMG(2).Width = A_main.DRM_W
        '----------------------------------------------------------------
        HeGK = A_main.DRM_H * A_main.Drm_suu    '変化量
        HeSig = A_main.DRM_H                    '1単位（1コマ）の数
        ' Steps come from the stored speeds, from the level-5 table in mode 1, or from S_spa's
        ' NUN4 to NUN6 fields in the test modes. DrmMovAct sets them again before each spin in
        ' modes 0 to 2.
        TopSpeed1 = Int(10 * HeSig / A_main.最高速度1)        ''加速度
        TopSpeed2 = Int(10 * HeSig / A_main.最高速度2)        ''加速度
        TopSpeed3 = Int(10 * HeSig / A_main.最高速度3)        ''加速度
        If A_main.DrmTstMode = 1 Then
            TopSpeed1 = Int(10 * HeSig / TopSp(5))        '標準
            TopSpeed2 = Int(10 * HeSig / (1.2 * TopSp(5)))        '標準
            TopSpeed3 = Int(10 * HeSig / (1.1 * TopSp(5)))        '標準
        End If
        If A_main.DrmTstMode >= 2 Then
            TopSpeed1 = Int(10 * HeSig / S_spa.NUN4.Value)       '標準
            TopSpeed2 = Int(10 * HeSig / S_spa.NUN5.Value)       '標準
            TopSpeed3 = Int(10 * HeSig / S_spa.NUN6.Value)       '標準
        End If
        TopINC = A_main.加速度                    ''速度増加値
        TopDEC = A_main.減速度                    ''速度減少値
        ' A zero step change would leave DrmMovAct2's acceleration stuck at level 1, so zero
        ' becomes 1.
        If TopINC = 0 Then TopINC = 1 '値の補正
        If TopDEC = 0 Then TopDEC = 1 '
        '------------------------
        For wk = 1 To A_main.Drm_suu - 1 Step 1    'ドラムの停止位置
            Vdat(wk + 1) = (-A_main.DRM_H * wk + A_main.DRM_H / 4)
        Next wk '             1---それぞれの目の停止座標設定
        Vdat(1) = (-A_main.DRM_H * A_main.Drm_suu + A_main.DRM_H / 4)     'ドラムの停止位置
        ' Cell boundaries without the quarter-cell offset; DrmSabun adds that offset back.
        For wk = 1 To A_main.Drm_suu Step 1              'ドラムの隙間
            Hdat(wk) = (-A_main.DRM_H * (wk - 1))
        Next wk
    End Sub
    ''' <summary>
    ''' Runs one spin: counts it, clears the flags, sets the target cells, records the start time,
    ''' runs the mode's loop and then DRM_Stop. It closes the form when FcEnd was set during the
    ''' spin.
    ''' </summary>
    Private Sub DRM_Start()
        Randomize()
        A_main.RollSyu = 0
        DrmForw = 0
        ' DRMACT stays True until DRM_Stop, so a call while a spin is running returns at once.
        If DRMACT = False Then
            RollChkCnt += 1
            LHYO3.Text = "測定回数 : " + CStr(RollChkCnt)
            Data_Init()
            Data_cr()
            開始 = A_uty.timeGetTime 'タイマーセット
            DRMACT = True    'ドラム動作開始
            If A_main.DrmTstMode <= 2 Then
                DrmMovAct()
            End If
            If A_main.DrmTstMode = 3 Then
                DrmMovAct2()
            End If
            DRM_Stop()
            If FcEnd = True Then
                Me.Close()
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Places the three strips side by side at their start positions. The random draws are replaced
    ''' by 1 before use, so each strip starts at Vdat(1). On an error, it shows a message and ends
    ''' the program with End.
    ''' </summary>
    Private Sub ImgSetInit()
        On Error GoTo ErrMsg
        Randomize()
        Dim BaseW1 As Integer
        Dim BaseW2 As Integer
        Dim BaseW3 As Integer
        BaseW1 = Int(A_main.Drm_suu * Rnd()) + 1
        BaseW2 = Int(A_main.Drm_suu * Rnd()) + 1
        BaseW3 = Int(A_main.Drm_suu * Rnd()) + 1
        BaseW1 = 1
        BaseW2 = 1
        BaseW3 = 1
        NTop1 = Vdat(BaseW1)
        NTop2 = Vdat(BaseW2)
        NTop3 = Vdat(BaseW3)
        DRMG(0).Left = 0
        DRMG(1).Left = A_main.DRM_W
        DRMG(2).Left = 2 * A_main.DRM_W
        DRMG(0).Top = NTop1
        DRMG(1).Top = NTop2
        DRMG(2).Top = NTop3
        Exit Sub
ErrMsg:
        Dim RET As Long
        RET = MsgBox("ドラムデータ異常です。" + Chr(13) + Chr(10) + _
        "ドラムデータを再登録してください。", MsgBoxStyle.Exclamation)
        End
    End Sub
    ''' <summary>
    ''' Runs one timed spin for modes 0 to 2, with all three strips in lockstep, then rates it. Each
    ''' tick waits, measures drum 1's distance to its stop, advances DrmActLevel, moves the strips
    ''' and lets the form handle messages. Afterwards it computes seconds per cell. Except in mode
    ''' 2, it then moves RollLV one step toward the band from 0.06 to 0.13 seconds, or accepts the
    ''' level.
    ''' </summary>
    Private Sub DrmMovAct()
        Dim Sd1S As Long
        Dim Sd2S As Long
        Dim Sd3S As Long
        Dim Stp As Long
        Dim Ret As Long
        A_uty.SndGO(0)
        Waku_GO(0)
        ' Modes 0 and 1 take the step from the level under test. Drums 2 and 3 get slower values
        ' here, but this loop moves all three by TopSpeed1.
        If A_main.DrmTstMode <= 1 Then
            TopSpeed1 = Int(10 * HeSig / TopSp(RollLV))        '標準
            TopSpeed2 = Int(10 * HeSig / (1.2 * TopSp(RollLV)))        '標準
            TopSpeed3 = Int(10 * HeSig / (1.1 * TopSp(RollLV)))        '標準
        Else
            TopSpeed1 = Int(10 * HeSig / A_main.最高速度1)       '標準
            TopSpeed2 = Int(10 * HeSig / A_main.最高速度2)       '標準
            TopSpeed3 = Int(10 * HeSig / A_main.最高速度3)       '標準
        End If
        DrmActLevel = 1 'ドラムの動作レベルを初期化
        開始 = A_uty.timeGetTime 'タイマーセット
        ' FcEnd is checked at the top of each tick, so Escape handled during DoEvents ends the
        ' spin on the next tick.
        Do While True
            If FcEnd = True Then Exit Sub
            If A_main.DrmTstMode <= 1 Then
                Stp = A_uty.TMwaitMM(RollWait(RollLV))
            Else
                Stp = A_uty.TMwaitMM(A_main.回転間隔1)
            End If
            ' Sd1S is drum 1's remaining distance to its stop. Only it drives the levels, since
            ' the other drums move by the same step.
            Sd1S = DrmSabun(NTop1, SD1, 0)
            Sd2S = DrmSabun(NTop2, SD2, 0)
            Sd3S = DrmSabun(NTop3, SD3, 0)
            Select Case DrmActLevel
                ' There is no ramp in this loop: all three strips jump straight to full speed and
                ' level 4.
                Case 1          '通常ドラム回転へ移動
                    NTopAdd1 = TopSpeed1      '３つのドラムを同じスピード
                    NTopAdd2 = TopSpeed1
                    NTopAdd3 = TopSpeed1
                    DrmActLevel = 4
                    If DRMSTP = False Then If BotNow <> A_main.ストップ文字 Then BOTHYO("ストップ")
                Case 4      '均等速中
                    If DRMSTP Then          ' 停止命令が出た
                        DrmActLevel = 5
                        If BotNow = A_main.ストップ文字 Then BOTHYO("減速")
                    End If
                Case 5          '停止位置へ向けて減速中
                    ' Waits until drum 1 is within one full step of its stop place before the
                    ' slow-down search begins.
                    If Math.Abs(NTop1 - Vdat(SD1)) <= TopSpeed1 And Math.Abs(NTop1) > Vdat(SD1) Then DrmActLevel = 6
                Case 6
                    ' Slowing starts only when drum 1 is between one and two cells from its stop.
                    ' Coming from level 5, the drum has just reached or passed its stop, so this
                    ' happens nearly a turn later: with 8 cells of 120 pixels, Sd1S restarts near
                    ' 960 and must fall below 240.
                    If HeSig < Sd1S And Sd1S < 2 * HeSig Then    '速度は１／２に減速する
                        NTopAdd1 = TopSpeed1 / 2
                        NTopAdd2 = TopSpeed1 / 2
                        NTopAdd3 = TopSpeed1 / 2
                        DrmActLevel = 7
                    End If
                Case 7
                    ' Each later level halves the step again as the distance falls below one cell,
                    ' a half, a quarter and an eighth. Under 20 pixels it switches to fixed steps
                    ' of 3, 2 and 1, so the last moves are whole pixels and level 14 can hit Vdat
                    ' exactly.
                    If Sd1S < HeSig Then '１コマの間になったら、更にスピードを１／４へ減速する
                        NTopAdd1 = TopSpeed1 / 4
                        NTopAdd2 = TopSpeed1 / 4
                        NTopAdd3 = TopSpeed1 / 4
                        DrmActLevel = 8
                        If Sd1S < 20 Then
                            NTopAdd1 = 3
                            NTopAdd2 = 3
                            NTopAdd3 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 8
                    If Sd1S < HeSig / 2 Then
                        NTopAdd1 = TopSpeed1 / 8
                        NTopAdd2 = TopSpeed1 / 8
                        NTopAdd3 = TopSpeed1 / 8
                        DrmActLevel = 9
                        If Sd1S < 20 Then
                            NTopAdd1 = 3
                            NTopAdd2 = 3
                            NTopAdd3 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 9
                    If Sd1S < HeSig / 4 Then
                        NTopAdd1 = TopSpeed1 / 16
                        NTopAdd2 = TopSpeed1 / 16
                        NTopAdd3 = TopSpeed1 / 16
                        DrmActLevel = 10
                        If Sd1S < 20 Then
                            NTopAdd1 = 3
                            NTopAdd2 = 3
                            NTopAdd3 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 10
                    If Sd1S < HeSig / 8 Then
                        NTopAdd1 = TopSpeed1 / 32
                        NTopAdd2 = TopSpeed1 / 32
                        NTopAdd3 = TopSpeed1 / 32
                        DrmActLevel = 11
                        If Sd1S < 20 Then
                            NTopAdd1 = 3
                            NTopAdd2 = 3
                            NTopAdd3 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 11             '停止位置の微調中
                    If Sd1S < 20 Then
                        NTopAdd1 = 3
                        NTopAdd2 = 3
                        NTopAdd3 = 3
                        DrmActLevel = 12
                    End If
                Case 12       '停止位置からのスウィング幅が微動範囲に来た
                    If Sd1S < 10 Then
                        NTopAdd1 = 2
                        NTopAdd2 = 2
                        NTopAdd3 = 2
                        DrmActLevel = 13
                    End If
                Case 13        '停止完了位置へ向けて(微速度)
                    If Sd1S < 5 Then
                        NTopAdd1 = 1
                        NTopAdd2 = 1
                        NTopAdd3 = 1
                        DrmActLevel = 14
                    End If
                Case 14
                    ' Level 13 switched to a step of 1 under 5 pixels away, so this equality is
                    ' met within a few ticks. All three strips stop on the same tick.
                    If NTop1 = Vdat(SD1) Then
                        NTopAdd1 = 0
                        NTopAdd2 = 0
                        NTopAdd3 = 0
                        DrmActLevel = 28 'ドラム完全停止
                        A_uty.SndGO(1)
                    End If
                Case 28
                    Exit Do
            End Select
            ' Adding HeGK moves the strip up by exactly one turn of cells. Only drum 1's wraps are
            ' counted, and the RollMax-th wrap gives the stop order.
            NTop1 = NTop1 - NTopAdd1
            If NTop1 < -HeGK Then
                NTop1 = NTop1 + HeGK
                RollCnt += 1
                If RollCnt = RollMax Then
                    DRMSTP = True
                End If
            End If
            NTop2 = NTop2 - NTopAdd2
            If NTop2 < -HeGK Then NTop2 = NTop2 + HeGK
            NTop3 = NTop3 - NTopAdd3
            If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
            '-----
            DRMG(0).Top = NTop1
            DRMG(1).Top = NTop2
            DRMG(2).Top = NTop3
            ' Lets Escape, the frame timer and painting run between ticks.
            Application.DoEvents()
        Loop
        停止 = A_uty.timeGetTime
        経過 = (CDbl(停止) - CDbl(開始)) / 1000 '単位は秒 
        ' Seconds per cell: the elapsed time divided by the cells drum 1 passed, counting full
        ' turns only. Example with 8 cells and RollCnt 3: 3.0 seconds give 3.0 / 24 = 0.125,
        ' inside the band; 3.6 seconds give 0.15, too slow.
        Rolltm = 経過 / (A_main.Drm_suu * RollCnt)
        RollOk = True
        LHYO1.Text = "動作時間 : " + Format(Rolltm, "0.000") + " SEC  /  標準設定 0.1 SEC  (1ドラム毎の通過時間)"
        ' Mode 2 only reports the time; the level is not changed.
        If A_main.DrmTstMode = 2 Then
            RollOk = True
        Else
            If Rolltm - 0.1 > 0.030 Then
                ' Too slow by more than 0.03 seconds, so the level drops by one to spin faster.
                ' RollOk stays False so MainRoll spins again at the new level, and RollCnt
                ' restarts for that measurement.
                If RollLV > 1 Then
                    RollLV -= 1
                    RollOk = False
                    LHYO2.Text = "回転間隔 : " + CStr(RollWait(RollLV)) + "  /  " + _
                    "トップスピード : " + Format(TopSPHyo(RollLV), "#") + "DOT"
                    RollCnt = 0
                    RollCKL = True
                    ' Both directions have now been tried, so the search settles on the level just
                    ' chosen.
                    If RollCKL = True And RollCKH = True Then
                        RollOk = True
                        Ret = MsgBox("ドラム回転スピードを設定しました。", MsgBoxStyle.Information, "自動設定OK")
                        Exit Sub
                    End If
                Else
                    Ret = MsgBox("自動設定できませんでした！" + Chr(13) + Chr(10) + "設定2-ドラムスピードでマニュアルで設定してください。", MsgBoxStyle.Information, "自動設定の範囲外")
                    ' As after Escape: DRM_Stop saves nothing, and DRM_Start closes the form.
                    FcEnd = True
                    Exit Sub
                End If
            End If
            ' More than 0.04 seconds too fast, so the level rises by one. At level 10 it gives up;
            ' since Rolltm is then below 0.06, the band test below does not fire either.
            If Rolltm - 0.1 < -0.04 Then
                If RollLV < 10 Then
                    RollLV += 1
                    RollOk = False
                    LHYO2.Text = "回転間隔 : " + CStr(RollWait(RollLV)) + "  /  " + _
                    "トップスピード : " + Format(TopSPHyo(RollLV), "#") + "DOT"
                    RollCnt = 0
                    RollCKH = True
                    If RollCKL = True And RollCKH = True Then
                        RollOk = True
                        Ret = MsgBox("ドラム回転スピードを設定しました。", MsgBoxStyle.Information, "自動設定OK")
                        Exit Sub
                    End If
                Else
                    Ret = MsgBox("自動設定できませんでした。" + Chr(13) + Chr(10) + _
                    "設定２－ドラムサイズ・位置/設定２－ドラムスピードで" + Chr(13) + Chr(10) + _
                    "マニュアルで設定してください。", MsgBoxStyle.Information, "自動設定の範囲外")
                    FcEnd = True
                End If
            End If
            ' Inside the band, the current level is accepted.
            If Rolltm - 0.1 <= 0.030 And Rolltm - 0.1 >= -0.04 Then
                RollOk = True
                Ret = MsgBox("ドラム回転スピードを設定しました。", MsgBoxStyle.Information, "自動設定OK")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs one spin for mode 3 with the stored settings. The drums start one after another and
    ''' accelerate by TopINC to their own top speeds. They run until drum 1 has wrapped more than 2
    ''' × RollMax times, then stop one at a time in order 1, 2, 3. No timing is taken; reaching
    ''' level 33 sets RollOk, so DRM_Stop closes the form.
    ''' </summary>
    Private Sub DrmMovAct2()
        Dim Sd1S As Long
        Dim Sd2S As Long
        Dim Sd3S As Long
        Dim Stp As Long
        A_uty.SndGO(0)
        Waku_GO(0)
        DrmActLevel = 1 'ドラムの動作レベルを初期化
        NextDrmMovCnt = 0
        Do While True
            If FcEnd = True Then Exit Sub
            Stp = A_uty.TMwaitMM(A_main.回転間隔1)
            Sd1S = DrmSabun(NTop1, SD1, 0)
            Sd2S = DrmSabun(NTop2, SD2, 0)
            Sd3S = DrmSabun(NTop3, SD3, 0)
            NextDrmMovCnt += 1
            Select Case DrmActLevel
                ' Only drum 1 accelerates until 動作間隔 ticks have passed; drum 2 joins at level 2
                ' and drum 3 at level 3.
                Case 1      '加速A 
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 += TopINC
                    If NextDrmMovCnt >= A_main.動作間隔 Then
                        DrmActLevel = 2
                    End If
                Case 2      '加速B
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 += TopINC
                    If NTopAdd2 < TopSpeed2 Then NTopAdd2 += TopINC
                    If NextDrmMovCnt >= (2 * A_main.動作間隔) Then
                        DrmActLevel = 3
                    End If
                ' The counter is reset on each tick here. Because a step grows only while it is
                ' below its top speed, it can end up to TopINC above it.
                Case 3      '加速C
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 += TopINC
                    If NTopAdd2 < TopSpeed2 Then NTopAdd2 += TopINC
                    If NTopAdd3 < TopSpeed3 Then NTopAdd3 += TopINC
                    If NTopAdd3 >= TopSpeed3 Then
                        DrmActLevel = 4       '通常回転へ
                        If DRMSTP = False Then If BotNow <> A_main.ストップ文字 Then BOTHYO("ストップ")
                    End If
                    NextDrmMovCnt = 0

                Case 4      '加速完了　均等速中
                    If DRMSTP Then          ' 停止命令が出た
                        DrmActLevel = 5     ' 通常停止へ
                        If BotNow = A_main.ストップ文字 Then BOTHYO("減速")   ' 停止指令の後に即座に「減速」表記に
                    End If

                Case 5          '停止位置へ向けて減速中
                    If Math.Abs(NTop1 - Vdat(SD1)) <= TopSpeed1 And Math.Abs(NTop1) > Vdat(SD1) Then DrmActLevel = 6     'ドラム１の停止行程へ
                Case 6      'ドラム１を停止へ
                    ' Drum 1 stops with the same halving pattern as DrmMovAct, but it switches to
                    ' fixed steps below 80 pixels, with 30 and 10 as the next thresholds. Drums 2
                    ' and 3 keep full speed meanwhile.
                    If HeSig < Sd1S And Sd1S < 2 * HeSig Then
                        NTopAdd1 = TopSpeed1 / 2
                        DrmActLevel = 7      '速度は１／２に減速する
                    End If

                Case 7                                                 '停止位置へ向けて減速中
                    If Sd1S < HeSig Then                            '１コマの間になったら、更にスピードを１／４へ減速する
                        NTopAdd1 = TopSpeed1 / 4
                        DrmActLevel = 8
                        If Sd1S < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12        'ドラム１：停止位置からのスウィング幅が微動範囲に来た
                        End If
                    End If

                Case 8
                    If Sd1S < HeSig / 2 Then
                        NTopAdd1 = TopSpeed1 / 8
                        DrmActLevel = 9
                        If Sd1S < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 9
                    If Sd1S < HeSig / 4 Then
                        NTopAdd1 = TopSpeed1 / 16
                        DrmActLevel = 10
                        If Sd1S < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 10
                    If Sd1S < HeSig / 8 Then
                        NTopAdd1 = TopSpeed1 / 32
                        DrmActLevel = 11        'ドラム1：停止位置の微調中
                        If Sd1S < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 11             'ドラム1：停止位置の微調中
                    If Sd1S < 80 Then
                        NTopAdd1 = 3
                        DrmActLevel = 12
                    End If
                Case 12       'ドラム１：停止位置からのスウィング幅が微動範囲に来た
                    If Sd1S < 30 Then
                        NTopAdd1 = 2
                        DrmActLevel = 13
                    End If

                Case 13
                    If Sd1S < 10 Then
                        NTopAdd1 = 1
                        DrmActLevel = 14        'ドラム１：停止完了位置へ向けて(微速度)
                    End If

                Case 14        'ドラム１：停止完了位置へ向けて(微速度)
                    If NTop1 = Vdat(SD1) Then
                        ' Drum 1 has landed. Drum 2's stop starts on the next tick, when Sd2S
                        ' first falls in the one-to-two-cell window.
                        DrmActLevel = 15      'ドラム２の停止へ
                        NTopAdd1 = 0
                        A_uty.SndGO(1)
                    End If

                '-----ドラム１完了

                Case 15      'ドラム２の停止開始
                    If BotNow = A_main.ストップ文字 Then BOTHYO("減速")
                    If HeSig < Sd2S And Sd2S < 2 * HeSig Then
                        NTopAdd2 = TopSpeed2 / 2
                        DrmActLevel = 16      '速度は１／２に減速する
                    End If
                Case 16
                    If Sd2S < HeSig Then                            '１コマの間になったら、更にスピードを１／４へ減速する
                        NTopAdd2 = TopSpeed2 / 4
                        DrmActLevel = 17
                        If Sd2S < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 21        '停止位置の微調中
                        End If
                    End If
                Case 17       '停止位置へ向けて減速中
                    If Sd2S < HeSig / 2 Then
                        NTopAdd2 = TopSpeed2 / 8
                        DrmActLevel = 18
                        If Sd2S < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 21
                        End If
                    End If
                Case 18           '停止位置へ向けて減速中
                    If Sd2S < HeSig / 4 Then
                        NTopAdd2 = TopSpeed2 / 16
                        DrmActLevel = 19
                        If Sd2S < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 21
                        End If
                    End If
                Case 19          '停止位置へ向けて減速中
                    If Sd2S < HeSig / 8 Then
                        NTopAdd2 = TopSpeed2 / 32
                        DrmActLevel = 20      '停止位置の微調中
                        If Sd2S < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 21
                        End If
                    End If
                Case 20       '停止位置の微調中
                    If Sd2S < 80 Then
                        NTopAdd2 = 3
                        DrmActLevel = 21
                    End If
                Case 21       '停止位置の微調中
                    If Sd2S < 30 Then
                        NTopAdd2 = 2
                        DrmActLevel = 22
                    End If
                Case 22       '停止位置の微調中
                    If Sd2S < 10 Then
                        NTopAdd2 = 1
                        DrmActLevel = 23
                    End If
                Case 23        'ドラム２：停止完了位置へ向けて(微速度)
                    If NTop2 = Vdat(SD2) Then
                        NTopAdd2 = 0
                        DrmActLevel = 24
                    End If

                '-----ドラム２完了

                Case 24       'ドラム３の停止開始
                    ' Drum 3 follows the same pattern once drum 2 has landed.
                    If HeSig < Sd3S And Sd3S < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 2
                        DrmActLevel = 25    '停止位置へ向けて減速中
                    End If
                Case 25       '停止位置へ向けて減速中
                    If Sd3S < HeSig Then                            '１コマの間になったら、更にスピードを１／４へ減速する
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 26
                        If Sd3S < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 30
                        End If
                    End If
                Case 26
                    If Sd3S < HeSig / 2 Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 27
                        If Sd3S < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 30
                        End If
                    End If
                Case 27
                    If Sd3S < HeSig / 4 Then
                        NTopAdd3 = TopSpeed3 / 16
                        If Sd3S < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 30
                        End If
                    End If
                Case 28
                    If Sd3S < HeSig / 8 Then
                        NTopAdd3 = TopSpeed3 / 32
                        DrmActLevel = 29
                        If Sd3S < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 30
                        End If
                    End If
                Case 29       '停止位置の微調中
                    If Sd3S < 80 Then
                        NTopAdd3 = 3
                        DrmActLevel = 30
                    End If
                Case 30
                    If Sd3S < 30 Then
                        NTopAdd3 = 2
                        DrmActLevel = 31
                    End If
                Case 31
                    If Sd3S < 10 Then
                        NTopAdd3 = 1
                        DrmActLevel = 32
                    End If
                Case 32        'ドラム３：停止完了位置へ向けて(微速度)
                    ' Leaving here skips the move below, so drum 3 rests exactly on Vdat(SD3).
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 33     'ドラム停止
                        NTopAdd3 = 0
                        Exit Do
                    End If
            End Select

            NTop1 = NTop1 - NTopAdd1
            If NTop1 < -HeGK Then
                NTop1 = NTop1 + HeGK
                RollCnt += 1
                ' The stop order needs 2 × RollMax + 1 wraps of drum 1, more than DrmMovAct waits
                ' for.
                If RollCnt > 2 * RollMax Then DRMSTP = True
            End If
            NTop2 = NTop2 - NTopAdd2
            If NTop2 < -HeGK Then NTop2 = NTop2 + HeGK
            NTop3 = NTop3 - NTopAdd3
            If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
            '-----
            DRMG(0).Top = NTop1
            DRMG(1).Top = NTop2
            DRMG(2).Top = NTop3
            Application.DoEvents()
        Loop
        If DrmActLevel = 33 Then
            RollOk = True
        Else
        End If
    End Sub
    '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^

    Private Function DrmSabun(ByVal N1 As Long, ByVal P1 As Integer, ByVal FL1 As Integer) As Long
        ' Returns the distance in pixels that a strip with Top N1 still has to move (Top
        ' decreasing) to reach cell P1's stop, normally from 0 to HeGK. It removes the
        ' quarter-cell offset used in Vdat, wraps, then compares with Hdat(P1). Example with
        ' 120-pixel cells, 8 cells and P1 = 1: N1 = −880 gives Nw = −910 and −910 + 960 = 50; N1 =
        ' Vdat(1) = −930 gives 0. Every call here passes FL1 = 0; another value measures the other
        ' way.
        Dim Nsa As Long
        Dim Nw As Long
        Nw = N1 - (HeSig / 4)
        If Nw < -HeGK Then Nw = Nw + HeGK
        If FL1 = 0 Then
            Nsa = -(Hdat(P1)) + Nw         ''sa n
            If Nsa < 0 Then Nsa = Nsa + HeGK
        Else
            Nsa = -(Nw - Hdat(P1))         ''sa n
            If Nsa < 0 Then Nsa = Nsa + HeGK
        End If
        Return Nsa
    End Function
    Private Sub Data_cr()
        Dim DRMP As Boolean

        ' All three drums aim at cell 1, so DRM_Stop's matching test holds after each spin.
        SD1 = 1        '停止位置１データセット
        SD2 = 1        '停止位置２データセット
        SD3 = 1        '停止位置３データセット
        DRMP = True
        StopPT = 1

    End Sub
    ''' <summary>
    ''' Ends a spin. It shows the stopped state and, when the three cells match, holds and repaints
    ''' the frame. It clears the stop flags, saves the level in modes 0 and 1 when RollOk is set,
    ''' copies the level to S_spa's fields in mode 1, and closes the form once RollOk is set.
    ''' </summary>
    Private Sub DRM_Stop()
        Dim Ret As Long
        If FcEnd = True Then    '連続ストップ対応
            Exit Sub
        End If
        BOTHYO("停止")
        ' SD1 to SD3 are all 1 after Data_cr, so this branch runs after each spin: it waits 300 ×
        ' アタリ静止時間 through TMwaitMM, stops the flashing and draws the stop-colour frame.
        If SD1 = SD2 And SD2 = SD3 Then
            A_main.WIN_NO = SD1
            Ret = A_uty.TMwaitMM((300 * A_main.アタリ静止時間))    '枠色変更
            Waku_STP()            '枠色変更
        End If
        ' Clearing DRMACT lets the next DRM_Start run, and clearing DRMSTP lets the next spin
        ' reach full speed before stopping.
        DRMACT = False            'ドラム始動フラグ
        DRMSTP = False            'ドラム停止命令フラグ
        REACH_STP = False              'リーチ時の停止用 ドラム１を除く２つが揃ったときに停止命令と同等に扱う（TRUEの時停止命令と同じ）
        DRMSTP2 = False 'それぞれの停止命令
        DRMSTP3 = False 'それぞれの停止命令
        A_main.MltGoSuu = 1 '倍数

        WaitCnt = 0                 '剰余変数 

        ' Saves the chosen level for the automatic modes. Intervals are RollWait, +1 and +3. Top
        ' speeds are TopSp, 1.15 times and 1.3 times. Example for level 5: intervals 13, 14, 16
        ' and speeds 36, 41.4, 46.8 before conversion to the stored types. Drums 2 and 3 therefore
        ' get slower settings than drum 1.
        ' A measurement that moved the level leaves RollOk False: nothing is saved, and MainRoll
        ' measures again on this form.
        If RollOk = True And (A_main.DrmTstMode = 0 Or A_main.DrmTstMode = 1) Then
            A_kankyou.KanReadH()
            A_main.回転間隔1 = RollWait(RollLV)
            A_main.回転間隔2 = RollWait(RollLV) + 1
            A_main.回転間隔3 = RollWait(RollLV) + 3
            A_main.最高速度1 = TopSp(RollLV)
            A_main.最高速度2 = 1.15 * TopSp(RollLV)
            A_main.最高速度3 = 1.3 * TopSp(RollLV)
            A_kankyou.KanSetH()
        End If
        ' This runs after every mode-1 spin, not only when RollOk is set, so S_spa's fields follow
        ' the level as the search moves it.
        If A_main.DrmTstMode = 1 Then
            S_spa.NUN1.Value = RollWait(RollLV)
            S_spa.NUN2.Value = RollWait(RollLV) + 1
            S_spa.NUN3.Value = RollWait(RollLV) + 3
            S_spa.NUN4.Value = TopSp(RollLV)
            S_spa.NUN5.Value = 1.15 * TopSp(RollLV)
            S_spa.NUN6.Value = 1.3 * TopSp(RollLV)
        End If
        ' Test modes wait TMwaitMM(2000) before the form closes below.
        If A_main.DrmTstMode >= 2 Then Ret = A_uty.TMwaitMM(2000) 'テストの終了
        ' After this close, DRM_Start returns normally and MainRoll leaves its loop on RollOk.
        If RollOk = True Then Me.Close()
    End Sub
    ''' <summary>
    ''' Switches the button to one of five states by name. Text and colours change only when
    ''' BackBtHyo is on, but BotNow is updated in any case, since the spin loops compare it with
    ''' A_main.ストップ文字. Any other name changes only the cursor.
    ''' </summary>
    Private Sub BOTHYO(ByVal BotDM As String)
        Me.Cursor = Cursors.No
        Select Case BotDM
            Case "ストップ"
                If A_main.BackBtHyo = True Then
                    BOT1.Text = A_main.ストップ文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.ストップ文字色)
                    BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.ストップ背景色)
                End If
                BotNow = A_main.ストップ文字
            Case "加速"
                If A_main.BackBtHyo = True Then
                    BOT1.Text = A_main.加速文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.加速文字色)
                    BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.加速背景色)
                End If
                BotNow = A_main.加速文字
            Case "スタート"
                If A_main.BackBtHyo = True Then
                    BOT1.Text = A_main.スタート文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.スタート文字色)
                    BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.スタート背景色)
                End If
                WakuPaintStart()                'ドラムスピニング枠色変更色
                BotNow = A_main.スタート文字
            Case "減速"
                If A_main.BackBtHyo = True Then
                    BOT1.Text = A_main.減速文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.減速文字色)
                    BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.減速背景色)
                End If
                BotNow = A_main.減速文字
            Case "停止"
                If A_main.BackBtHyo = True Then
                    BOT1.Text = A_main.停止文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.停止文字色)
                    BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.停止背景色)
                End If
                WakuPaintStop()                 '停止表示色変更
                BotNow = A_main.停止文字
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Starts the flashing frame with colour group NM and a timer interval of WakuInt × 10
    ''' milliseconds; WakuTmr_Tick does the drawing. Any other NM keeps the previous interval.
    ''' </summary>
    Private Sub Waku_GO(ByVal NM As Integer)
        If A_main.WakuUse = False Then Exit Sub '枠無ならば終了
        WakuFLG = NM
        Select Case NM
            Case 0
                WakuTmr.Interval = A_main.WakuInt1 * 10     '枠表示間隔
            Case 1
                WakuTmr.Interval = A_main.WakuInt2 * 10      '枠表示間隔
            Case 2
                WakuTmr.Interval = A_main.WakuInt3 * 10      '枠表示間隔
        End Select
        WakuTmr.Enabled = True '枠表示開始
    End Sub
    ''' <summary>
    ''' Stops the flashing, then leaves the frame in the stop colour.
    ''' </summary>
    Private Sub Waku_STP()
        If A_main.WakuUse = False Then Exit Sub '枠無ならば終了
        WakuTmr.Enabled = False '枠表示停止
        WakuPaintStop()
    End Sub
    ''' <summary>
    ''' Draws the frame once in the stop colour directly on the form. Such drawing lasts only until
    ''' the next repaint, when SltDrmSp_Paint draws the spinning colour instead.
    ''' </summary>
    Private Sub WakuPaintStop()

        Dim g As Graphics
        Dim p As Pen
        Dim WC As Long
        g = Me.CreateGraphics
        WC = A_main.停止枠色
        p = New Pen(System.Drawing.ColorTranslator.FromWin32(WC))
        p.Width = A_main.WakuW
        g.DrawRectangle(p, wkx1, wky1, wkx2, wky2)
        p.Dispose()
        g.Dispose()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Same drawing as WakuPaintStop, in the spinning colour.
    ''' </summary>
    Private Sub WakuPaintStart()
        Dim g As Graphics
        Dim p As Pen
        Dim WC As Long
        g = Me.CreateGraphics
        WC = A_main.ドラム枠色
        p = New Pen(System.Drawing.ColorTranslator.FromWin32(WC))
        p.Width = A_main.WakuW
        g.DrawRectangle(p, wkx1, wky1, wkx2, wky2)
        p.Dispose()
        g.Dispose()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Redraws the frame on every repaint in the spinning colour, whatever state the spin is in.
    ''' The Graphics belongs to the event, so only the pen is disposed.
    ''' </summary>
    Private Sub SltDrmSp_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics
        Dim p As Pen
        Dim WC As Long
        WC = A_main.ドラム枠色
        p = New Pen(System.Drawing.ColorTranslator.FromWin32(WC))
        p.Width = A_main.WakuW
        g = e.Graphics
        g.DrawRectangle(p, wkx1, wky1, wkx2, wky2)
        p.Dispose()
    End Sub
    ''' <summary>
    ''' Each tick moves WakuCnt on through 1, 2, 0 and draws the frame in WakuCol(3 × WakuFLG +
    ''' WakuCnt). With WakuFLG 0 that uses entries 1, 2 and 0 in turn.
    ''' </summary>
    Private Sub WakuTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WakuTmr.Tick
        Dim g As Graphics
        Dim p As Pen
        Dim wk As Integer
        Dim WC As Long
        g = Me.CreateGraphics
        If WakuCnt < 2 Then
            WakuCnt += 1
        Else
            WakuCnt = 0
        End If
        For wk = 0 To 3 Step 1
            WC = A_main.WakuCol(3 * WakuFLG + WakuCnt)
            p = New Pen(System.Drawing.ColorTranslator.FromWin32(WC))
            p.Width = A_main.WakuW
            g.DrawRectangle(p, wkx1, wky1, wkx2, wky2)
            p.Dispose()
        Next wk
        g.Dispose()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Disables itself first so the tick starts MainRoll only once; MainRoll then keeps running
    ''' until the form is about to close.
    ''' </summary>
    Private Sub DispTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DispTmr.Tick
        DispTmr.Enabled = False
        MainRoll()
    End Sub
    Private Sub MainRoll()

        ' Repeats spins until RollOk or FcEnd is set. DoEvents lets Escape be handled between
        ' spins; it comes after the checks, since once DRM_Stop has closed the form, Mono's
        ' DoEvents would take the message that ends the dialog.
        Do While True
            ' The label shows the accelerating state before each spin; the spin loops replace it
            ' with the stop label when full speed is reached.
            BOTHYO("加速")
            DRM_Start()     'ドラムSTART()
            If RollOk = True Then Exit Do
            If FcEnd = True Then Exit Do
            Application.DoEvents()
        Loop

    End Sub
    Private Sub SndTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class
