' Runs a three-drum slot-style display on a form. Each spin scrolls three tall strip pictures
' inside PicBack by changing their Top by a per-drum speed on every loop pass, and stops them on
' target frames SD1 to SD3. DRM_Start picks the targets, either from a task table row or at random
' through Data_cr2 in mode 4. DrmMovAct then accelerates and stops the drums through the
' DrmActLevel state machine, one DRM_RCHSTP routine plays a reach on drum 3 when drums 1 and 2
' match, and DRM_Stop shows the result and resets the spin. The spin loops call
' Application.DoEvents, so the key, mouse and timer handlers run during a spin and steer it only
' through shared fields: DRMACT blocks a second start, DRMSTP, DRMSTP2 and DRMSTP3 carry stop
' presses, BotNow gates them, and FcEnd ends every loop.
Imports System.IO

Public Class SltMainDisp
    Dim frgCtrl As Boolean     'ディスプレイ操作フラグ

    ''' <summary>
    ''' 1-based row of the task table used by the current spin; DRM_Start advances it and wraps it
    ''' to 1 once it reaches SlotKKKMAX.
    ''' </summary>
    Dim SlotKKK As Integer
    ''' <summary>
    ''' Row count from TaskRead when DisPlayMode is 3 or below, or 9999999 otherwise so the row
    ''' counter does not run out in practice.
    ''' </summary>
    Dim SlotKKKMAX As Integer
    ''' <summary>
    ''' Set by the first start press in DisPlayMode 2 and above; from then DispTmr starts every
    ''' spin, and further start presses while idle do nothing.
    ''' </summary>
    Dim StartFlg As Boolean
    ''' <summary>
    ''' True from the moment a spin begins until DRM_Stop finishes. Because the spin loops pump
    ''' messages, this flag is what keeps DispTmr and the input handlers from starting a second spin
    ''' inside the first.
    ''' </summary>
    Dim DRMACT As Boolean
    Dim DRMSTR As Long
    ''' <summary>
    ''' Stop presses arrive in stages: DRMSTP stops drum 1, DRMSTP2 releases drum 2 and DRMSTP3 drum
    ''' 3. The last two are only waited for when StopHow is 1, and DRMSTP3 also cuts short the plain
    ''' reach; DRM_Stop clears all three.
    ''' </summary>
    Dim DRMSTP As Boolean
    Dim DRMSTP2 As Boolean
    Dim DRMSTP3 As Boolean
    Dim TyuNum As Long
    ''' <summary>
    ''' Set by DrmMovAct when drums 1 and 2 stop on the same frame below ReachCut; DRM_Start then
    ''' runs a reach routine for drum 3, and DRM_Stop uses it to report 17 rather than 18 on a miss.
    ''' </summary>
    Dim REACH_STP As Boolean
    ''' <summary>
    ''' Target frame numbers for drums 1 to 3; they index Vdat and Hdat, which only hold positions
    ''' for frames 1 to Drm_suu.
    ''' </summary>
    Dim SD1 As Integer
    Dim SD2 As Integer
    Dim SD3 As Integer
    Dim SX1 As Integer
    Dim SX2 As Integer
    Dim SX3 As Integer
    Dim SDnum As Integer
    Dim SDD1 As Integer
    Dim SDD2 As Integer
    Dim SDD3 As Integer
    Dim 回転時間 As Long
    Dim TEST_cnt As Integer

    ''' <summary>
    ''' Label text last chosen by BOTHYO; the input handlers count a press as a stop only while it
    ''' equals ストップ文字.
    ''' </summary>
    Dim BotNow As String
    Dim WaitCnt As Long

    ''' <summary>
    ''' Start of the current spin from timeGetTime in milliseconds; level 4 of DrmMovAct divides the
    ''' difference by 1000 to compare seconds with 停止時間.
    ''' </summary>
    Dim 開始 As Object
    Dim 停止 As Object
    Dim 経過 As Object

    ''' <summary>
    ''' Set when drum 2 stops into a reach; every reach routine measures リーチ時間, and the repeating
    ''' ones リーチ時間 + 3, from here.
    ''' </summary>
    Dim 開始2 As Object
    Dim 停止2 As Object
    Dim 経過2 As Object

    ''' <summary>
    ''' Start of the hit-picture blink, which TMR_BK3_Tick times against アタリ静止時間.
    ''' </summary>
    Dim 開始9 As Object
    Dim 停止9 As Object
    Dim 経過9 As Object


    ''' <summary>
    ''' Set when drum 1 (開始BT2) or drum 2 (開始BT3) stops with StopHow 1; the next drum is released
    ''' 停止時間 seconds later if no stop press comes first.
    ''' </summary>
    Dim 開始BT2 As Object
    Dim 開始BT3 As Object
    Dim 経過BT2 As Object
    Dim 経過BT3 As Object

    Dim WaitDM As Double

    ''' <summary>
    ''' Top of each drum picture in pixels. It equals Vdat(n) exactly when frame n is centred in the
    ''' window, and every move wraps it by HeGK so it stays within about one turn.
    ''' </summary>
    Dim NTop1 As Long
    Dim NTop2 As Long
    Dim NTop3 As Long
    ''' <summary>
    ''' Pixels each drum moves per pass, raised by TopINC and cut in steps while stopping. These are
    ''' Single but NTop is Long, so each move is rounded to whole pixels.
    ''' </summary>
    Dim NTopAdd1 As Single
    Dim NTopAdd2 As Single
    Dim NTopAdd3 As Single
    ''' <summary>
    ''' DRM_H * Drm_suu, the length of one full turn of the strip; 100-pixel frames and 10 frames
    ''' give 1000.
    ''' </summary>
    Dim HeGK As Long        'ドラムの長さ画素数件数
    ''' <summary>
    ''' Set to DRM_H; every braking threshold is a fraction or multiple of it.
    ''' </summary>
    Dim HeSig As Single     'ドラム１ｺﾏの高さ

    ''' <summary>
    ''' Int(10 * HeSig / 最高速度n) pixels per pass, worked out in GamenSet_BOX.
    ''' </summary>
    Dim TopSpeed1 As Integer        'ドラムの最高速度
    Dim TopSpeed2 As Integer        'ドラムの最高速度
    Dim TopSpeed3 As Integer        'ドラムの最高速度
    Dim NextDrmMovCnt As Integer
    Dim TopSH As Integer        '加速停止フラグ
    ''' <summary>
    ''' Acceleration per pass, Int(HeSig / 200) but at least 1.
    ''' </summary>
    Dim TopINC As Single
    Dim TopDEC As Single

    ''' <summary>
    ''' Top value that centres frame n in the window; indexes go up to 16, so Drm_suu may not exceed
    ''' 16.
    ''' </summary>
    Dim Vdat(16) As Long        '上下画素数
    Dim Hdat(16) As Long        '横画素数

    ''' <summary>
    ''' Step of the current stopping state machine. DrmMovAct uses 1 to 36, the reach routines reuse
    ''' numbers from 19 upward, and DRM_RCHSTP4PRE uses 50 to 56; each routine sets its own starting
    ''' value.
    ''' </summary>
    Dim DrmActLevel As Integer

    ''' <summary>
    ''' Reach type of the spin, taken from task column 5 or picked by Data_cr2; DRM_Start chooses
    ''' the reach routine from it.
    ''' </summary>
    Dim StopPT As Integer
    Dim RealSD As Integer
    Dim DummySD As Integer

    ''' <summary>
    ''' Once set, every spin loop returns on its next pass, DRM_Stop does nothing and DRM_Start
    ''' closes the form; Load also sets it when the drum pictures fail their checks.
    ''' </summary>
    Dim FcEnd As Boolean        '処理終了フラグ

    ''' <summary>
    ''' Real targets kept while type 15 or 16 first shows another layout; DRM_RCHSTP7 and
    ''' DRM_RCHSTP8 copy them back into SD1 to SD3.
    ''' </summary>
    Dim PreSD1 As Integer
    Dim PreSD2 As Integer
    Dim PreSD3 As Integer

    Dim HonEnd As Boolean

    ''' <summary>
    ''' Cycles 0, 1, 2 in WakuTmr_Tick to pick one of three colours for the current WakuFLG.
    ''' </summary>
    Dim WakuCnt As Integer      '枠用フラグ
    ''' <summary>
    ''' Effect number set by Waku_GO: the spin start passes 0, a reach 1 and a hit 2.
    ''' </summary>
    Dim WakuFLG As Integer


    Dim SndWait As Integer
    ''' <summary>
    ''' 0 makes NTop fall on each pass and 1 makes it rise; DrmSabun gets the same value, so
    ''' distances are measured along the direction of travel.
    ''' </summary>
    Dim DrmForw As Integer          '回転方向

    Dim Load_Flg As Boolean     '2019/03/08 結果表示中に終了ボタンを押した際の確認ビットフラグ

    Dim VoLVL As Integer        'サウンド用パラメータ = 0.8
    Dim MkuKey As Integer       'マクロキーナンバー
    Dim MkuActive As Boolean    'マクロのアクティブフラグ
    Dim SndCnt As Integer       'マクロのサウンドカウンタ2バイト

    Dim MltNo As Short      '複数台数検索用シリアルNO
    Dim NiniAtari As Short      '２人　当たり
    Dim NiniDrm1 As Short      '２人　ドラム1本目停止
    Dim NiniDrm2 As Short      '２人　ドラム2本目停止
    Dim NiniDrm3 As Short      '２人　ドラム3本目停止
    Dim XOD2 As String 'データ削除フラグ
    Dim XOD3 As String 'データ削除フラグ
    Dim XOD4 As String 'データ削除フラグ

    Dim shot1 As Short
    Dim shot2 As Short
    Dim shot3 As Short

    Dim OutDat As Boolean
    Dim OutMatch As Boolean
    Dim OutReady As Boolean
    Dim StartLockReady As Boolean


    ''' <summary>
    ''' Outline of the drum frame, set in GAMEN_SET_MAIN: wkx1 and wky1 are its corner, while wkx2
    ''' and wky2 are its width and height.
    ''' </summary>
    Dim wkx1 As Single
    Dim wkx2 As Single
    Dim wky1 As Single
    Dim wky2 As Single

    Dim PtFlg As Short      '新幹線パターン用

    Dim GAM_W2 As Integer
    Dim GAM_H2 As Integer

    Dim DrmPlaceX2 As Integer   'ドラムの表示枠をずらす
    Dim DrmPlaceY2 As Integer   'ドラムの表示枠をずらす

    Const PI3 = 3.141592
    ''' <summary>
    ''' Drmg0 to Drmg2, picked up by name in Load so the drum code can index them.
    ''' </summary>
    Dim DRMG(2) As PictureBox

    ''' <summary>
    ''' In DisPlayMode 2 and above, each tick starts the next spin whenever none is running; ticks
    ''' that arrive during a spin through DoEvents find DRMACT true and return.
    ''' </summary>
    Private Sub DispTmr_Tick(sender As Object, e As EventArgs) Handles DispTmr.Tick
        Dim CHk As Long

        If DRMACT = False Then
            DRM_Start()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' When MsAreLmt is on, each activation confines the pointer to a strip near the bottom: x =
    ''' W/20, y = 9H/10, width 9W/10, height H/20. For 1920 by 1080 this gives (96, 972, 1728, 54).
    ''' </summary>
    Private Sub SltMainDisp_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Dim LClipX1, LClipY1, LClipW1, LClipH1 As Long
        Dim REC1 As System.Drawing.Rectangle
        If MsAreLmt = False Then Exit Sub
        LClipX1 = CLng(GAM_W2 / 20)         '201022 64位置に移動
        LClipY1 = CLng(9 * GAM_H2 / 10)     '201022 64位置に移動
        LClipW1 = CLng(9 * GAM_W2 / 10)     '201022 64位置に移動
        LClipH1 = CLng(0.5 * GAM_H2 / 10)     '201022 64位置に移動
        REC1 = New Rectangle(LClipX1, LClipY1, LClipW1, LClipH1)
        Cursor.Clip = REC1

    End Sub


    ''' <summary>
    ''' Undoes what Load and Activated set up: it stops sound, shows the pointer again if Load hid
    ''' it, and the empty rectangle releases the cursor clip.
    ''' </summary>
    Private Sub SltMainDisp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim CHk As Long
        Dim LCLP As Rectangle

        If WaitSndUse = True Or 音使用 = True Then SndSTP()
        If マウス使用 = False Then CHk = ShowCursor(-1)
        LCLP = New Rectangle(0, 0, 0, 0)
        Cursor.Clip = LCLP
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Drops the drum pictures and repaints them empty before the form goes.
    ''' </summary>
    Private Sub SltMainDisp_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        DRMG(0).Image = Nothing
        DRMG(1).Image = Nothing
        DRMG(2).Image = Nothing
        DRMG(0).Refresh()
        DRMG(1).Refresh()
        DRMG(2).Refresh()
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order and each match exits. So Z (key code 90) or a held Ctrl
    ''' toggles the drum area, and Shift toggles the border, before any start or stop is considered.
    ''' </summary>
    Private Sub SltMainDisp_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Dim RES As Long

        If PicBack.Visible = False And (e.KeyCode = 90 Or ((Control.ModifierKeys And Keys.Control) = Keys.Control)) And GamHyoCtl = True Then       'GCTRL
            PicBack.Visible = True
            WakuPaintStart()
            Exit Sub
        End If

        ' Hiding erases the frame first by drawing it in the background colour, because the frame
        ' is drawn on the form itself rather than on PicBack.
        If PicBack.Visible = True And (e.KeyCode = 90 Or ((Control.ModifierKeys And Keys.Control) = Keys.Control)) And GamHyoCtl = True Then
            WakuPaintTrs()
            PicBack.Visible = False
            Exit Sub
        End If

        ' Shift flips the border only when BorderCHG allows it; Load has already made the form
        ' sizable in that case.
        If Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None And
            ((Control.ModifierKeys And Keys.Shift) = Keys.Shift) And BorderCHG = True Then                    '枠表示ON

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Exit Sub
        End If

        If Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable And
            ((Control.ModifierKeys And Keys.Shift) = Keys.Shift) And BorderCHG = True Then                    '枠表示ON
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Exit Sub
        End If

        ' While idle, only Escape and Enter do anything; every other key is ignored.
        If DRMACT = False Then           'ドラム内容表示中でない場合

            If e.KeyCode = Keys.Escape Then                  'エスケープの場合
                Me.Close()
                Exit Sub
            End If

            ' In DisPlayMode 2 and above, Enter only arms DispTmr once; every later spin comes
            ' from the timer.
            If e.KeyCode = Keys.Enter And DisPlayMode >= 2 And DRMACT = False Then       'スタートキーの場合
                If StartFlg = False Then
                    StartFlg = True
                    DispTmr.Enabled = True
                    Exit Sub
                End If
            End If

            ' In DisPlayMode 0 or 1, each Enter runs one spin directly; the call returns only
            ' after the spin and its result display end.
            If e.KeyCode = Keys.Enter And DisPlayMode <= 1 And DRMACT = False Then       'スタートキーの場合
                DRM_Start()
                Exit Sub
            End If
            Exit Sub
        End If

        ' The stop checks go from the last stage to the first so that one press advances only one
        ' stage: the first press sets DRMSTP, the next DRMSTP2 and the next DRMSTP3. Presses count
        ' only while BotNow shows the stop text.
        If e.KeyCode = Keys.Enter And DRMSTP = True And DRMSTP2 = True And BotNow = ストップ文字 Then       'ストップキーの場合
            DRMSTP3 = True
            Exit Sub
        End If


        If e.KeyCode = Keys.Enter And DRMSTP = True And BotNow = ストップ文字 Then       'ストップキーの場合
            DRMSTP2 = True
            Exit Sub
        End If

        If e.KeyCode = Keys.Enter And BotNow = ストップ文字 Then       'ストップキーの場合
            DRMSTP = True
            Exit Sub
        End If

        ' Escape during a spin asks first. FcEnd makes every spin loop leave on its next step,
        ' and DRM_Start closes the screen once the spin has returned.
        If e.KeyCode = Keys.Escape Then                  'エスケープの場合
            RES = MsgBox("強制終了しますか？", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "確認")

            If RES = vbYes Then
                FcEnd = True
            End If
        End If


    End Sub
    ''' <summary>
    ''' Walks the control tree depth-first and hooks AllControl_MouseDown on every descendant, so
    ''' clicks on the drum pictures and labels reach the same start and stop logic as clicks on the
    ''' form. The form itself is handled by SltMainDisp_MouseDown.
    ''' </summary>
    Private Sub SetAll_MouseDown(ctrl As Control)

        '子のコントロールに対しても同様の処理をする
        If ctrl.HasChildren Then
            '子へ再帰する
            Dim c As Control
            For Each c In ctrl.Controls
                SetAll_MouseDown(c)
                '子のコントロールのイベントハンドラを追加する
                AddHandler c.MouseDown, AddressOf AllControl_MouseDown
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same start and stop logic as SltMainDisp_MouseDown, but after the right-click check it only
    ''' accepts Drmg0 to Drmg2 and LB1 as the clicked control.
    ''' </summary>
    Public Sub AllControl_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) '3
        Dim CTLN As String

        If PicBack.Visible = False And e.Button = MouseButtons.Right And GamHyoCtl = True Then      '右クリック
            PicBack.Visible = True
            WakuPaintStart()

            Exit Sub
        End If

        If PicBack.Visible = False Then Exit Sub

        CTLN = CType(sender, Control).Name

        If CTLN = "Drmg0" Or CTLN = "Drmg1" Or CTLN = "Drmg2" Then
        ElseIf CTLN = "LB1" Then
        Else
            Exit Sub
        End If

        If e.Button = MouseButtons.Left And DisPlayMode >= 2 And DRMACT = False Then       '左クリック
            If StartFlg = False Then
                StartFlg = True
                DispTmr.Enabled = True
                Exit Sub
            End If

        End If

        ' There is no Exit after this spin, so the stop checks below still run; by then DRM_Stop
        ' has cleared DRMACT and the three stop flags, so none of them match.
        If e.Button = MouseButtons.Left And DisPlayMode <= 1 And DRMACT = False Then       '左クリック
            DRM_Start()
        End If

        If e.Button = MouseButtons.Left And DRMSTP = True And DRMSTP2 = True And BotNow = ストップ文字 Then       'ストップキーの場合
            DRMSTP3 = True
            Exit Sub
        End If

        If e.Button = MouseButtons.Left And DRMSTP = True And BotNow = ストップ文字 Then       'ストップキーの場合
            DRMSTP2 = True
            Exit Sub
        End If

        If e.Button = MouseButtons.Left And DRMACT = True And BotNow = ストップ文字 Then       'ストップキーの場合
            DRMSTP = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Order matters here. The settings readers run before any size is computed, GAM_W2, GAM_H2,
    ''' DRM_W and DRM_H are fixed before GAMEN_SET_MAIN and GamenSet_BOX use them, and GamenSet_BOX
    ''' fills Vdat before ImgSetInit places the drums. Any exception shows its message and skips the
    ''' rest of the setup.
    ''' </summary>
    Private Sub SltMainDisp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim CHk As Long
        Dim CtlN As String
        Dim flen As Long
        Dim j As Integer

        ' Lets the form's KeyDown see keys even when a child control has focus.
        Me.KeyPreview = True
        Dim msgstart, msgbody, msgend As String
        PtFlg = 0


        ' Hooks the children while the drums are still direct children of the form; each handler
        ' stays attached after the drums move into PicBack.
        SetAll_MouseDown(Me)        'AddHandlerを再帰的に結び付ける20160602

        Me.DoubleBuffered = True

        ' The first two calls cancel out; with マウス使用 off, the third lowers the cursor display
        ' count so the pointer is hidden, and FormClosed raises it again.
        CHk = ShowCursor(-1)
        CHk = ShowCursor(0)

        If マウス使用 = False Then CHk = ShowCursor(0)

        Try

            ' The lookup by name runs before the drums are moved into PicBack, while they are
            ' still direct children of the form.
            For j = 0 To 2

                CtlN = "Drmg" & j

                DRMG(j) = Me.Controls.Item(CtlN)

            Next

            For j = 0 To 2
                AddHandler DRMG(j).MouseClick, AddressOf DRMG_MouseClick
            Next


            ' From here the drums draw inside PicBack, which clips them to the 1.5-frame window;
            ' their Left and Top are relative to PicBack.
            Drmg0.Parent = PicBack
            Drmg1.Parent = PicBack
            Drmg2.Parent = PicBack

            '画像チェックモジュール

            FcEnd = False
            HonEnd = False

            MltGoSuu = 1

            Data_Init()

            KanriRead()

            KanRead1()
            KanRead2()
            KanRead3()
            KanRead4()
            KanRead5()

            KanRead6()
            KanRead7()
            KanRead8()
            KanRead9()
            KanReadA()
            KanReadB()
            KanReadD()
            KanReadF()
            KanReadG()
            KanReadH()

            Me.Text = SlotFormName

            ' TMR_BK3 ticks every DINT9 * 10 ms; a value of 50 gives a 500 ms blink in the hit
            ' display.
            TMR_BK3.Interval = DINT9 * 10
            '起動

            '----------------------2015.14--------------------
            'ディスプレイ画面をいずれも優先するように変更 20100418 170-181
            If FormSizeA = False Then       'ディスプレイを優先する場合
                GAM_W2 = FormSizeX
                GAM_H2 = FormSizeY
            Else
                GAM_W2 = GAM_W
                GAM_H2 = GAM_H
            End If
            '-------------------------------------------------

            If DisPlayMode <= 3 Then
                ' The count bounds SlotKKK; TaskCHeck then checks each of those rows.
                SlotKKKMAX = TaskRead(SgFlName)     '行数を出力する
                TaskCHeck()
            Else
                ' Random mode needs no table, so the row limit is set out of reach.
                SlotKKKMAX = 9999999
            End If

            StartLock = 0

            If DrmSizeA = False Then
                DRM_W = DrmSizeValue
                DRM_H = DrmSizeValue
            End If

            If TopHyo = True Then Me.TopMost = True

            ' A transparent drum background also hides both frame colours, by setting them to the
            ' background colour.
            If TrsDrmflg = True Then            '背景色設定時に枠も消す
                抽選背景色 = DrmColorTrs("DRM_COLOR")
                WakuUse = False
                ドラム枠色 = 抽選背景色
                停止枠色 = 抽選背景色
            End If

            ' Transparent-form mode turns off the result screens, the pointer clip and the related
            ' options.
            If TrsFlg = True Then
                アタリ表示 = False
                ハズレ表示 = False
                終了表示 = False
                本数表示 = False
                MsAreLmt = False
                TkGamUse = False
                MltUse = 0
            End If

            ' In three-drum mode, each extra strip must exist and have the same byte length as
            ' drmwork.bmp; a mismatch only sets FcEnd, so the form closes at the first start.
            flen = FileLen(My.Application.Info.DirectoryPath & "\" & "drmwork.bmp")

            If DrmUse3 = True Then
                If Dir(My.Application.Info.DirectoryPath & "\drmwork2.bmp", FileAttribute.Normal) <> "drmwork2.bmp" Then
                    CHk = MsgBox("ドラム中の画像がセットされていません！", MsgBoxStyle.Critical)
                    FcEnd = True

                End If
                If Dir(My.Application.Info.DirectoryPath & "\drmwork3.bmp", FileAttribute.Normal) <> "drmwork3.bmp" Then
                    CHk = MsgBox("ドラム右の画像がセットされていません！", MsgBoxStyle.Critical)
                    FcEnd = True
                End If

                If flen <> FileLen(My.Application.Info.DirectoryPath & "\" & "drmwork2.bmp") Then
                    CHk = MsgBox("ドラム中の画像が不正です！", MsgBoxStyle.Critical)
                    FcEnd = True
                End If

                If flen <> FileLen(My.Application.Info.DirectoryPath & "\" & "drmwork3.bmp") Then
                    CHk = MsgBox("ドラム右の画像が不正です！", MsgBoxStyle.Critical)
                    FcEnd = True
                End If
            End If

            ' Starts with the drum area hidden and tells the user how to bring it back.
            If GamHyoCtl = True Then
                PicBack.Visible = False
                WakuPaintTrs()
                msgstart = "画面表示コントロールモードで起動します。"
                msgbody = "表示 : Key Ctrl or z / Mouse 右クリック"
                msgend = "非表示 : Key Ctrl or z"
                CHk = MsgBox(msgstart + vbCrLf + msgbody + vbCrLf + msgend, vbInformation, "起動状況の確認")
            End If

            GAMEN_SET_MAIN()

            GamenSet_BOX()


            TEST_cnt = 0

            ImgSetInit()

            If BorderCHG = True Then Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

            OutOpx = False
            TkGamUse = False
            MltUse = 0
            StartLock = 0       '20180706
            StopHow = 0         '20180602

            StartLockReady = False      '20180927

        Catch e1 As Exception

            MsgBox(e1.Message, vbExclamation + vbOKOnly, Title:="LOAD ERR")

        End Try

    End Sub
    ''' <summary>
    ''' Checks every task row and shows one message per bad value, so a row with three bad drum
    ''' numbers raises three boxes. Only an empty table stops the run, through FcEnd; rows with bad
    ''' values are still played.
    ''' </summary>
    Private Sub TaskCHeck()         'タスク行データチェック　

        Dim Dstr As String
        Dim K, j, errsig As Integer
        Dim RES As Long

        If SlotKKKMAX = 0 Then           'タスク行に展示データの行数が入っていないorデータ作成していない場合
            RES = MsgBox("ディスプレイデータが不正です。", MsgBoxStyle.Critical, "エラー")
            FcEnd = True
            Exit Sub
        End If

        ' Columns 1 to 3 are drum targets (1 to Drm_suu), column 4 is the direction (0 or 1) and
        ' column 5 is the reach type.
        For K = 1 To SlotKKKMAX         'データ数を順次調べる

            Dstr = "[" & K & "] " & DtkTsk(K, 1) & "," & DtkTsk(K, 2) & "," & DtkTsk(K, 3) & "," & DtkTsk(K, 4) & "," & DtkTsk(K, 5)

            For j = 1 To 3

                If DtkTsk(K, j) < 1 Or Drm_suu < DtkTsk(K, j) Then
                    RES = MsgBox("ドラム数の範囲外:" & Dstr, MsgBoxStyle.Exclamation, "ディスプレイデータエラー")
                End If
            Next

            If DtkTsk(K, 4) < 0 Or 1 < DtkTsk(K, 4) Then
                RES = MsgBox("回転方向の範囲外:" & Dstr, MsgBoxStyle.Exclamation, "ディスプレイデータエラー")
            End If

            ' The allowed list is exactly the set of cases DRM_Start dispatches on.
            Select Case DtkTsk(K, 5)

                Case 1, 2, 11, 12, 13, 14, 15, 16, 21, 22, 23, 24
                Case Else
                    RES = MsgBox("リーチ種の範囲外:" & Dstr, MsgBoxStyle.Exclamation, "ディスプレイデータエラー")
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Clears the per-spin state; the speeds must start at 0 because DrmMovAct accelerates from
    ''' them.
    ''' </summary>
    Private Sub Data_Init()
        DRMACT = False
        DRMSTR = 0
        REACH_STP = False
        回転時間 = 0
        NTopAdd1 = 0
        NTopAdd2 = 0
        NTopAdd3 = 0
    End Sub

    Private Sub DRMG_MouseClick(sender As Object, e As MouseEventArgs)
        Dim IDX1 As Integer

        IDX1 = CtrlArr.GetIndex(sender, DRMG)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Sizes the form and lays out PicBack, the masks, the frame rectangle and the banner from
    ''' GAM_W2, GAM_H2, DRM_W and DRM_H.
    ''' </summary>
    Private Sub GAMEN_SET_MAIN()            'ゲーム画面をセット
        Dim HYO1W, HYO1H As Integer
        Dim wk1, wk2 As Single
        Dim DrmCenterY As Single
        Dim DrmCenterY2, ZW1 As Integer
        Dim AspectRate As Double        '2019/02/07 Aspect対応

        GamenHWChek()
        Me.Height = GAM_H2       '新規
        Me.Width = GAM_W2        '新規

        ' The form stands where it is placed here: Mono centres a CenterScreen form after Load.
        Me.StartPosition = FormStartPosition.Manual
        If FormSizeA = False Then               'ディスプレイ画面の設定値が編集されていない場合
            Me.Top = FormPlaceY
            Me.Left = FormPlaceX
        Else                                'ディスプレイ内容が編集された場合
            Me.Top = 0              '20130602
            Me.Left = 0             '20130602
        End If

        PIC1.Top = 0
        PIC1.Left = 0
        PIC1.Height = Me.Height
        PIC1.Width = Me.Width

        AspectRate = GAM_H2 / GAM_W2        '2019/02/07 Aspect対応     画像のアスペクト比

        ' The window shows one full frame plus a quarter of each neighbour, so it is 1.5 * DRM_H
        ' high; it is 3 * DRM_W + 1 wide for the three drums side by side.
        PicBack.Width = 3 * DRM_W + 1
        PicBack.Height = DRM_H + DRM_H / 2

        DrmCenterY = (GAM_H2 - PicBack.Height) / 2

        If DrmPlaceA = False Then

            PicBack.Top = DrmPlaceY
            PicBack.Left = DrmPlaceX
            DrmPlaceY2 = DrmPlaceY
            DrmPlaceX2 = DrmPlaceX

        Else

            ' Centring example: a 1280 by 720 form with 200-pixel drums gives a 601 by 300 window
            ' at Left 340, Top 210.
            PicBack.Top = DrmCenterY
            PicBack.Left = ((GAM_W2 - (3 * DRM_W)) / 2)
            DrmPlaceY2 = DrmCenterY
            DrmPlaceX2 = (GAM_W2 - (3 * DRM_W)) / 2

        End If


        If AspectRate < 0.7 Then
            wk1 = 7 * (GAM_H2 / 10) / 10
            ZW1 = Int(AspectRate / 0.75 * (30 * GAM_W2 / 32) / 3)
        Else
            ZW1 = Int((30 * GAM_W2 / 32) / 3)
        End If

        If 0.7 <= AspectRate And AspectRate < 0.775 Then
            wk1 = 7 * (GAM_H2 / 9) / 10
        End If

        If 0.775 <= AspectRate Then
            wk1 = 7 * (GAM_H2 / 8) / 10
        End If


        DrmCenterY2 = (GAM_H2 - (ZW1 + (ZW1 / 2))) / 2


        If DrmPlaceA = False Then
            PicBack.Left = DrmPlaceX
            PicBack.Top = DrmPlaceY
        End If

        ' The masks cover the top and bottom quarter-frame strips of the window in the background
        ' colour, each DRM_H / 4 + 1 high, so only the centre frame stays visible when the drum
        ' background is transparent.
        If TrsDrmflg = True Then            'DRMの背景を透過にする場合

            LMASK1.Visible = True
            LMASK2.Visible = True

            LMASK1.Text = ""
            LMASK1.Left = PicBack.Left
            LMASK1.Top = PicBack.Top
            LMASK1.Width = PicBack.Width
            LMASK1.Height = DRM_H / 4 + 1

            LMASK1.BackColor = ColorTranslator.FromWin32(抽選背景色)


            LMASK2.Text = ""
            LMASK2.Left = PicBack.Left
            LMASK2.Top = PicBack.Top + DRM_H + DRM_H / 4
            LMASK2.Width = LMASK1.Width
            LMASK2.Height = DRM_H / 4 + 1
            LMASK2.BackColor = ColorTranslator.FromWin32(抽選背景色)

        Else
            LMASK1.Visible = False
            LMASK2.Visible = False
        End If


        ' WakuW is rounded down to an even number so the rectangle path can sit exactly half a pen
        ' width outside PicBack; WakuW 7 gives HYO1W 3 and WakuW 6. The pen is centred on the
        ' path, so the stroke covers the band just outside the window.
        HYO1W = Int(WakuW / 2)
        WakuW = 2 * HYO1W
        wkx1 = PicBack.Left - HYO1W           '外側の座標
        wky1 = PicBack.Top - HYO1W
        wkx2 = PicBack.Width + WakuW
        wky2 = PicBack.Height + WakuW

        Me.BackColor = ColorTranslator.FromWin32(抽選背景色)           'Fromのバックカラーを変更する

        ' With TrsFlg on, every pixel in the background colour becomes see-through, including the
        ' masks.
        If TrsFlg = True Then TransparencyKey = ColorTranslator.FromWin32(抽選背景色)           '画像の背景色を透過させる

        ' Draws the frame in the start colour and sets BotNow to the start text before any spin.
        BOTHYO("スタート")

        If BackGamUse = True Then
            Me.BackgroundImageLayout = ImageLayout.Stretch
            ' Backslashes become forward slashes, which Windows path handling also accepts.
            Me.BackgroundImage = New Bitmap(Image.FromFile(BackGamFNM.Replace("\", "/")))
        End If


        ' Without IDnum, the banner spans the frame and sits 3/5 of the way down the drums; its
        ' font size is (DrmSizeValue - 6) / 8, so 200 gives 24.25.
        If IDnum = False Then       '登録されていない場合
            CmdSample.Width = wkx2
            CmdSample.Left = wkx1
            CmdSample.Visible = True
            CmdSample.Height = DrmSizeValue / 5
            CmdSample.Top = DrmPlaceY2 + ((3 * DrmSizeValue) / 5)
            wk1 = ((DrmSizeValue - 6) / 8)
            CmdSample.Font = New Font(SBFONT, wk1, CmdSample.Font.Style)
        Else
            CmdSample.Left = 0
            CmdSample.Top = 0
            CmdSample.Width = 0
            CmdSample.Height = 0
            CmdSample.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Loads the strip pictures, sizes the drums, and derives the geometry and speed values that
    ''' the spin loops depend on; it must run before ImgSetInit and before any spin.
    ''' </summary>
    Private Sub GamenSet_BOX()

        Dim I As Short
        Dim FS As FileStream

        Dim FS1 As FileStream
        Dim FS2 As FileStream
        Dim FS3 As FileStream

        For I = 0 To 2
            ' Each picture is Drm_suu + 2 frames high, two more than one turn, so a Top as low as
            ' -HeGK still leaves picture under the whole 1.5-frame window.
            DRMG(I).Height = DRM_H * (Drm_suu + 2)
            DRMG(I).Width = DRM_W
            DRMG(I).BackgroundImageLayout = ImageLayout.Stretch
        Next

        If DrmUse3 = True Then          '３ドラムのモードの場合

            FS1 = New FileStream(My.Application.Info.DirectoryPath & "\" & "drmwork.bmp", FileMode.Open)
            DRMG(0).Image = Image.FromStream(FS1)
            FS1.Close()
            FS2 = New FileStream(My.Application.Info.DirectoryPath & "\" & "drmwork2.bmp", FileMode.Open)
            DRMG(1).Image = Image.FromStream(FS2)
            FS2.Close()
            FS3 = New FileStream(My.Application.Info.DirectoryPath & "\" & "drmwork3.bmp", FileMode.Open)
            DRMG(2).Image = Image.FromStream(FS3)
            FS3.Close()

        Else                             '１ドラムのモードの場合
            FS = New FileStream(My.Application.Info.DirectoryPath & "\" & "drmwork.bmp", FileMode.Open)

            DRMG(0).Image = Image.FromStream(FS)
            ' Each decode reads the strip again from its start.
            FS.Position = 0
            DRMG(1).Image = Image.FromStream(FS)
            FS.Position = 0
            DRMG(2).Image = Image.FromStream(FS)
            FS.Close()
        End If

        DRMG(0).Top = 0
        DRMG(1).Top = 0
        DRMG(2).Top = 0

        DRMG(0).Left = 0
        DRMG(1).Left = DRM_W
        DRMG(2).Left = 2 * DRM_W

        DRMG(0).Width = DRM_W
        DRMG(1).Width = DRM_W
        DRMG(2).Width = DRM_W

        ' One turn in pixels; 100-pixel frames and 10 frames give 1000.
        HeGK = DRM_H * Drm_suu

        HeSig = DRM_H

        ' Top speeds in pixels per pass; with HeSig 200 and 最高速度1 of 40, Int(2000 / 40) gives 50.
        TopSpeed1 = Int(10 * HeSig / 最高速度1)
        TopSpeed2 = Int(10 * HeSig / 最高速度2)
        TopSpeed3 = Int(10 * HeSig / 最高速度3)

        '加速停止設定
        TopINC = Int(HeSig / 200)           '--------１コマ／２００の加速
        TopDEC = Int(HeSig / 500)

        ' With a 150-pixel frame, Int(150 / 200) is 0 and the drums could never speed up, so both
        ' steps are kept at least 1.
        If TopINC = 0 Then TopINC = 1               '20121208
        If TopDEC = 0 Then TopDEC = 1               '20121208

        ' With DRM_H 100 and 10 frames: Vdat(2) = -75, Vdat(3) = -175, up to Vdat(10) = -875. The
        ' +DRM_H/4 leaves a quarter of the previous frame above, matching the 1.5-frame window.
        For I = 1 To Drm_suu - 1
            Vdat(I + 1) = (-DRM_H * I) + (DRM_H / 4)
        Next
        ' Frame 1 is placed one turn down, at -975 in that example, rather than at +25, so its Top
        ' is negative like the others.
        Vdat(1) = (-DRM_H * Drm_suu) + (DRM_H / 4)

        ' Hdat(n) = -DRM_H * (n - 1) is frame n's Top without the quarter offset (0, -100, -200,
        ' ...); DrmSabun measures distances from it.
        For I = 1 To Drm_suu
            Hdat(I) = (-DRM_H * (I - 1))
        Next

    End Sub
    ''' <summary>
    ''' Runs one spin from start to result and returns only when it is over; the input handlers and
    ''' DispTmr call it.
    ''' </summary>
    Private Sub DRM_Start()
        Dim PT1, SDW1, SDW2, ZZZ, ZZA As String
        Dim tmp1, XGO, TDR1, FX1, tmp As Integer
        Dim ANS As Long

        ' SlotKKK starts at 0, so the first spin uses row 1. With 3 rows the spins use rows 1, 2
        ' and 3; the next call finds 3 >= 3 and either ends the run in modes 1 and 2 or goes back
        ' to row 1.
        If SlotKKK >= SlotKKKMAX Then
            SlotKKK = 1
            If DisPlayMode = 1 Or DisPlayMode = 2 Then
                DispTmr.Enabled = False
                StartFlg = False
                DRMACT = False
                ANS = MsgBox("ディスプレイデータが終了しました。" & vbCrLf & "処理を終了します。", vbInformation, "確認")
                Me.Close()
                Exit Sub
            End If
        Else
            SlotKKK = SlotKKK + 1
        End If

        BOTHYO("加速")

        WaitCnt = 0

        Randomize()

        ' When IDnum is off, a spin counter shows a warning on the 70th spin and closes the form
        ' on the 101st.
        If IDnum = False Then TEST_cnt = TEST_cnt + 1 '試用版のカウンタ2009/08/25


        If TEST_cnt = 70 Then       ' 2009/08/25
            ANS = MsgBox("試用版の連続使用はできません。ご使用になりたい場合は商品をご購入してください。 " & vbCrLf &
                         "商品の購入方法はヘルプをご覧ください。" & vbCrLf &
                         "使用しない場合はソフトを消去してください。",
                         vbExclamation, "試用版の制限")

        End If


        If TEST_cnt > 100 Then       ' 2009/08/25
            ANS = MsgBox("試用版の連続使用はできません。ご使用になりたい場合は商品をご購入してください。 " & vbCrLf &
                         "使用しない場合はソフトを消去してください。" & vbCrLf &
                         "処理を終了します。",
                         vbCritical, "試用版の制限")
            Me.Close()
            Exit Sub
        End If

        ' Mode 4 takes the direction from RollSyu: 0 and 1 fix it, 2 flips it every spin and 3
        ' picks it at random. Other modes use task column 4 and write RollSyu from it.
        If DisPlayMode = 4 Then
            If RollSyu = 0 Then DrmForw = 0
            If RollSyu = 1 Then DrmForw = 1


            If RollSyu = 2 Then
                If DrmForw = 1 Then
                    DrmForw = 0
                Else
                    DrmForw = 1
                End If

            End If
            If RollSyu = 3 Then
                If Rnd() < 0.5 Then
                    DrmForw = 0
                Else
                    DrmForw = 1
                End If
            End If
        Else

            If DtkTsk(SlotKKK, 4) = 0 Then
                RollSyu = 0         '下方向
                DrmForw = 0
            Else
                RollSyu = 1         '上方向
                DrmForw = 1
            End If

        End If

        ' Data_Init zeroes the speeds before the targets are set, so every spin accelerates from
        ' rest.
        If DRMACT = False Then       'スロットの開始
            Data_Init()          '変数の初期化
            If DisPlayMode = 4 Then
                Data_cr2()
            Else
                SD1 = DtkTsk(SlotKKK, 1)
                SD2 = DtkTsk(SlotKKK, 2)
                SD3 = DtkTsk(SlotKKK, 3)

                StopPT = DtkTsk(SlotKKK, 5)
                LBCHECK.Text = DtkTsk(SlotKKK, 1) & " " & DtkTsk(SlotKKK, 2) & " " & DtkTsk(SlotKKK, 3) & " " & DtkTsk(SlotKKK, 4) _
                    & " " & DtkTsk(SlotKKK, 5) & " " & 1000 * WStrTime & " " & SlotKKK & " " & SlotKKKMAX
            End If


            REACH_STP = False

            If HonEnd = True Then Exit Sub

            CmdSample.Text = "*** 試用版のテスト中(" & SlotKKK & ") ***"

            開始 = timeGetTime()

            ' Set before the first wait or loop pumps messages, so no further start can slip in.
            DRMACT = True

            ' With StpFrsh on, the hit picture for frame SD1 (AtaGam index SD1 - 1) is loaded
            ' before the spin; TMR_BK3 later blinks PIC1 with it.
            If StpFrsh = True Then
                If SD1 = SD2 And SD2 = SD3 Then         '当りの場合
                    If AtaGamUse(SD1 - 1) = True And Trim(AtaGam(SD1 - 1)) <> "" Then
                        PIC1.Image = New Bitmap(Image.FromFile(AtaGam(SD1 - 1).Replace("\", "/")))
                    Else
                        PIC1.Image = Nothing
                    End If

                End If
            End If

            If DisPlayMode >= 2 Then
                ANS = -TMwaitMM(700 * WStrTime)
            End If

            ' Type 15 first shows all three drums on frame Drm_suu and keeps the real targets in
            ' PreSD; if SD1 is already Drm_suu there is nothing to change, so the spin runs as a
            ' plain reach.
            If StopPT = 15 Then                     'ハズレアタリ中止
                If SD1 = Drm_suu Then               '既にハズレだったら　数をそのままハズレ
                    StopPT = 1
                Else
                    PreSD1 = SD1
                    PreSD2 = SD2
                    PreSD3 = SD3
                    SD1 = Drm_suu
                    SD2 = Drm_suu
                    SD3 = Drm_suu

                End If
            End If

            ' Type 16 puts drums 1 and 2 one frame short of SD3 along the direction of travel; SD3
            ' 5 with direction 0 gives 4 and 4. DRM_RCHSTP8 later moves them on to 5 and restores
            ' PreSD.
            If StopPT = 16 Then

                PreSD1 = SD1
                PreSD2 = SD2
                PreSD3 = SD3

                If DrmForw = 0 Then
                    tmp = SD3 - 1
                    If tmp = 0 Then tmp = Drm_suu
                    SD1 = tmp
                    SD2 = tmp
                Else
                    tmp = SD3 + 1
                    If tmp > Drm_suu Then tmp = 1
                    SD1 = tmp
                    SD2 = tmp
                End If

            End If

            ' Blocks until all drums have stopped, or returns early with REACH_STP set and drum 3
            ' still moving.
            DrmMovAct()

            If REACH_STP = True Then

                Select Case StopPT

                    Case 1, 2
                        DRM_RCHSTP1()

                    Case 11
                        DRM_RCHSTP2()

                    ' Type 21 makes SD3 the frame right after SD2 along the direction of travel,
                    ' so DRM_RCHSTP3 can stop on SD2 and then slip on one frame.
                    Case 21

                        If DrmForw = 0 Then
                            SD3 = SD2 + 1
                            If SD3 > Drm_suu Then SD3 = 1
                        Else
                            SD3 = SD2 - 1
                            If SD3 = 0 Then SD3 = Drm_suu
                        End If
                        DRM_RCHSTP3()

                    ' Each of these types first stops drum 3 next to SD2 (or on SD3 for types 15
                    ' and 16) in DRM_RCHSTP4PRE, then runs the type's own movement.
                    Case 12, 22
                        DRM_RCHSTP4PRE()
                        DRM_RCHSTP4()

                    Case 13, 23
                        DRM_RCHSTP4PRE()
                        DRM_RCHSTP5()
                    Case 14, 24
                        DRM_RCHSTP4PRE()
                        DRM_RCHSTP6()

                    Case 15
                        DRM_RCHSTP4PRE()                        '中止前にドラム数を増やさない
                        DRM_RCHSTP7()

                    Case 16
                        DRM_RCHSTP4PRE()
                        DRM_RCHSTP8()

                End Select

            End If

            ' Shows the result and clears the per-spin flags; it returns at once when FcEnd is
            ' set.
            DRM_Stop()
        End If

        If FcEnd = True Then Me.Close()
    End Sub
    ''' <summary>
    ''' Places each drum on a random frame before the first spin. An out-of-range Vdat index, such
    ''' as Drm_suu above 16, lands in the handler, which ends the program.
    ''' </summary>
    Private Sub ImgSetInit()
        Dim HH1, HH2, HH3 As Integer
        Dim ANS As Long
        On Error GoTo DRMLIM

        Randomize()

        ' Rnd is below 1, so Int(Drm_suu * Rnd()) + 1 gives a value from 1 to Drm_suu.
        HH1 = Int(Drm_suu * Rnd()) + 1
        HH2 = Int(Drm_suu * Rnd()) + 1
        HH3 = Int(Drm_suu * Rnd()) + 1

        NTop1 = Vdat(HH1)
        NTop2 = Vdat(HH2)
        NTop3 = Vdat(HH3)

        DRMG(0).Left = 0
        DRMG(1).Left = DRM_W
        DRMG(2).Left = 2 * DRM_W

        DRMG(0).Top = NTop1
        DRMG(1).Top = NTop2
        DRMG(2).Top = NTop3

        Exit Sub

DRMLIM:
        ANS = MsgBox("ドラムデータ異常です。" & vbCrLf & "ドラムデータを再登録してください。", MsgBoxStyle.Exclamation)
        End                 '共通対策部品での発動はこれを入れる

    End Sub
    ''' <summary>
    ''' Moves all three drums on every pass and stops them in the order 1, 2, 3 through DrmActLevel.
    ''' Levels 1 to 4 accelerate and wait for the stop, 5 to 14 stop drum 1, 15 to 24 drum 2, 25 and
    ''' 26 decide on a reach, 27 to 35 stop drum 3, and 36 ends the loop. Each stop cuts the speed
    ''' as the remaining distance falls, then creeps at 3, 2 and 1 pixels below 80, 30 and 10 so the
    ''' last step lands exactly on Vdat.
    ''' </summary>
    Private Sub DrmMovAct()
        Dim Hit As Single
        Dim ST1, ST2, ST3, ANS As Long

        SndGO(0)                    '回転時のサウンド
        Waku_GO(0)

        DrmActLevel = 1
        NextDrmMovCnt = 0

        Do

            If FcEnd = True Then Exit Sub
            ANS = -TMwaitMM(回転間隔1)
            ' Distances to each target along the direction of travel, in pixels from 0 to HeGK -
            ' 1.
            If DrmForw = 0 Then

                ST1 = DrmSabun(NTop1, SD1, 0)

                ST2 = DrmSabun(NTop2, SD2, 0)
                ST3 = DrmSabun(NTop3, SD3, 0)

            Else
                ST1 = DrmSabun(NTop1, SD1, 1)
                ST2 = DrmSabun(NTop2, SD2, 1)
                ST3 = DrmSabun(NTop3, SD3, 1)

            End If

            NextDrmMovCnt = NextDrmMovCnt + 1

            ' Each pass changes at most one level; the move below then uses the speeds as they
            ' stand.
            Select Case DrmActLevel

                ' The drums join one after another: drum 1 alone for 動作間隔 passes, drum 2 from
                ' then, and drum 3 from 2 * 動作間隔; with 動作間隔 10, drum 3 starts on the 20th pass.
                Case 1
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 = NTopAdd1 + TopINC
                    If NextDrmMovCnt >= 動作間隔 Then DrmActLevel = 2

                Case 2
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 = NTopAdd1 + TopINC
                    If NTopAdd2 < TopSpeed2 Then NTopAdd2 = NTopAdd2 + TopINC

                    If NextDrmMovCnt >= 2 * 動作間隔 Then DrmActLevel = 3

                Case 3
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 = NTopAdd1 + TopINC
                    If NTopAdd2 < TopSpeed2 Then NTopAdd2 = NTopAdd2 + TopINC
                    If NTopAdd3 < TopSpeed3 Then NTopAdd3 = NTopAdd3 + TopINC

                    ' Level 4 begins when drum 3, the last to start, reaches top speed; only then
                    ' does the label switch to stop.
                    If NTopAdd3 >= TopSpeed3 Then
                        DrmActLevel = 4
                        If DRMSTP = False Then
                            If BotNow <> ストップ文字 Then BOTHYO("ストップ")
                        End If

                    End If

                    NextDrmMovCnt = 0

                ' Drum 1 stops on a press or 停止時間 seconds after the spin began, whichever comes
                ' first.
                Case 4
                    停止 = timeGetTime()
                    経過 = (停止 - 開始) / 1000
                    If DRMSTP = True Then
                        DrmActLevel = 5
                        If BotNow = ストップ文字 Then BOTHYO("減速")
                    End If

                    If (経過 > 停止時間) Then
                        DRMSTP = True
                        DrmActLevel = 5
                        If BotNow = ストップ文字 Then BOTHYO("減速")
                    End If

                ' Waits until drum 1 passes within one top-speed step of its target; level 6 then
                ' waits for the following approach, so the slow-down begins one to two frames out.
                Case 5
                    If Math.Abs(NTop1 - Vdat(SD1)) <= TopSpeed1 And Math.Abs(NTop1) > Vdat(SD1) Then
                        DrmActLevel = 6
                    End If

                Case 6
                    ' With HeSig 100 and TopSpeed1 40, the speed drops to 20 px between 200 and
                    ' 100 px out, then to 10 px below 100 (or straight to 3 if already under 80).
                    ' The next check, below 50, always falls under the 80-pixel shortcut, so it
                    ' goes to 3 px.
                    If HeSig < ST1 And ST1 < 2 * HeSig Then
                        NTopAdd1 = TopSpeed1 / 2
                        DrmActLevel = 7
                    End If

                Case 7
                    If ST1 < HeSig Then
                        NTopAdd1 = TopSpeed1 / 4
                        DrmActLevel = 8
                        If ST1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If

                    End If

                Case 8
                    If ST1 < (HeSig / 2) Then
                        NTopAdd1 = TopSpeed1 / 8
                        DrmActLevel = 9
                        If ST1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 9
                    If ST1 < (HeSig / 4) Then
                        NTopAdd1 = TopSpeed1 / 16
                        DrmActLevel = 10
                        If ST1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 10
                    If ST1 < (HeSig / 8) Then
                        NTopAdd1 = TopSpeed1 / 32
                        DrmActLevel = 11
                        If ST1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 11
                    If ST1 < 80 Then
                        NTopAdd1 = 3
                        DrmActLevel = 12
                    End If

                Case 12
                    If ST1 < 30 Then
                        NTopAdd1 = 2
                        DrmActLevel = 13
                    End If

                Case 13
                    If ST1 < 10 Then
                        NTopAdd1 = 1
                        DrmActLevel = 14
                    End If

                ' Drum 1 has stopped. With StopHow 1, drum 2 waits in level 15 for a second press;
                ' otherwise it starts braking at once.
                Case 14
                    If NTop1 = Vdat(SD1) Then

                        If StopHow = 1 Then             '停止方法ＮＯ

                            開始BT2 = timeGetTime()
                            DrmActLevel = 15
                        Else
                            DrmActLevel = 16
                        End If
                        NTopAdd1 = 0
                        SndGO(1)                    '停止時のサウンド
                    End If

                ' Drum 2 is released by the second press or 停止時間 seconds after drum 1 stopped.
                Case 15     '停止方法ＮＯ

                    If BotNow <> ストップ文字 Then BOTHYO("ストップ")

                    停止 = timeGetTime()
                    経過BT2 = (停止 - 開始BT2) / 1000

                    If DRMSTP2 = True Then
                        DrmActLevel = 16
                    End If

                    If (経過BT2 > 停止時間) Then
                        DRMSTP2 = True
                        DrmActLevel = 16
                    End If

                ' Drum 2 follows the same braking steps as drum 1, using ST2 and TopSpeed2.
                Case 16
                    If BotNow = ストップ文字 Then BOTHYO("減速")

                    If HeSig < ST2 And ST2 < 2 * HeSig Then
                        NTopAdd2 = TopSpeed2 / 2
                        DrmActLevel = 17
                    End If

                Case 17
                    If ST2 < HeSig Then
                        NTopAdd2 = TopSpeed2 / 4
                        DrmActLevel = 18
                        If ST2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If

                    End If

                Case 18
                    If ST2 < (HeSig / 2) Then
                        NTopAdd2 = TopSpeed2 / 8
                        DrmActLevel = 19
                        If ST2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If

                Case 19
                    If ST2 < (HeSig / 4) Then
                        NTopAdd2 = TopSpeed2 / 16
                        DrmActLevel = 20
                        If ST2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If

                Case 20
                    If ST2 < (HeSig / 8) Then
                        NTopAdd2 = TopSpeed2 / 32
                        DrmActLevel = 21
                        If ST2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If

                Case 21
                    If ST2 < 80 Then
                        NTopAdd2 = 3
                        DrmActLevel = 22
                    End If

                Case 22
                    If ST2 < 30 Then
                        NTopAdd2 = 2
                        DrmActLevel = 23
                    End If

                Case 23
                    If ST2 < 10 Then
                        NTopAdd2 = 1
                        DrmActLevel = 24
                    End If

                ' When drum 2 lands on drum 1's frame and that frame is below ReachCut, the reach
                ' sound and frame effect start instead of the plain stop sound.
                Case 24
                    If NTop2 = Vdat(SD2) Then
                        NTopAdd2 = 0
                        If StopHow = 1 Then '停止方法ＮＯ
                            開始BT3 = timeGetTime()
                            DrmActLevel = 25
                        Else
                            DrmActLevel = 26
                        End If

                        If SD1 = SD2 Then
                            If SD1 < ReachCut Then
                                SndGO(2)
                                Waku_GO(1)
                            Else
                                SndGO(1)                    '停止時のサウンド
                            End If
                        Else
                            SndGO(1)                    '停止時のサウンド
                        End If

                    End If

                Case 25     '停止方法ＮＯ

                    If BotNow <> ストップ文字 Then BOTHYO("ストップ")
                    停止 = timeGetTime()
                    経過BT3 = (停止 - 開始BT3) / 1000

                    If DRMSTP3 = True Then
                        DrmActLevel = 26
                    End If

                    If (経過BT3 > 停止時間) Then
                        DRMSTP3 = True
                        DrmActLevel = 26
                    End If

                ' A reach ends DrmMovAct here with drum 3 still at speed; DRM_Start hands it to
                ' the routine for StopPT, which measures time from 開始2.
                Case 26
                    If BotNow = ストップ文字 Then BOTHYO("減速")
                    DrmActLevel = 27
                    If SD1 = SD2 Then
                        If SD1 < ReachCut Then
                            REACH_STP = True
                            開始2 = timeGetTime()
                            Exit Sub
                        End If
                    End If

                ' Drum 3 brakes the same way; its landing at level 35 ends the loop.
                Case 27
                    If HeSig < ST3 And ST3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 2
                        DrmActLevel = 28
                    End If

                Case 28
                    If ST3 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 29
                        If ST3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33

                        End If

                    End If

                Case 29
                    If ST3 < (HeSig / 2) Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 30
                        If ST3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If

                Case 30
                    If ST3 < (HeSig / 4) Then
                        NTopAdd3 = TopSpeed3 / 16
                        DrmActLevel = 31
                        If ST3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If

                Case 31
                    If ST3 < (HeSig / 8) Then
                        NTopAdd3 = TopSpeed3 / 32
                        DrmActLevel = 32
                        If ST3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If

                Case 32
                    If ST3 < 80 Then
                        NTopAdd3 = 3
                        DrmActLevel = 33
                    End If

                Case 33
                    If ST3 < 30 Then
                        NTopAdd3 = 2
                        DrmActLevel = 34
                    End If

                Case 34
                    If ST3 < 10 Then
                        NTopAdd3 = 1
                        DrmActLevel = 35
                    End If

                Case 35
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 36
                        NTopAdd3 = 0
                    End If
            End Select

            ' Drums at speed 0 are moved too, by nothing. The wrap keeps Top within one turn:
            ' moving down past -HeGK adds HeGK and moving up past 0 subtracts it, so -1003 becomes
            ' -3 with HeGK 1000.
            If DrmForw = 0 Then

                NTop1 = NTop1 - NTopAdd1
                If NTop1 < -HeGK Then
                    NTop1 = NTop1 + HeGK
                End If
                NTop2 = NTop2 - NTopAdd2
                If NTop2 < -HeGK Then
                    NTop2 = NTop2 + HeGK
                End If
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then
                    NTop3 = NTop3 + HeGK
                End If
            Else
                NTop1 = NTop1 + NTopAdd1
                If NTop1 > 0 Then
                    NTop1 = NTop1 - HeGK
                End If
                NTop2 = NTop2 + NTopAdd2
                If NTop2 > 0 Then
                    NTop2 = NTop2 - HeGK
                End If
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If

            End If

            DRMG(0).Top = NTop1
            DRMG(1).Top = NTop2
            DRMG(2).Top = NTop3
            ' Lets the form repaint and lets stop presses, Escape and timers run between passes;
            ' the flags they set are read on the next pass.
            Application.DoEvents()
            If DrmActLevel = 36 Then Exit Sub
        Loop
    End Sub

    ''' <summary>
    ''' Plain reach for types 1 and 2. Drum 3 keeps the speed it had when drum 2 stopped until リーチ時間
    ''' seconds after 開始2, then brakes from two to four frames out and stops exactly on SD3.
    ''' </summary>
    Private Sub DRM_RCHSTP1()

        Dim ANS, ST3 As Long

        DrmActLevel = 19
        Do
            If FcEnd = True Then Exit Sub
            ANS = -TMwaitMM(回転間隔3)         '総合タイマー

            'リーチ表示
            If DrmForw = 0 Then       '下方向
                ST3 = DrmSabun(NTop3, SD3, 0)
            Else
                ST3 = DrmSabun(NTop3, SD3, 1)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (停止2 - 開始2) / 1000
                    ' A third stop press cuts the reach short.
                    If (経過2 >= リーチ時間) Then DrmActLevel = 20
                    If DRMSTP3 = True Then DrmActLevel = 20

                Case 20
                    ' With HeSig 100 and TopSpeed3 40, the speed is 10 px from 400 down to 200 px
                    ' out, about 6.7 px below 200, and 4 px below 100, then steps down through 3,
                    ' 2 and 1 pixels.
                    If 2 * HeSig < ST3 And ST3 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 4
                    End If

                Case 21
                    If ST3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 6
                        DrmActLevel = 22
                        If ST3 < HeSig Then
                            NTopAdd3 = 4
                            DrmActLevel = 23

                        End If
                    End If

                Case 22
                    If ST3 < HeSig Then
                        NTopAdd3 = 4
                        DrmActLevel = 23
                        If ST3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If ST3 < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If

                Case 23
                    If ST3 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                        If ST3 < 80 Then
                            NTopAdd3 = 2
                            DrmActLevel = 25
                        End If
                    End If

                Case 24
                    If ST3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If

                Case 25
                    If ST3 < 30 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If

                Case 26
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 27
                        NTopAdd3 = 0
                    End If
            End Select

            If DrmForw = 0 Then

                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then
                    NTop3 = NTop3 + HeGK
                End If
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If

            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 27 Then Exit Sub
        Loop
    End Sub

    ''' <summary>
    ''' Shows the result and resets the spin. A hit, with all three targets equal, sets WIN_NO to
    ''' the frame, starts the hit frame effect, and blinks or waits for アタリ静止時間. A miss waits
    ''' ハズレ静止時間 and reports 17 after a reach and 18 otherwise. SltHyo is shown modally when the
    ''' matching display option is on.
    ''' </summary>
    Private Sub DRM_Stop()
        Dim ANS As Long

        If FcEnd = True Then Exit Sub
        BOTHYO("停止")
        If SD1 = SD2 And SD2 = SD3 Then
            WIN_NO = SD1                                    '20170502 IF分を統合TG単Ｇ共通にするため
            Waku_GO(2)                                      '20170106
            If SD1 = 1 Then
                SndGO(5)                                    '20170106
            Else
                SndGO(4)                                    '20170106
            End If

            ' TMR_BK3_Tick turns itself off after アタリ静止時間 seconds; this loop keeps messages
            ' flowing until then so the blink can run.
            If StpFrsh = True Then

                開始9 = timeGetTime()
                TMR_BK3.Enabled = True

                Do
                    Application.DoEvents()
                    If TMR_BK3.Enabled = False Then Exit Do

                Loop

            Else
                ANS = -TMwaitMM(1000 * アタリ静止時間)
            End If

            Waku_STP()      '20170106
            ANS = -TMwaitMM(100)
            '当りの場合に表示
            If アタリ表示 = True Then
                SltHyo.ShowDialog()
            End If


        Else
            SndGO(3)                                        '20170106
            Waku_STP()
            ANS = -TMwaitMM(1000 * ハズレ静止時間)
            If ハズレ表示 = True Then                       '2010/04/01
                If REACH_STP = True Then
                    WIN_NO = 17
                Else
                    WIN_NO = 18
                End If
                SltHyo.ShowDialog()
            End If


            ' WIN_NO is set again so it holds 17 or 18 even when the miss screen is off.
            If REACH_STP = True Then                        '2010/05/06
                WIN_NO = 17
            Else
                WIN_NO = 18
            End If

        End If

        ' Clears the flags for the next spin; with DRMACT false, the handlers and DispTmr may
        ' start another.
        NiniAtari = 0           '20回告知バックアップ用     20170105
        DRMACT = False
        DRMSTP = False
        REACH_STP = False
        DRMSTP2 = False
        DRMSTP3 = False
        MltGoSuu = 1


        WaitCnt = 0

        BOTHYO("スタート")

    End Sub
    ''' <summary>
    ''' Switches the start and stop state shown to the user: BotNow takes the matching label text
    ''' and the pointer changes, and start and stop also repaint the frame colour. An unknown name
    ''' changes nothing.
    ''' </summary>
    Private Sub BOTHYO(BotDM As String)
        Select Case BotDM
            Case "ストップ"
                BotNow = ストップ文字
                ' The icon files are read from the program folder on every call.
                Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "\stop2.ico")
            Case "加速"
                BotNow = 加速文字
                Cursor = System.Windows.Forms.Cursors.No
            Case "スタート"
                WakuPaintStart()
                BotNow = スタート文字
                Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "\go2.ico")
            Case "減速"
                BotNow = 減速文字
                Cursor = System.Windows.Forms.Cursors.No

            Case "停止"
                WakuPaintStop()
                BotNow = 停止文字
                Cursor = System.Windows.Forms.Cursors.No

            Case Else
        End Select

    End Sub
    ''' <summary>
    ''' Type 11 starts like the plain reach, without the early stop press, then overshoots. After
    ''' landing on SD3 and a short pause, drum 3 runs on at 1 pixel per pass for about DRM_H / 3
    ''' passes, then creeps back at -1 until it is on SD3 again; with DRM_H 120 that is about 40
    ''' pixels out and back.
    ''' </summary>
    Private Sub DRM_RCHSTP2()                   ' リーチ　に足りる
        ' This local WaitDM counts the overshoot passes, starts at 0 on each call, and hides the
        ' field of the same name.
        Dim ANS, ST3, WaitDM As Long

        DrmActLevel = 19
        Do
            If FcEnd = True Then Exit Sub
            ANS = -TMwaitMM(回転間隔3)         '総合タイマー

            'リーチ表示
            If DrmForw = 0 Then       '下方向
                ST3 = DrmSabun(NTop3, SD3, 0)
            Else
                ST3 = DrmSabun(NTop3, SD3, 1)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (停止2 - 開始2) / 1000

                    If (経過2 >= リーチ時間) Then DrmActLevel = 20

                Case 20
                    If 2 * HeSig < ST3 And ST3 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If

                Case 21
                    If ST3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22

                        If ST3 < HeSig Then
                            NTopAdd3 = TopSpeed3 / 8
                            DrmActLevel = 23
                        End If
                    End If

                Case 22
                    If ST3 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If ST3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If ST3 < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If

                Case 23
                    If ST3 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                        If ST3 < 80 Then
                            NTopAdd3 = 2
                            DrmActLevel = 25
                        End If
                    End If

                Case 24
                    If ST3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If

                Case 25
                    If ST3 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If

                Case 26
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 27
                        ANS = -TMwaitMM(200)
                    End If

                Case 27 '逆移動
                    WaitDM = WaitDM + 1
                    If WaitDM >= (DRM_H / 3) Then
                        NTopAdd3 = -1
                        DrmActLevel = 28
                    End If

                Case 28
                    If NTop3 = Vdat(SD3) Then
                        NTopAdd3 = 0
                        DrmActLevel = 29
                    End If
            End Select

            ' The speed can be negative here, so each wrap is tied to the sign of NTopAdd3, and a
            ' backward step past an edge wraps the other way.
            If DrmForw = 0 Then

                NTop3 = NTop3 - NTopAdd3

                If NTop3 < -HeGK And NTopAdd3 >= 0 Then
                    NTop3 = NTop3 + HeGK
                End If

                If NTop3 > 0 And NTopAdd3 < 0 Then
                    NTop3 = NTop3 - HeGK
                End If

            Else

                NTop3 = NTop3 + NTopAdd3

                If NTop3 > 0 And NTopAdd3 >= 0 Then
                    NTop3 = NTop3 - HeGK
                End If

                If NTop3 < -HeGK And NTopAdd3 < 0 Then
                    NTop3 = NTop3 + HeGK
                End If

            End If

            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 29 Then Exit Sub
        Loop
    End Sub


    ''' <summary>
    ''' Stops drum 3 first on SD2 (or on frame 1 when SD2 exceeds Drm_suu), pauses, then moves on at
    ''' 3, 2 and 1 pixels until it lands on SD3.
    ''' </summary>
    Private Sub DRM_RCHSTP2A()                   ' リーチ　に足りる
        Dim ANS, ST3 As Long
        Dim Wk_SD2 As Integer
        Dim ZWSPD As Single

        DrmActLevel = 19

        Wk_SD2 = SD2
        If Wk_SD2 > Drm_suu Then Wk_SD2 = 1


        Do
            If FcEnd = True Then Exit Sub
            ANS = -TMwaitMM(回転間隔3)         '総合タイマー

            If DrmForw = 0 Then       '下方向
                ST3 = DrmSabun(NTop3, Wk_SD2, 0)
            Else
                ST3 = DrmSabun(NTop3, Wk_SD2, 1)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (停止2 - 開始2) / 1000
                    If (経過2 >= リーチ時間) Then DrmActLevel = 20

                Case 20
                    If 2 * HeSig < ST3 And ST3 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If

                Case 21
                    If ST3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22
                        If ST3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24

                        End If
                    End If

                Case 22
                    If ST3 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If ST3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24

                        End If
                    End If

                Case 23
                    If ST3 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                    End If

                Case 24
                    If ST3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If

                Case 25
                    If ST3 < 40 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If

                Case 26
                    If NTop3 = Vdat(Wk_SD2) Then
                        DrmActLevel = 27
                        ANS = -TMwaitMM(200)
                        Wk_SD2 = SD3
                        NTopAdd3 = 3
                    End If
                Case 27
                    If ST3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 28
                    End If
                Case 28
                    If ST3 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 29
                    End If
                Case 29
                    If NTop3 = Vdat(SD3) Then
                        NTopAdd3 = 0
                        DrmActLevel = 30
                    End If
            End Select

            If DrmForw = 0 Then

                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then
                    NTop3 = NTop3 + HeGK
                End If

            Else

                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If

            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 30 Then Exit Sub
        Loop
    End Sub

    ''' <summary>
    ''' Type 15: after DRM_RCHSTP4PRE, all three drums move as one block using NTop3 and stop in
    ''' turn on PreSD3 and a random decoy frame. Once リーチ時間 + 3 seconds have passed since 開始2, the
    ''' next stop is on PreSD3 and ends the routine; drums 1 and 2 then take drum 3's Top, and SD1
    ''' to SD3 get the real targets back.
    ''' </summary>
    Private Sub DRM_RCHSTP7()                   ' 外から来る
        Dim ANS, ST3 As Long
        Dim Wk_SD2 As Integer
        Dim WKD As Boolean
        Dim WK00 As Boolean
        Dim Wk_SD3 As Integer
        Randomize()

        Do
            Wk_SD2 = Int(Rnd() * Drm_suu) + 1
            If Wk_SD2 <> PreSD3 Then Exit Do
            Application.DoEvents()
        Loop


        ' WKD decides at random whether the first move lands on the real frame or the decoy.
        If Rnd() < 0.5 Then WKD = True Else WKD = False              'ディスプレイを二度回さない場合 in Rnd・・・   '2009/09/26

        WK00 = False

        Do

            DrmActLevel = 20


            ' WKD flips both ways here, so the targets alternate from one move to the next.
            If WKD = True Then      '既に周した場合
                Wk_SD3 = PreSD3
                WKD = False
            Else
                Wk_SD3 = Wk_SD2
                WKD = True
            End If

            停止2 = timeGetTime()
            経過2 = (停止2 - 開始2) / 1000
            ' The time is checked once per move, before the drums leave, so the routine can run
            ' past the limit by one full move.
            If (経過2 >= (リーチ時間 + 3)) Then
                WK00 = True
                Wk_SD3 = PreSD3
            End If



            Do

                If FcEnd = True Then Exit Sub                        '処理終了
                ANS = -TMwaitMM(回転間隔3)         '総合タイマー
                If DrmForw = 0 Then                      '下方向の場合

                    ST3 = DrmSabun(NTop3, Wk_SD3, 0)
                Else
                    ST3 = DrmSabun(NTop3, Wk_SD3, 1)
                End If

                Select Case DrmActLevel     'ハズレ終了

                    ' Each move first accelerates by TopINC up to twice TopSpeed3, then waits
                    ' until the drum is within that speed of the target before braking.
                    Case 20
                        If NTopAdd3 < 2 * TopSpeed3 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If

                    Case 21
                        If (Math.Abs(NTop3 - Vdat(Wk_SD3)) <= 2 * TopSpeed3) And (Math.Abs(NTop3) > Vdat(Wk_SD3)) Then
                            DrmActLevel = 22
                        End If

                    Case 22
                        If HeSig < ST3 And ST3 < 2 * HeSig Then
                            DrmActLevel = 23
                            NTopAdd3 = TopSpeed3 / 2
                        End If

                    Case 23
                        If ST3 < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                            If ST3 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If


                        End If
                    Case 24
                        If ST3 < (HeSig / 2) Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If ST3 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If

                        End If
                    Case 25
                        If ST3 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26

                        End If
                    Case 26
                        If ST3 < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27

                        End If

                    Case 27
                        If ST3 < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28

                        End If

                    Case 28
                        If NTop3 = Vdat(Wk_SD3) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            ANS = -TMwaitMM(200)
                        End If

                End Select

                If DrmForw = 0 Then
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < -HeGK Then
                        NTop3 = NTop3 + HeGK
                    End If
                Else
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then
                        NTop3 = NTop3 - HeGK
                    End If

                End If
                ' All three pictures take NTop3, so they show the same frame while this runs.
                DRMG(0).Top = NTop3
                DRMG(1).Top = NTop3
                DRMG(2).Top = NTop3
                Application.DoEvents()

                If DrmActLevel = 29 Then Exit Do
            Loop

            Application.DoEvents()


            ' Only the stop that followed a passed time check ends the routine.
            If DrmActLevel = 29 And WK00 = True Then

                NTop1 = NTop3
                NTop2 = NTop3
                SD1 = PreSD1
                SD2 = PreSD2
                SD3 = PreSD3


                Exit Do


            End If

        Loop

    End Sub

    ''' <summary>
    ''' Type 16: with drum 3 on SD3 and drums 1 and 2 one frame short, the frame effect pauses for
    ''' 1000, restarts as a reach, and drums 1 and 2 creep together at 3, 2 and 1 pixels until they
    ''' also show SD3. SD1 to SD3 then get the real targets from PreSD.
    ''' </summary>
    Private Sub DRM_RCHSTP8()


        Dim ANS, ST1 As Long

        Dim HH1, PreSD3A As Integer

        Randomize()

        Waku_STP()      '020170106

        ANS = -TMwaitMM(1000)

        Waku_GO(1)        '20170105

        DrmActLevel = 20

        PreSD3A = SD3

        ' Starts at 3 pixels at once; the whole distance is one frame.
        NTopAdd1 = 3

        Do

            If FcEnd = True Then Exit Sub
            ANS = -TMwaitMM(回転間隔3)         '総合タイマー
            If DrmForw = 0 Then                         '下方向の場合
                ST1 = DrmSabun(NTop1, PreSD3A, 0)
            Else
                ST1 = DrmSabun(NTop1, PreSD3A, 1)
            End If
            Select Case DrmActLevel     'ハズレ終了

                Case 20
                    If ST1 < 100 Then
                        NTopAdd1 = 3
                        DrmActLevel = 21
                    End If

                Case 21
                    If ST1 < 50 Then
                        NTopAdd1 = 2
                        DrmActLevel = 22
                    End If

                Case 22
                    If ST1 < 20 Then
                        NTopAdd1 = 1
                        DrmActLevel = 23

                    End If

                Case 23
                    If NTop1 = Vdat(PreSD3A) Then
                        DrmActLevel = 24
                        NTopAdd1 = 0
                        ANS = -TMwaitMM(200)
                    End If

            End Select

            If DrmForw = 0 Then
                NTop1 = NTop1 - NTopAdd1
                If NTop1 < -HeGK Then
                    NTop1 = NTop1 + HeGK
                End If
            Else
                NTop1 = NTop1 + NTopAdd1
                If NTop1 > 0 Then
                    NTop1 = NTop1 - HeGK
                End If
            End If


            ' Drum 2 is drawn at drum 1's Top, so NTop2 is only copied when the routine ends.
            DRMG(0).Top = NTop1
            DRMG(1).Top = NTop1

            Application.DoEvents()

            If DrmActLevel = 24 Then

                NTop2 = NTop1
                SD1 = PreSD1
                SD2 = PreSD2
                SD3 = PreSD3

                Exit Do

            End If

        Loop

    End Sub
    ''' <summary>
    ''' Type 21: drum 3 first stops on SD2, which looks like a match, and pauses. It then gathers
    ''' speed (+1 per pass while more than half a frame away) and slips on one frame to SD3. With
    ''' HeSig 100, the speed climbs from 2 to 10 while the distance falls from 100 to 46, then drops
    ''' to 2 and 1 for the last pixels.
    ''' </summary>
    Private Sub DRM_RCHSTP3()                   ' リーチ　に足りる
        Dim ANS, ST3 As Long
        Dim Wk_SD2 As Integer
        Dim ZWSPD As Single

        DrmActLevel = 19

        Wk_SD2 = SD2


        Do

            If FcEnd = True Then Exit Sub
            ANS = -TMwaitMM(回転間隔3)         '総合タイマー

            If DrmForw = 0 Then       '下方向
                ST3 = DrmSabun(NTop3, Wk_SD2, 0)
            Else
                ST3 = DrmSabun(NTop3, Wk_SD2, 1)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (停止2 - 開始2) / 1000

                    If (経過2 >= リーチ時間) Then DrmActLevel = 20

                Case 20
                    If 2 * HeSig < ST3 And ST3 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If

                Case 21
                    If ST3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22
                    End If

                Case 22
                    If ST3 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If ST3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If ST3 < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If

                Case 23
                    If ST3 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                    End If

                Case 24
                    If ST3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If

                Case 25
                    If ST3 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If

                ' Wk_SD2 moves to the next frame along the direction of travel, which is the SD3
                ' that DRM_Start set for this type.
                Case 26
                    If NTop3 = Vdat(Wk_SD2) Then
                        DrmActLevel = 27
                        ANS = -TMwaitMM(200)

                        If DrmForw = 0 Then
                            Wk_SD2 = SD2 + 1
                            If Wk_SD2 > Drm_suu Then Wk_SD2 = 1
                        Else
                            Wk_SD2 = SD2 - 1
                            If Wk_SD2 = 0 Then Wk_SD2 = Drm_suu
                        End If


                    End If

                Case 27
                    If ST3 > (HeSig / 2) Then
                        NTopAdd3 = NTopAdd3 + 1
                    Else
                        DrmActLevel = 28
                    End If

                Case 28
                    If ST3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 29
                    End If

                Case 29
                    If ST3 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 30
                    End If

                Case 30
                    If NTop3 = Vdat(Wk_SD2) Then
                        DrmActLevel = 31
                        NTopAdd3 = 0
                    End If
            End Select

            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then
                    NTop3 = NTop3 + HeGK
                End If
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If
            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 31 Then Exit Sub
        Loop
    End Sub

    ''' <summary>
    ''' Common first stop for types 12 to 16. Drum 3 brakes from its current speed onto a frame next
    ''' to SD2, picked at random on either side with wrap (5 becomes 4 or 6, and 1 may become
    ''' Drm_suu).
    ''' </summary>
    Private Sub DRM_RCHSTP4PRE()
        Dim ANS, ST3 As Long
        Dim Wk_SD2 As Integer
        Dim ZWSPD As Single

        DrmActLevel = 50
        Randomize()

        If Rnd() < 0.5 Then
            Wk_SD2 = SD2 + 1
        Else
            Wk_SD2 = SD2 - 1
        End If


        If Wk_SD2 = 0 Then Wk_SD2 = Drm_suu
        If Wk_SD2 > Drm_suu Then Wk_SD2 = 1
        ' For types 15 and 16, this stop is on SD3 itself, as prepared by DRM_Start.
        If StopPT = 15 Then Wk_SD2 = SD3
        If StopPT = 16 Then Wk_SD2 = SD3

        Do

            If FcEnd = True Then Exit Sub
            ANS = -TMwaitMM(回転間隔3)         '総合タイマー

            If DrmForw = 0 Then       '下方向
                ST3 = DrmSabun(NTop3, Wk_SD2, 0)
            Else
                ST3 = DrmSabun(NTop3, Wk_SD2, 1)
            End If

            Select Case DrmActLevel
                Case 50
                    If HeSig < ST3 And ST3 < 2 * HeSig Then
                        DrmActLevel = 51
                        NTopAdd3 = TopSpeed3 / 2
                    End If

                Case 51
                    If ST3 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 52
                        If ST3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 53
                        End If
                    End If

                Case 52
                    If ST3 < 80 Then
                        NTopAdd3 = 3
                        DrmActLevel = 53
                    End If

                Case 53
                    If ST3 < 30 Then
                        NTopAdd3 = 2
                        DrmActLevel = 54
                    End If

                Case 54
                    If ST3 < 10 Then
                        NTopAdd3 = 1
                        DrmActLevel = 55
                    End If

                Case 55
                    If NTop3 = Vdat(Wk_SD2) Then
                        DrmActLevel = 56
                        NTopAdd3 = 0
                    End If
            End Select

            If DrmForw = 0 Then

                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then
                    NTop3 = NTop3 + HeGK
                End If
            Else

                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If
            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 56 Then Exit Do
        Loop
        If StopPT = 15 Then ANS = -TMwaitMM(200)
    End Sub
    ''' <summary>
    ''' Types 12 and 22: drum 3 makes repeated moves, each accelerating to twice TopSpeed3 and
    ''' braking to an exact stop. The first move stops on SD2 and later ones on the neighbour
    ''' Wk_SD2; once リーチ時間 + 3 seconds have passed since 開始2, the next move goes to SD3 and ends the
    ''' routine.
    ''' </summary>
    Private Sub DRM_RCHSTP4()
        Dim ANS, ST3 As Long
        Dim Wk_SD2 As Integer
        Dim Wk_SD3 As Integer
        Dim ZWSPD As Single
        Dim WKD As Boolean
        Dim WK00 As Boolean

        Randomize()

        If Rnd() < 0.5 Then
            Wk_SD2 = SD2 + 1
        Else
            Wk_SD2 = SD2 - 1
        End If

        If Wk_SD2 = 0 Then Wk_SD2 = Drm_suu
        If Wk_SD2 > Drm_suu Then Wk_SD2 = 1             'ディフォルトはWk_SD2 = 1 20170919

        WKD = True  '既に周した場合

        WK00 = False

        Do
            DrmActLevel = 20

            ' WKD is cleared after the first move and not set again here, so every later move
            ' targets Wk_SD2.
            If WKD = True Then      '既に周した場合
                Wk_SD3 = SD2
                WKD = False
            Else
                Wk_SD3 = Wk_SD2
            End If


            停止2 = timeGetTime()
            経過2 = (停止2 - 開始2) / 1000
            If (経過2 >= (リーチ時間 + 3)) Then
                WK00 = True
                Wk_SD3 = SD3
            End If

            Do

                If FcEnd = True Then Exit Sub
                ANS = -TMwaitMM(回転間隔3)         '総合タイマー
                If DrmForw = 0 Then       '下方向
                    ST3 = DrmSabun(NTop3, Wk_SD3, 0)
                Else
                    ST3 = DrmSabun(NTop3, Wk_SD3, 1)
                End If

                Select Case DrmActLevel     'ハズレ終了

                    Case 20
                        If NTopAdd3 < 2 * TopSpeed3 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        If (Math.Abs(NTop3 - Vdat(Wk_SD3)) <= 2 * TopSpeed3) And (Math.Abs(NTop3) > Vdat(Wk_SD3)) Then
                            DrmActLevel = 22
                        End If

                    ' Level 22 only waits; braking starts at level 23, one frame out.
                    Case 22
                        If HeSig < ST3 And ST3 < 2 * HeSig Then
                            DrmActLevel = 23
                        End If

                    Case 23
                        If ST3 < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                        End If

                    Case 24
                        If ST3 < (HeSig / 2) Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If ST3 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If ST3 < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If

                        End If

                    Case 25
                        If ST3 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26

                        End If

                    Case 26
                        If ST3 < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If

                    Case 27
                        If ST3 < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If

                    Case 28
                        If NTop3 = Vdat(Wk_SD3) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            ANS = -TMwaitMM(200)
                        End If
                End Select

                If DrmForw = 0 Then
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < -HeGK Then
                        NTop3 = NTop3 + HeGK
                    End If
                Else
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then
                        NTop3 = NTop3 - HeGK
                    End If

                End If
                DRMG(2).Top = NTop3
                Application.DoEvents()
                If DrmActLevel = 29 Then Exit Do
            Loop


            If DrmActLevel = 29 And WK00 = True Then

                Exit Do

            End If

            Application.DoEvents()

        Loop

    End Sub


    ''' <summary>
    ''' Types 13 and 23: the same repeated moves as DRM_RCHSTP4, but drum 3 runs against DrmForw,
    ''' and the targets alternate between SD2 and Wk_SD2 until the time limit sends it to SD3.
    ''' </summary>
    Private Sub DRM_RCHSTP5()
        Dim ANS, ST3 As Long
        Dim Wk_SD2 As Integer
        Dim Wk_SD3 As Integer
        Dim ZWSPD As Single
        Dim WKD As Boolean
        Dim WK00 As Boolean

        Randomize()

        If Rnd() < 0.5 Then
            Wk_SD2 = SD2 + 1
        Else
            Wk_SD2 = SD2 - 1
        End If

        If Wk_SD2 = 0 Then Wk_SD2 = Drm_suu
        If Wk_SD2 > Drm_suu Then Wk_SD2 = 1


        WKD = True  '既に周した場合

        WK00 = False

        Do
            DrmActLevel = 20

            If WKD = True Then      '既に周した場合
                Wk_SD3 = SD2
                WKD = False
            Else
                Wk_SD3 = Wk_SD2
                WKD = True
            End If


            停止2 = timeGetTime()
            経過2 = (停止2 - 開始2) / 1000
            If (経過2 >= (リーチ時間 + 3)) Then
                WK00 = True
                Wk_SD3 = SD3
            End If

            Do

                If FcEnd = True Then Exit Sub
                ANS = -TMwaitMM(回転間隔3)         '総合タイマー

                ' The distance mode is the opposite of DrmForw to match the reversed movement
                ' below, so ST3 is still the distance ahead.
                If DrmForw = 0 Then       '下方向
                    ST3 = DrmSabun(NTop3, Wk_SD3, 1)
                Else
                    ST3 = DrmSabun(NTop3, Wk_SD3, 0)
                End If

                Select Case DrmActLevel     'ハズレ終了

                    Case 20
                        If NTopAdd3 < 2 * TopSpeed3 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        If (Math.Abs(NTop3 - Vdat(Wk_SD3)) <= 2 * TopSpeed3) And (Math.Abs(NTop3) > Vdat(Wk_SD3)) Then
                            DrmActLevel = 22
                        End If

                    Case 22
                        If HeSig < ST3 And ST3 < 2 * HeSig Then
                            DrmActLevel = 23
                        End If

                    Case 23
                        If ST3 < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                        End If

                    Case 24
                        If ST3 < (HeSig / 2) Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If ST3 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If ST3 < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If

                        End If

                    Case 25
                        If ST3 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26

                        End If

                    Case 26
                        If ST3 < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If

                    Case 27
                        If ST3 < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If

                    Case 28
                        If NTop3 = Vdat(Wk_SD3) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            ANS = -TMwaitMM(200)
                        End If
                End Select

                If DrmForw = 0 Then ' 上
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then
                        NTop3 = NTop3 - HeGK
                    End If
                Else
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < -HeGK Then
                        NTop3 = NTop3 + HeGK
                    End If
                End If
                DRMG(2).Top = NTop3
                Application.DoEvents()
                If DrmActLevel = 29 Then Exit Do
            Loop

            Application.DoEvents()


            If DrmActLevel = 29 And WK00 = True Then

                Exit Do

            End If

        Loop

    End Sub
    ''' <summary>
    ''' Types 14 and 24: like DRM_RCHSTP5, but UD1 flips after every stop, so drum 3 swings back and
    ''' forth, starting against DrmForw, until the time limit sends it to SD3.
    ''' </summary>
    Private Sub DRM_RCHSTP6()
        Dim ANS, ST3 As Long
        Dim Wk_SD2 As Integer
        Dim Wk_SD3 As Integer
        Dim ZWSPD As Single
        Dim WKD As Boolean
        Dim WK00 As Boolean
        Dim UD1 As Boolean

        Randomize()

        If Rnd() < 0.5 Then
            Wk_SD2 = SD2 + 1
        Else
            Wk_SD2 = SD2 - 1
        End If

        If Wk_SD2 = 0 Then Wk_SD2 = Drm_suu
        If Wk_SD2 > Drm_suu Then Wk_SD2 = 1          'ディフォルトはなし → Wk_SD2 = 1　20170912

        WKD = True  '既に周した場合

        WK00 = False

        ' UD1 false makes NTop rise and measures with mode 1; true makes it fall and measures with
        ' mode 0.
        If DrmForw = 0 Then
            UD1 = False
        Else
            UD1 = True
        End If

        Do
            DrmActLevel = 20

            If WKD = True Then      '既に周した場合
                Wk_SD3 = SD2
                WKD = False
            Else
                Wk_SD3 = Wk_SD2
                WKD = True
            End If


            停止2 = timeGetTime()
            経過2 = (停止2 - 開始2) / 1000
            If (経過2 >= (リーチ時間 + 3)) Then
                WK00 = True
                Wk_SD3 = SD3
            End If

            Do
                If FcEnd = True Then Exit Sub
                ANS = -TMwaitMM(回転間隔3)         '総合タイマー
                If UD1 = False Then
                    ST3 = DrmSabun(NTop3, Wk_SD3, 1)
                End If

                If UD1 = True Then
                    ST3 = DrmSabun(NTop3, Wk_SD3, 0)
                End If

                Select Case DrmActLevel     'ハズレ終了

                    Case 20
                        If NTopAdd3 < 2 * TopSpeed3 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        If (Math.Abs(NTop3 - Vdat(Wk_SD3)) <= 2 * TopSpeed3) And (Math.Abs(NTop3) > Vdat(Wk_SD3)) Then
                            DrmActLevel = 22
                        End If

                    Case 22
                        If HeSig < ST3 And ST3 < 2 * HeSig Then
                            DrmActLevel = 23
                        End If

                    Case 23
                        If ST3 < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                            If ST3 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If

                        End If

                    Case 24
                        If ST3 < (HeSig / 2) Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If ST3 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If ST3 < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If

                        End If

                    Case 25
                        If ST3 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26

                        End If

                    Case 26
                        If ST3 < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If

                    Case 27
                        If ST3 < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If

                    Case 28
                        If NTop3 = Vdat(Wk_SD3) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            ANS = -TMwaitMM(200)
                        End If
                End Select

                If UD1 = False Then
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then
                        NTop3 = NTop3 - HeGK
                    End If
                End If
                If UD1 = True Then
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < -HeGK Then
                        NTop3 = NTop3 + HeGK
                    End If
                End If

                DRMG(2).Top = NTop3
                Application.DoEvents()
                If DrmActLevel = 29 Then Exit Do
            Loop

            Application.DoEvents()

            If UD1 = False Then
                UD1 = True
            Else
                UD1 = False
            End If


            If DrmActLevel = 29 And WK00 = True Then

                Exit Do

            End If

        Loop

    End Sub


    ''' <summary>
    ''' Random targets for mode 4: each drum gets a frame from 1 to Drm_suu, drum 2 may be forced
    ''' onto drum 1 for a reach, drum 3 is redrawn until it differs from drum 2, and StopPT is set
    ''' to a plain or special reach type.
    ''' </summary>
    Private Sub Data_cr2()

        Randomize()

        SD1 = Int(Drm_suu * Rnd()) + 1
        SD2 = Int(Drm_suu * Rnd()) + 1
        SD3 = Int(Drm_suu * Rnd()) + 1

        Dim TPJ, TPJK As Integer

        Randomize()
        ' TPJ is the natural chance, in percent, that drums 1 and 2 match; 10 frames give 10. Only
        ' a larger リーチ確率 forces a match: with 30, a roll under 30 copies SD1 into SD2.
        TPJ = Int(100 * (1 / Drm_suu))
        TPJK = Int(100 * (Rnd()))

        If TPJ < リーチ確率 Then
            If TPJK < リーチ確率 Then
                SD2 = SD1
            End If
        End If

        If SD2 = SD1 Then           '2010/04/19
            StopPT = 2 '20170110
        End If

        ' Drum 3 never equals drum 2 when this loop ends.
        Do While SD2 = SD3
            SD3 = Int(Drm_suu * Rnd()) + 1
        Loop

        OutMatch = True

        ' Refreshes the count and weight arrays from KAKURND1.REC before the type is chosen.
        Call RndRelRead_MAIN()

        Dim WAT As Boolean
        Dim SRND, KRND As Integer
        If SD1 = SD2 And SD2 = SD3 Then
            WAT = True
            StopPT = 1 '20170110
        Else
            WAT = False
            StopPT = 2 '20170110
        End If

        ' At or above ReachCut, no special type is picked and StopPT keeps the value set above.
        If SD1 >= ReachCut Then Exit Sub
        Randomize()
        KRND = Int(100 * Rnd())

        ' Two rolls from 0 to 99: KRND under 特殊リーチ allows a special type, and SRND picks one
        ' against running sums of SpKakuRL. With SpKakuRL(6) to (8) of 30, 30 and 20, values 0 to
        ' 30 give 21, 31 to 60 give 22, 61 to 80 give 23 and higher values give 24. The tests use
        ' <=, so SRND 0 picks the first type even when its weight is 0.
        If KRND < 特殊リーチ Then
            ' 特殊リーチの台数表示様変更
            SRND = Int(100 * Rnd())
            If WAT = True Then          '1: 2: 11  20: wat=trueの時 並行にする
                If SRND <= SpKakuRL(0) Then
                    StopPT = 11
                    Exit Sub
                    '下降
                ElseIf SRND <= (SpKakuRL(0) + SpKakuRL(1)) Then
                    StopPT = 12
                    Exit Sub
                    '上昇
                ElseIf SRND <= (SpKakuRL(0) + SpKakuRL(1) + SpKakuRL(2)) Then
                    StopPT = 13
                    Exit Sub
                    '中心を確認して戻る
                ElseIf SRND <= (SpKakuRL(0) + SpKakuRL(1) + SpKakuRL(2) + SpKakuRL(3)) Then
                    StopPT = 14
                    Exit Sub
                    '一度ハズレ表示した後で
                ElseIf SRND <= (SpKakuRL(0) + SpKakuRL(1) + SpKakuRL(2) + SpKakuRL(3) + SpKakuRL(4)) Then
                    StopPT = 15
                    Exit Sub
                    '同じ数字を維持　数を１さげる　上へ逆内側に進む
                Else
                    StopPT = 16
                End If
            Else    ' 21: 22: 23
                If SRND <= SpKakuRL(6) Then
                    StopPT = 21
                    Exit Sub

                ElseIf SRND <= (SpKakuRL(6) + SpKakuRL(7)) Then
                    StopPT = 22
                    Exit Sub
                    '一度ハズレ表示した後で
                ElseIf SRND <= (SpKakuRL(6) + SpKakuRL(7) + SpKakuRL(8)) Then
                    StopPT = 23
                    Exit Sub
                    '上昇して戻る
                Else
                    StopPT = 24
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads KAKURND1.REC in order: 16 triples of HONSUU, ATASUU and KAK_P1, then ZENSUU, the three
    ''' KAK_OUT values, 残本数 and SpKakType. For each of the Drm_suu frames, all six KAK_P weights are
    ''' zeroed when HONSUU is at or below ATASUU, and each of KAK_P3 to KAK_P6 alone when its ATA_P
    ''' limit is reached. Any read error shows a message and ends the program.
    ''' </summary>
    Private Sub RndRelRead_MAIN()
        Dim K, err_sw, WRDG As Integer
        Dim FNC1 As String
        Dim JJJ As Integer
        Dim IFL1 As Integer

        IFL1 = FreeFile()
        On Error GoTo RELRD1
        FNC1 = My.Application.Info.DirectoryPath & "\" & "KAKURND1.REC"
        JJJ = 0

        FileClose(IFL1)

        FileOpen(IFL1, FNC1, OpenMode.Input)

        For K = 0 To 15
            Input(IFL1, HONSUU(K))
            Input(IFL1, ATASUU(K))
            Input(IFL1, KAK_P1(K))
        Next

        Input(IFL1, ZENSUU)
        Input(IFL1, KAK_OUT1)
        Input(IFL1, KAK_OUT2)
        Input(IFL1, KAK_OUT3)
        Input(IFL1, 残本数)
        Input(IFL1, SpKakType)

        FileClose(IFL1)

        For K = 0 To Drm_suu - 1

            If HONSUU(K) <= ATASUU(K) Then
                KAK_P1(K) = 0
                KAK_P2(K) = 0
                KAK_P3(K) = 0
                KAK_P4(K) = 0
                KAK_P5(K) = 0
                KAK_P6(K) = 0

            End If

            If ATA_P3(K) <= ATASUU(K) Then KAK_P3(K) = 0
            If ATA_P4(K) <= ATASUU(K) Then KAK_P4(K) = 0           '認定1   20170501  カウントリセット エラー修正
            If ATA_P5(K) <= ATASUU(K) Then KAK_P5(K) = 0           '認定1   20170501  カウントリセット　エラー修正
            If ATA_P6(K) <= ATASUU(K) Then KAK_P6(K) = 0
        Next

        FileClose(IFL1)                     'OPEN モードでのファイルを閉じる

        Exit Sub


RELRD1:

        FileClose(IFL1)                     'OPEN モードでのファイルを閉じる

        JJJ = MsgBox("データが不正です。(KAKURND1)", 48, "FileRead")    'メッセージBOX表示
        End        '共通対策部品での発動はこれを入れる

    End Sub
    ''' <summary>
    ''' Starts the cycling frame effect: NM picks the colour set and the interval WakuIntn * 10 ms,
    ''' so 50 gives 500 ms. Nothing happens when WakuUse is off.
    ''' </summary>
    Private Sub Waku_GO(NM As Integer)      '20170106

        If WakuUse = False Then Exit Sub

        'ヒットしたときの待機時間に２０１７年２月時点では５なし
        'リーチで止まったときに表示された時間は１なし


        WakuFLG = NM                        '枠表示フラグ

        Select Case NM

            Case 0
                WakuTmr.Interval = (WakuInt1 * 10)      'タイマー間隔の設定'1000=１秒 2017年2月時点で５秒

            Case 1
                WakuTmr.Interval = (WakuInt2 * 10)      'タイマー間隔の設定'1000=１秒

            Case 2
                WakuTmr.Interval = (WakuInt3 * 10)      'タイマー間隔の設定'1000=１秒

        End Select


        WakuTmr.Enabled = True          'タイマー起動

    End Sub

    ''' <summary>
    ''' Stops the cycling effect and leaves the frame in the stop colour.
    ''' </summary>
    Private Sub Waku_STP()
        If WakuUse = False Then Exit Sub
        WakuTmr.Enabled = False
        WakuPaintStop()
    End Sub

    ''' <summary>
    ''' Returns the distance in pixels, from 0 to HeGK - 1, that a drum at Top N1 still has to
    ''' travel to show frame P1, measured along FL1 (0 for a falling Top, 1 for a rising one). With
    ''' HeSig 100 and 10 frames, N1 = -75 (frame 2 shown) and P1 = 3 give Hit = -100 and a result of
    ''' 200 - 100 = 100; with FL1 = 1 the result is 900. A drum exactly on Vdat(P1) gives 0.
    ''' </summary>
    Private Function DrmSabun(N1 As Long, P1 As Integer, FL1 As Integer) As Long         'ドラムのコマ計算

        Dim Hit As Long

        ' Removing the quarter-frame offset turns a Vdat-style Top into an Hdat-style one, and the
        ' wrap keeps frame 1's low position comparable with the others.
        Hit = N1 - HeSig / 4
        If Hit < -HeGK Then Hit = Hit + HeGK

        If FL1 = 0 Then             '0 = 下に下がる
            DrmSabun = -(Hdat(P1)) + Hit
            If DrmSabun < 0 Then DrmSabun = DrmSabun + HeGK
        Else                        '1 = 上に上がる
            DrmSabun = -(Hit - Hdat(P1))
            If DrmSabun < 0 Then DrmSabun = DrmSabun + HeGK
        End If
    End Function
    ''' <summary>
    ''' Draws straight on the form, so this colour lasts only until the next repaint, when
    ''' SltMainDisp_Paint draws the start colour again.
    ''' </summary>
    Private Sub WakuPaintStop()
        Dim g As Graphics
        Dim P1 As New Pen(ColorTranslator.FromWin32(停止枠色), WakuW)
        Dim WVC As Integer


        g = Me.CreateGraphics
        g.DrawRectangle(P1, wkx1, wky1, wkx2, wky2)

        P1.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the frame in ドラム枠色, the same colour the Paint handler uses.
    ''' </summary>
    Private Sub WakuPaintStart()
        Dim g As Graphics
        Dim P1 As New Pen(ColorTranslator.FromWin32(ドラム枠色), WakuW)
        Dim WVC As Integer


        g = Me.CreateGraphics
        g.DrawRectangle(P1, wkx1, wky1, wkx2, wky2)

        P1.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Each tick advances WakuCnt through 0, 1, 2, 0 and draws the frame in WakuCol(3 * WakuFLG +
    ''' WakuCnt), so WakuCol holds three colours per effect; the reach effect uses WakuCol(3) to
    ''' (5). The count carries over from the previous effect and is advanced before drawing.
    ''' </summary>
    Private Sub WakuTmr_Tick(sender As Object, e As EventArgs) Handles WakuTmr.Tick
        Dim g As Graphics
        Dim P1 As Pen
        Dim WVC As Integer

        g = Me.CreateGraphics                       'パレット変更が出来なくなった



        If WakuCnt < 2 Then
            WakuCnt = WakuCnt + 1
        Else
            WakuCnt = 0

        End If

        For WVC = 0 To 3
            P1 = New Pen(ColorTranslator.FromWin32(WakuCol(3 * WakuFLG + WakuCnt)), WakuW)
            g.DrawRectangle(P1, wkx1, wky1, wkx2, wky2)
            P1.Dispose()
        Next
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Paints the frame in the background colour, which hides it while the drum area is hidden.
    ''' </summary>
    Private Sub WakuPaintTrs()
        Dim g As Graphics
        Dim P1 As New Pen(ColorTranslator.FromWin32(抽選背景色), WakuW)
        Dim WVC As Integer

        g = Me.CreateGraphics
        g.DrawRectangle(P1, wkx1, wky1, wkx2, wky2)

        P1.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Mouse version of the KeyDown start and stop logic for clicks on the form itself: a right
    ''' click shows the hidden drum area, and a left click starts a spin or presses stop in the same
    ''' staged order.
    ''' </summary>
    Private Sub SltMainDisp_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown

        If PicBack.Visible = False And e.Button = MouseButtons.Right And GamHyoCtl = True Then      '右クリック
            PicBack.Visible = True
            WakuPaintStart()
            Exit Sub
        End If

        If PicBack.Visible = False Then Exit Sub

        If e.Button = MouseButtons.Left And DisPlayMode >= 2 And DRMACT = False Then       '左クリック
            If StartFlg = False Then
                StartFlg = True
                DispTmr.Enabled = True
                Exit Sub
            End If

        End If

        If e.Button = MouseButtons.Left And DisPlayMode <= 1 And DRMACT = False Then       '左クリック
            DRM_Start()
        End If

        If e.Button = MouseButtons.Left And DRMSTP = True And DRMSTP2 = True And BotNow = ストップ文字 Then       'ストップキーの場合
            DRMSTP3 = True
            Exit Sub
        End If

        If e.Button = MouseButtons.Left And DRMSTP = True And BotNow = ストップ文字 Then       'ストップキーの場合
            DRMSTP2 = True
            Exit Sub
        End If

        If e.Button = MouseButtons.Left And DRMACT = True And BotNow = ストップ文字 Then       'ストップキーの場合
            DRMSTP = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Redraws the frame in ドラム枠色 on every repaint, whatever colour an effect drew last.
    ''' </summary>
    Private Sub SltMainDisp_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim P1 As New Pen(ColorTranslator.FromWin32(ドラム枠色), WakuW)
        e.Graphics.DrawRectangle(P1, wkx1, wky1, wkx2, wky2)
        P1.Dispose()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs)
    End Sub

    Private Sub WaitTmr_Tick(sender As Object, e As EventArgs) Handles WaitTmr.Tick
    End Sub

    ''' <summary>
    ''' Blinks PIC1 by toggling it on each tick. Once アタリ静止時間 seconds have passed since 開始9, it
    ''' hides PIC1 and disables itself, which ends the wait loop in DRM_Stop.
    ''' </summary>
    Private Sub TMR_BK3_Tick(sender As Object, e As EventArgs) Handles TMR_BK3.Tick
        停止9 = timeGetTime()

        経過9 = (停止9 - 開始9) / 1000

        If (経過9 >= アタリ静止時間) Then
            TMR_BK3.Enabled = False
            If PIC1.Visible = True Then
                PIC1.Visible = False
            End If
        Else
            PIC1.Visible = Not PIC1.Visible

        End If

    End Sub
End Class
