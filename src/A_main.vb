' Holds the program's shared state as module-level globals, along with the routines that load,
' save and reset it. Drum images and screen size are stored in SKANRI.REC through KanriWrite and
' KanriRead. Hit counts and probabilities are stored in KAKURND1.REC and KAKURND2.REC, and each
' reader takes values in exactly the order its matching writer emits them. KanriInit and
' GamenHWChek work out the drum size from the screen, open setup dialogs that edit these globals,
' and then save the result. GamenHWChek ends the program after a resolution change. TaskRead loads
' up to 1000 five-column rows into DtkTsk, and Hyo_Project tallies AtaMlt into Atasyusuu.
Imports System.Management
Imports System.Drawing.Text
Imports System.Drawing
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Module A_main
    Public Const MAIN_TITLE As String = "すろろっと"
    Public WIN_NO As Integer
    Public Atause(17) As Short
    ''' <summary>
    ''' Indexed as (drum 0 to 2, slot 0 to 15). Together with PI_W, PI_H, PI_WT and PI_HT it is
    ''' written to SKANRI.REC as five values per slot, all 16 slots of drum 0 first, so 240 values
    ''' in all.
    ''' </summary>
    Public PFNM(2, 15) As String
    Public PI_W(2, 15) As Integer
    Public PI_H(2, 15) As Integer
    Public PI_WT(2, 15) As Integer
    Public PI_HT(2, 15) As Integer
    Public SND_DATA(50) As String
    ''' <summary>
    ''' HONSUU, ATASUU and KAK_P1 are saved in KAKURND1.REC as three values per slot 0 to 15;
    ''' RndSetInit gives non-zero defaults only to slots 0 to 6.
    ''' </summary>
    Public HONSUU(15) As Long
    Public ATASUU(15) As Long
    Public KAK_P1(15) As Single
    ''' <summary>
    ''' KAK_P2 through ATA_P6 are saved in KAKURND2.REC as nine values per slot, in the order
    ''' UsrRndWrite lists them.
    ''' </summary>
    Public KAK_P2(15) As Single
    Public KAK_P3(15) As Single
    Public KAK_P4(15) As Single
    Public ATA_P3(15) As Long
    Public ATA_P4(15) As Long
    Public KAK_P5(15) As Single
    Public KAK_P6(15) As Single
    Public ATA_P5(15) As Long
    Public ATA_P6(15) As Long
    Public DftFont As String
    ''' <summary>
    ''' VBFixedString fixes each field's width for fixed-length record I/O; the widths here add up
    ''' to 66 characters per record.
    ''' </summary>
    Public Structure OTDATA
        <VBFixedString(1I)> Public DOR1 As String
        <VBFixedString(2I)> Public DOR2 As String
        <VBFixedString(2I)> Public DOR3 As String
        <VBFixedString(2I)> Public DOR4 As String
        <VBFixedString(2I)> Public DOR5 As String
        <VBFixedString(8I)> Public DOR6 As String
        <VBFixedString(8I)> Public DOR7 As String
        <VBFixedString(2I)> Public DOR8 As String
        <VBFixedString(1I)> Public DOR9 As String
        <VBFixedString(6I)> Public DORA As String
        <VBFixedString(32I)> Public DORB As String
    End Structure
    ''' <summary>
    ''' Fixed field widths here add up to 41 characters per record.
    ''' </summary>
    Public Structure RTDATA
        <VBFixedString(1I)> Public DRX1 As String
        <VBFixedString(4I)> Public DR1 As String
        <VBFixedString(2I)> Public DR2 As String
        <VBFixedString(2I)> Public DR3 As String
        <VBFixedString(2I)> Public DR4 As String
        <VBFixedString(2I)> Public DR5 As String
        <VBFixedString(24I)> Public DR6 As String
        <VBFixedString(2I)> Public DR7 As String
        <VBFixedString(2I)> Public DR8 As String
    End Structure
    ''' <summary>
    ''' Has 17 slots: Hyo_Project counts AtaMlt values 1 to 16 into slots 0 to 15 and the value 99
    ''' into slot 16.
    ''' </summary>
    Public Atasyusuu(16) As Integer
    ''' <summary>
    ''' Screen size last saved in SKANRI.REC; GamenHWChek compares it with GetSystemMetrics(0) and
    ''' (1) to detect a resolution change.
    ''' </summary>
    Public GAM_H As Long
    Public GAM_W As Long
    ''' <summary>
    ''' Square drum size that KanriInit and KanriDataInit work out from the screen ratio.
    ''' </summary>
    Public DRM_H As Long
    Public DRM_W As Long
    Public Drm_suu As Short
    Public 画面変更 As Boolean
    Public 初回登録 As Boolean
    Public InitPlay As Boolean
    Public KA5 As String
    Public KA6 As String
    Public KA7 As String
    Public KA8 As String
    Public KA9 As String
    Public KA10 As String
    Public KA11 As Integer
    Public KA12 As Integer
    Public KA1 As Boolean
    Public KA2 As Boolean
    Public STBNAME As String
    Public ENBNAME As String
    Public ACCNAME As String
    Public DCCNAME As String
    Public 抽選背景色 As Long
    Public ドラム枠色 As Long
    Public 見出文字色 As Long
    Public 見出背景色 As Long
    Public 見出FONT As String
    Public 見出BOLD As Boolean
    Public 見出ITALIC As Boolean
    Public 見出文字 As String
    Public KEY説明 As Boolean
    Public アタリ背景色 As Long
    Public アタリ文字色 As Long
    Public アタリFONT As String
    Public アタリBOLD As Boolean
    Public アタリITALIC As Boolean
    Public ハズレ背景色 As Long
    Public ハズレ文字色 As Long
    Public ハズレFONT As String
    Public ハズレBOLD As String
    Public ハズレITALIC As Boolean
    Public 本数背景色 As Long
    Public 本数文字色 As Long
    Public 本数FONT As String
    Public 本数BOLD As Boolean
    Public 本数ITALIC As Boolean
    Public スタート背景色 As Long
    Public スタート文字色 As Long
    Public スタート文字 As String
    Public ストップ背景色 As Long
    Public ストップ文字 As String
    Public ストップ文字色 As Long
    Public 加速背景色 As Long
    Public 加速文字色 As Long
    Public 加速文字 As String
    Public 減速背景色 As Long
    Public 減速文字色 As Long
    Public 減速文字 As String
    Public 停止背景色 As Long
    Public 停止文字色 As Long
    Public 停止文字 As String
    Public SBFONT As String
    Public SBBOLD As String
    Public SBITALIC As String
    Public 停止枠色 As Long
    Public IDnum As Boolean
    Public ZENSUU As Long
    Public KAK_OP1 As Integer
    Public KAK_OP2 As Integer
    Public KAK_OUT1 As Long
    Public KAK_OUT2 As Long
    Public KAK_OUT3 As Single
    Public 残本数 As Long
    Public KaKuse1 As Boolean
    Public KaKuse2 As Boolean
    Public KaKuse3 As Boolean
    Public KaKuse4 As Boolean
    Public KaKuse5 As Boolean
    Public KakDft1 As Single
    Public KakDft2 As Single
    Public KakDft3 As Single
    Public KakDft4 As Single
    Public KakDft5 As Single
    Public ATADft2 As Long
    Public ATADft3 As Long
    Public ATADft4 As Long
    Public ATADft5 As Long
    Public STime1 As Date
    Public STime2 As Date
    Public ETime1 As Date
    Public ETime2 As Date
    Public SpKakType As Integer
    Public STHon1 As Long
    Public STHon2 As Long
    Public ETHon1 As Long
    Public ETHon2 As Long
    Public AtaGamFT As String
    Public AtaGam(17) As String
    Public GamHyoFlg3 As Short
    Public GamW3 As Integer
    Public GamH3 As Integer
    Public 停止時間 As Integer
    Public リーチ時間 As Integer
    Public アタリ静止時間 As Integer
    Public ハズレ静止時間 As Integer
    Public 特殊リーチ As Integer
    Public リーチ確率 As Integer
    Public WhyoTime As Integer
    Public WStrTime As Integer
    Public ストップ使用 As Boolean
    Public 音使用 As Boolean
    Public マウス使用 As Boolean
    Public アタリ表示 As Boolean
    Public ハズレ表示 As Boolean
    Public 終了表示 As Boolean
    Public 本数表示 As Boolean
    Public StopHow As Integer
    Public DrmUse3 As Boolean
    Public StBack As Integer
    Public MsAreLmt As Boolean
    Public StartLock As Short
    Public EnvFlnameR As String
    Public EnvFlnameW As String
    Public 回転間隔1 As Integer
    Public 回転間隔2 As Integer
    Public 回転間隔3 As Integer
    Public 最高速度1 As Integer
    Public 最高速度2 As Integer
    Public 最高速度3 As Integer
    Public 加速度 As Integer
    Public 減速度 As Integer
    Public 動作間隔 As Integer
    Public DrmTstMode As Short
    Public AtaGamFNM As String
    Public BackGamUse As Boolean
    Public BackGamFNM As String
    Public TkGamUse As Boolean
    Public TkGamFnm As String
    Public TkTime As Integer
    Public BackMiHyo As Boolean
    Public BackMiSyu As Short
    Public BackBtHyo As Boolean
    Public BackBtSyu As Short
    Public TrsDrmflg As Boolean
    Public WaitSndUse As Boolean
    Public WaitSndFnm As String
    Public WaitTime As Integer
    Public WakuUse As Boolean
    Public WakuInt1 As Long
    Public WakuInt2 As Long
    Public WakuInt3 As Long
    Public WakuW As Integer
    Public DisPlayMode As Short
    ''' <summary>
    ''' GamenHWChek sets this to 0, 1 or 2 before each S_rnd3 dialog, matching the first, second and
    ''' third drum named in its messages.
    ''' </summary>
    Public DrmSetFlg As Integer
    Public ReachCut As Integer
    Public SndGoLV As Long
    Public SndCutLV As Long
    Public VoiceHyo As Boolean
    Public LogUse As Boolean
    Public LogLvNo As Integer
    ''' <summary>
    ''' Set when the module is first used, to a file in the application's folder.
    ''' </summary>
    Public LogFlName As String = My.Application.Info.DirectoryPath & "\" & "sllotlog.dat"
    ''' <summary>
    ''' TaskRead fills rows from 1 upward and columns 1 to 5, so row 0 and column 0 are not written
    ''' by it.
    ''' </summary>
    Public DtkTsk(1000, 5) As Integer
    Public DtkTskSuu As Integer
    Public VolCtlNam As String
    Public VolSndNam As String
    Public MltUse As Short
    Public MltStartSet As Integer
    Public MltStartSyu As Short
    Public MltStart背景色 As Long
    Public MltStart文字色 As Long
    Public MltStartFONT As String
    Public MltStartBOLD As Boolean
    Public MltStartITALIC As Boolean
    Public MltHyoAtaSyu As Short
    Public MltHyoAta背景色 As Long
    Public MltHyoAta文字色 As Long
    Public MltHyoAtaFONT As String
    Public MltHyoAtaBOLD As String
    Public MltHyoAtaITALIC As String
    Public MltHyoFleSyu As Short
    Public MltHyoFle背景色 As Long
    Public MltHyoFle文字色 As Long
    Public MltHyoFleFONT As String
    Public MltHyoFleBOLD As String
    Public MltHyoFleITALIC As String
    Public MltResHYo As Integer
    Public MltMax As Short
    Public MltItch As Short
    Public MltKey As Short
    Public MltGoSuu As Integer
    Public MltAtaSuu As Integer
    Public MltNiTxt(4) As String
    ''' <summary>
    ''' Hyo_Project reads entries 1 to MltGoSuu, so MltGoSuu above 100 would go past this array.
    ''' </summary>
    Public AtaMlt(100) As Integer
    Public AtaSyuN As Integer
    Public AtaSnd(15) As String
    Public AtaSndUse(15) As Boolean
    Public AtaGamUse(17) As Boolean
    Public TONMX(17) As String
    Public ZanOpenSyu As Integer
    Public WakuCol(8) As Long
    Public RecVirCmd As String
    Public RecVirName As String
    Public VistaPrgFlg As Boolean
    Public RollSyu As Integer
    Public OutOpx As Boolean
    Public OutStartSyu As Short
    Public OutFolder As String
    Public OutFlName As String
    Public DrmSizeA As Boolean
    Public DrmSizeValue As Integer
    Public DrmPlaceA As Boolean
    Public DrmPlaceX As Integer
    Public DrmPlaceY As Integer
    Public DrmSizeCHG As Boolean
    Public FormSizeA As Boolean
    Public FormSizeX As Integer
    Public FormSizeY As Integer
    Public FormPlaceX As Integer
    Public FormPlaceY As Integer
    Public OsLevel As Short
    Public UpFlg As Boolean
    Public OtFlg As String
    Public OtDeJun As String
    Public OtDrm1 As String
    Public OtDrm2 As String
    Public OtDrm3 As String
    Public OtDate As String
    Public OtTime As String
    Public OtResult As String
    Public OtReJun As String
    Public OtSirial As String
    Public OtNiniData As String
    Public InitEndFlg As Boolean
    Public CtsMode As Short
    Public CtsSettei As Boolean
    Public SpKaku(10) As Integer
    Public SpKakuRL(10) As Single
    Public KidouFl As Short
    Public UserID As String
    Public PreSikiCode As String
    Public TrsFlg As Boolean
    Public TopHyo As Boolean
    Public GamHyoCtl As Boolean
    Public DrmSZ_ORG As Integer
    Public DrmPX_ORG As Integer
    Public DrmPY_ORG As Integer
    Public BorderCHG As Boolean
    Public SlotFormName As String
    Public SgFlName As String
    Public AtahyoFlg As Boolean
    Public DINT9 As Integer
    Public StpFrsh As Boolean
    ''' <summary>
    ''' Reads comma-separated values five at a time into DtkTsk rows 1, 2, 3 and so on, and returns
    ''' the number of rows read. An empty file returns 0. Any error returns 99, even when some rows
    ''' were already stored.
    ''' </summary>
    Public Function TaskRead(Flname As String) As Integer
        Dim FileNumber As Integer = FreeFile()
        Dim L As Integer
        Dim res As Long
        Dim errnb As Integer = 99
        ' Every runtime error below, including a failed open, jumps to Read_Err with errnb still
        ' 99.
        On Error GoTo Read_Err
        L = 0
        FileClose(FileNumber)
        FileOpen(FileNumber, Flname, OpenMode.Input)
        While Not (EOF(FileNumber))
            L = L + 1
            ' The counter is raised before the limit check, so a 1001st record is never read: L
            ' goes back to 1000 and the loop stops after a warning.
            If L > 1000 Then
                res = MsgBox("1000件以上の読み込みはできません！", MsgBoxStyle.Critical, "読込件数のＭＡＸ")
                L = 1000
                Exit While
            End If
            ' A row missing values raises an input error part-way through, leaving the earlier
            ' rows in DtkTsk.
            Input(FileNumber, DtkTsk(L, 1))
            Input(FileNumber, DtkTsk(L, 2))
            Input(FileNumber, DtkTsk(L, 3))
            Input(FileNumber, DtkTsk(L, 4))
            Input(FileNumber, DtkTsk(L, 5))
            ' Lets the window keep handling events while a long file is read.
            Application.DoEvents()
        End While
        errnb = L
        FileClose(FileNumber)
        Return errnb
Read_Err:
        FileClose(FileNumber)
        ' Runtime error 75 is reported as the file being in use, with a message of its own.
        If Err.Number = 75 Then
            res = MsgBox(Flname & "は使用中です。", vbYesNo + vbCritical + vbQuestion, "エラー")
            Return errnb
        End If
        res = MsgBox("計画ファイル読み込みエラー" & vbCrLf & "読込みをキャンセルしますか?", vbYesNo + vbCritical + vbQuestion, "エラー")
        If res = vbYes Then
        End If
        Return errnb
    End Function
    ''' <summary>
    ''' Detects a resolution change and, if there is one, refits the drums to the new screen and
    ''' ends the program so the user restarts it.
    ''' </summary>
    Public Sub GamenHWChek()
        Dim res As Long
        画面変更 = False
        If (GAM_W <> GetSystemMetrics(0)) Then 画面変更 = True
        If (GAM_H <> GetSystemMetrics(1)) Then 画面変更 = True
        If 画面変更 = True Then
            ' SKANRI.REC is loaded first so that KanriWrite saves the rest of its fields
            ' unchanged, with only GAM_W and GAM_H replaced.
            KanriRead()
            GAM_W = GetSystemMetrics(0)
            GAM_H = GetSystemMetrics(1)
            KanriWrite()
            res = MsgBox("解像度が変わりました。" & vbCrLf & "ドラムデータの解像度を画面に合わせます。", _
                          vbInformation, "解像度変更")
            ' Each S_rnd3 call runs with DrmSizeCHG set. The second and third calls, for drums 1
            ' and 2, happen only when DrmUse3 is True.
            DrmSetFlg = 0
            DrmSizeCHG = True
            S_rnd3.ShowDialog()
            If DrmUse3 = True Then
                res = MsgBox("3ドラム独立になっています。" & vbCrLf & _
                              "２ドラム目を解像度を画面に合わせます。", _
                              vbInformation, "解像度変更")
                DrmSetFlg = 1
                DrmSizeCHG = True
                S_rnd3.ShowDialog()

                res = MsgBox("3ドラム独立になっています。" & vbCrLf & _
                              "３ドラム目を解像度を画面に合わせます。", _
                              vbInformation, "解像度変更")
                DrmSetFlg = 2
                DrmSizeCHG = True
                S_rnd3.ShowDialog()
            End If
            画面変更 = False
            res = MsgBox("ソフトウェアを再起動してください。", vbInformation, "解像度変更")
            End
        End If
    End Sub
    ''' <summary>
    ''' Rewrites SKANRI.REC from scratch in the same order KanriRead expects, so a field added here
    ''' must be added at the same place there. On a write error the file can be left truncated, with
    ''' only a message shown.
    ''' </summary>
    Public Sub KanriWrite()
        Dim res As Long
        Dim FLName As String
        Dim sFLL As Integer
        Dim K As Integer
        Dim filenumber As Integer = FreeFile()
        On Error GoTo QQQ
        FLName = My.Application.Info.DirectoryPath & "\" & "SKANRI.REC"
        FileClose(filenumber)
        FileOpen(filenumber, FLName, OpenMode.Output)
        ' Drum-major order: all 16 slots of drum 0, then drum 1, then drum 2, five values each.
        For sFLL = 0 To 2
            For K = 0 To 15
                WriteLine(filenumber, PFNM(sFLL, K))
                WriteLine(filenumber, PI_W(sFLL, K))
                WriteLine(filenumber, PI_H(sFLL, K))
                WriteLine(filenumber, PI_WT(sFLL, K))
                WriteLine(filenumber, PI_HT(sFLL, K))
            Next
        Next
        ' Ten scalar fields follow the 240 slot values.
        WriteLine(filenumber, Drm_suu)
        WriteLine(filenumber, DRM_W)
        WriteLine(filenumber, DRM_H)
        WriteLine(filenumber, GAM_W)
        WriteLine(filenumber, GAM_H)
        WriteLine(filenumber, DisPlayMode)
        WriteLine(filenumber, InitPlay)
        WriteLine(filenumber, 初回登録)
        WriteLine(filenumber, CtsMode)
        WriteLine(filenumber, SgFlName)
        FileClose(filenumber)
        Exit Sub
QQQ:
        FileClose(filenumber)
        res = MsgBox("ファイル書こみエラーです。(SKANRI.REC)" & vbCrLf & _
                           "ディスクやファイル属性を確認してください！", _
                           MsgBoxStyle.Critical)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Reads SKANRI.REC field for field in KanriWrite's order. A missing or bad file gives a message
    ''' and the defaults of KanriDataInit, which writes the file again.
    ''' </summary>
    Public Sub KanriRead()
        Dim FLName As String
        Dim sFLL As Integer
        Dim K As Integer
        Dim filenumber As Integer = FreeFile()
        On Error GoTo AAA
        FLName = My.Application.Info.DirectoryPath & "\" & "SKANRI.REC"
        FileClose(filenumber)
        FileOpen(filenumber, FLName, OpenMode.Input)
        ' Values are stored straight into the globals as they are read, so a failure part-way
        ' leaves a mix. KanriDataInit then resets the drum arrays and sizes but not InitPlay, 初回登録
        ' or CtsMode.
        For sFLL = 0 To 2
            For K = 0 To 15
                Input(filenumber, PFNM(sFLL, K))
                Input(filenumber, PI_W(sFLL, K))
                Input(filenumber, PI_H(sFLL, K))
                Input(filenumber, PI_WT(sFLL, K))
                Input(filenumber, PI_HT(sFLL, K))
            Next
        Next
        Input(filenumber, Drm_suu)
        Input(filenumber, DRM_W)
        Input(filenumber, DRM_H)
        Input(filenumber, GAM_W)
        Input(filenumber, GAM_H)
        Input(filenumber, DisPlayMode)
        Input(filenumber, InitPlay)
        Input(filenumber, 初回登録)
        Input(filenumber, CtsMode)
        Input(filenumber, SgFlName)
        FileClose(filenumber)
        Exit Sub
AAA:    FileClose(filenumber)
        Dim res As Long = MsgBox("管理データが不正です。(SKANRI.REC)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "FileRead")
        KanriDataInit()
    End Sub
    ''' <summary>
    ''' Sets the command lines of the system's playback (VolSndNam) and recording (VolCtlNam) volume
    ''' controls that the sound dialogs run with Shell.
    ''' </summary>
    Public Function VolSet() As Boolean
        Dim SysDir As String = Environment.SystemDirectory & "\"
        ' An OsLevel of 1 uses sndvol32.exe for both playback and recording (with /r). Every other
        ' value uses sndvol.exe for playback and the control panel sound applet for recording.
        If OsLevel = 1 Then
            VolSndNam = SysDir & "sndvol32.exe"
            VolCtlNam = SysDir & "sndvol32.exe /r"
        Else
            VolSndNam = SysDir & "sndvol.exe"
            VolCtlNam = SysDir & "control.exe mmsys.cpl,,1"
        End If
        Return True
    End Function
    ''' <summary>
    ''' Restores the default SKANRI.REC contents and saves them: seven sample images on drum 0, drum
    ''' size taken from the current screen, and the default task file name.
    ''' </summary>
    Public Sub KanriDataInit()
        GAM_W = GetSystemMetrics(0)
        GAM_H = GetSystemMetrics(1)
        Dim K As Short
        Dim sFLL As Short
        Dim YCK As Single
        ' Wide screens are scaled down by the ratio. For 1920x1080, YCK is 0.5625, so DRM_W =
        ' Int(0.5625 / 0.75 * 1800 / 3) = 450. For 1280x1024, YCK is 0.8, so DRM_W = Int(1200 / 3)
        ' = 400.
        YCK = GAM_H / GAM_W
        If YCK < 0.7 Then
            DRM_W = Int(YCK / 0.75 * (30 * GAM_W / 32) / 3)
            DRM_H = DRM_W
        Else
            DRM_W = Int(30 * GAM_W / 32 / 3)
            DRM_H = DRM_W
        End If
        For sFLL = 0 To 2
            For K = 0 To 15
                PFNM(sFLL, K) = ""
                PI_W(sFLL, K) = 0
                PI_H(sFLL, K) = 0
                PI_WT(sFLL, K) = 0
                PI_HT(sFLL, K) = 0
            Next
        Next
        ' Only drum 0, slots 0 to 6, gets images; every other slot stays empty with zero sizes,
        ' and Drm_suu = 7 matches the seven filled slots.
        PFNM(0, 0) = My.Application.Info.DirectoryPath & "\" & "SAMPLE1.GIF"
        PFNM(0, 1) = My.Application.Info.DirectoryPath & "\" & "SAMPLE2.GIF"
        PFNM(0, 2) = My.Application.Info.DirectoryPath & "\" & "SAMPLE3.GIF"
        PFNM(0, 3) = My.Application.Info.DirectoryPath & "\" & "SAMPLE4.GIF"
        PFNM(0, 4) = My.Application.Info.DirectoryPath & "\" & "SAMPLE5.GIF"
        PFNM(0, 5) = My.Application.Info.DirectoryPath & "\" & "SAMPLE6.GIF"
        PFNM(0, 6) = My.Application.Info.DirectoryPath & "\" & "SAMPLE7.GIF"
        For K = 0 To 6
            PI_W(0, K) = 320
            PI_H(0, K) = 320
            PI_WT(0, K) = 4860
            PI_HT(0, K) = 4860
        Next
        Drm_suu = 7
        DisPlayMode = 0
        SgFlName = My.Application.Info.DirectoryPath & "\" & "sllottsk.csv"
        ' Saves the defaults at once, so the next KanriRead finds a valid file.
        KanriWrite()
        Exit Sub
    End Sub
    ''' <summary>
    ''' First-time setup. It resets the drum data like KanriDataInit and clears the startup flags.
    ''' It then runs the drum size dialog (S_rnd3) and the speed dialog (SltDrmSp), and saves
    ''' SKANRI.REC only after both close, so whatever the dialogs change in these globals is stored.
    ''' </summary>
    Public Sub KanriInit()
        Dim K As Integer
        Dim sFLL As Integer
        Dim YCK As Single
        Dim res As Long
        KanInit()
        ' Both conditions are checked; the WAV rewrite happens only when OsLevel is 2 or more and
        ' VistaPrgFlg is True.
        If OsLevel >= 2 And VistaPrgFlg = True Then
            WavSrcWrite()
        End If
        GAM_W = GetSystemMetrics(0)
        GAM_H = GetSystemMetrics(1)
        YCK = GAM_H / GAM_W
        If YCK < 0.7 Then
            DRM_W = Int(YCK / 0.75 * (30 * GAM_W / 32) / 3)
            DRM_H = DRM_W
        Else
            DRM_W = Int(30 * GAM_W / 32 / 3)
            DRM_H = DRM_W
        End If
        For sFLL = 0 To 2
            For K = 0 To 15
                PFNM(sFLL, K) = ""
                PI_W(sFLL, K) = 0
                PI_H(sFLL, K) = 0
                PI_WT(sFLL, K) = 0
                PI_HT(sFLL, K) = 0
            Next
        Next
        PFNM(0, 0) = My.Application.Info.DirectoryPath & "\" & "SAMPLE1.GIF"
        PFNM(0, 1) = My.Application.Info.DirectoryPath & "\" & "SAMPLE2.GIF"
        PFNM(0, 2) = My.Application.Info.DirectoryPath & "\" & "SAMPLE3.GIF"
        PFNM(0, 3) = My.Application.Info.DirectoryPath & "\" & "SAMPLE4.GIF"
        PFNM(0, 4) = My.Application.Info.DirectoryPath & "\" & "SAMPLE5.GIF"
        PFNM(0, 5) = My.Application.Info.DirectoryPath & "\" & "SAMPLE6.GIF"
        PFNM(0, 6) = My.Application.Info.DirectoryPath & "\" & "SAMPLE7.GIF"
        For K = 0 To 6
            PI_W(0, K) = 320
            PI_H(0, K) = 320
            PI_WT(0, K) = 4860
            PI_HT(0, K) = 4860
        Next
        Drm_suu = 7
        DisPlayMode = 0
        初回登録 = False
        InitPlay = False
        CtsMode = 0
        res = MsgBox("初期画面(ドラム)を設定します。" & vbCrLf & _
                      "ドラムデータの解像度を画面に合わせます。", _
                      vbInformation, "初期設定")
        ' Same size-change mode that GamenHWChek uses, here for drum DrmSetFlg as it currently
        ' stands.
        DrmSizeCHG = True
        S_rnd3.ShowDialog()
        画面変更 = False
        res = MsgBox("ドラム回転スピードを設定します。", _
                      vbExclamation, "初期設定")
        ' SltDrmSp runs with DrmTstMode 0.
        DrmTstMode = 0
        SltDrmSp.ShowDialog()
        ' Saves here because KanriInit, unlike KanriDataInit, does not write before the dialogs.
        KanriWrite()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Reads the first 6446 bytes of MK1.WAV in the application folder one byte at a time, then
    ''' reopens the file and writes the same bytes back at the same positions. There is no error
    ''' handler, so a failure goes to the caller.
    ''' </summary>
    Private Sub WavSrcWrite()
        Dim b1(60) As Byte
        Dim b2(6400) As Byte
        Dim filenumber As Integer = FreeFile()
        Dim sFLL2 As Integer
        Dim FLName As String
        FileClose(filenumber)
        FLName = CurDir() & "\MK1.WAV"
        ' The application folder path replaces the CurDir path set on the line before.
        FLName = My.Application.Info.DirectoryPath & "\MK1.WAV"
        FileOpen(filenumber, FLName, OpenMode.Binary)
        For sFLL2 = 0 To 45
            FileGet(filenumber, b1(sFLL2))
        Next
        ' b2 is filled from index 1, so its index 0 is never read or written.
        For sFLL2 = 1 To 6400
            FileGet(filenumber, b2(sFLL2))
        Next
        FileClose(filenumber)
        FileOpen(filenumber, FLName, OpenMode.Binary)
        For sFLL2 = 0 To 45
            FilePut(filenumber, b1(sFLL2))
        Next
        For sFLL2 = 1 To 6400
            FilePut(filenumber, b2(sFLL2))
        Next
        FileClose(filenumber)
    End Sub

    Public Function LenMbcs(ByVal strA As String) As Integer
        LenMbcs = 0
    End Function
    ''' <summary>
    ''' Loads KAKURND1.REC: three values for each of the 16 slots, then six scalars, in
    ''' RndSetWrite's order.
    ''' </summary>
    Public Sub RndSetRead()
        Dim FLName As String
        Dim L As Short
        Dim filenumber As Integer = FreeFile()
        FLName = My.Application.Info.DirectoryPath & "\" & "KAKURND1.REC"
        FileClose(filenumber)
        FileOpen(filenumber, FLName, OpenMode.Input)
        ' The handler is armed only after FileOpen, so a missing file raises the error in the
        ' caller rather than here.
        On Error GoTo AAA
        For L = 0 To 15
            Input(filenumber, HONSUU(L))
            Input(filenumber, ATASUU(L))
            Input(filenumber, KAK_P1(L))
        Next
        Input(filenumber, ZENSUU)
        Input(filenumber, KAK_OUT1)
        Input(filenumber, KAK_OUT2)
        Input(filenumber, KAK_OUT3)
        Input(filenumber, 残本数)
        Input(filenumber, SpKakType)
        FileClose(filenumber)
        Exit Sub
' Unlike KanriRead, no defaults are restored; values read before the error stay in the arrays.
AAA:    FileClose(filenumber)
        Dim res As Long = MsgBox("データが不正です。(KAKURnd1)", vbExclamation + vbOKOnly, "FileRead")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Writes KAKURND1.REC in the order RndSetRead reads it. An open failure goes to the caller,
    ''' because the handler is armed after FileOpen.
    ''' </summary>
    Public Sub RndSetWrite()
        Dim FLName As String
        Dim L As Short
        Dim filenumber As Integer = FreeFile()
        FLName = My.Application.Info.DirectoryPath & "\" & "KAKURND1.REC"
        FileClose(filenumber)
        FileOpen(filenumber, FLName, OpenMode.Output)
        On Error GoTo BBB
        For L = 0 To 15
            WriteLine(filenumber, HONSUU(L))
            WriteLine(filenumber, ATASUU(L))
            WriteLine(filenumber, KAK_P1(L))
        Next
        WriteLine(filenumber, ZENSUU)
        WriteLine(filenumber, KAK_OUT1)
        WriteLine(filenumber, KAK_OUT2)
        WriteLine(filenumber, KAK_OUT3)
        WriteLine(filenumber, 残本数)
        WriteLine(filenumber, SpKakType)
        FileClose(filenumber)
        Exit Sub
BBB:    FileClose(filenumber)
        Dim res As Long = MsgBox("データが不正です。(KAKURND1)", vbExclamation + vbOKOnly, "FileWrite")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Sets hit counts out of ZENSUU = 100 for slots 0 to 6, each probability being its count
    ''' divided by 100.
    ''' </summary>
    Public Sub RndSetInit()
        For wCNT As Integer = 0 To 15
            HONSUU(wCNT) = 0
            ATASUU(wCNT) = 0
            KAK_P1(wCNT) = 0
        Next
        ' The counts 1, 3, 5, 5, 7, 7 and 10 add up to 38. That is why KAK_OUT1 is 100 - 38 = 62
        ' and KAK_OUT3 is 62 / 100 = 0.62.
        HONSUU(0) = 1 : HONSUU(1) = 3 : HONSUU(2) = 5 : HONSUU(3) = 5
        HONSUU(4) = 7 : HONSUU(5) = 7 : HONSUU(6) = 10
        KAK_P1(0) = 0.01 : KAK_P1(1) = 0.03 : KAK_P1(2) = 0.05
        KAK_P1(3) = 0.05 : KAK_P1(4) = 0.07 : KAK_P1(5) = 0.07 : KAK_P1(6) = 0.1
        ZENSUU = 100
        KAK_OUT1 = 62
        KAK_OUT2 = 0
        KAK_OUT3 = 0.62
        残本数 = 100
        SpKakType = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Loads KAKURND2.REC: nine values for each of the 16 slots, then five KakDft singles, five
    ''' KaKuse flags, four times and four counts. As in RndSetRead, an open failure goes to the
    ''' caller and a bad value leaves earlier fields already overwritten.
    ''' </summary>
    Public Sub UsrRndRead()
        Dim FLName As String
        Dim L As Short
        Dim filenumber As Integer = FreeFile()
        FLName = My.Application.Info.DirectoryPath & "\" & "KAKURND2.REC"
        FileClose(filenumber)
        FileOpen(filenumber, FLName, OpenMode.Input)
        On Error GoTo AAA
        For L = 0 To 15
            Input(filenumber, KAK_P2(L))
            Input(filenumber, KAK_P3(L))
            Input(filenumber, KAK_P4(L))
            Input(filenumber, KAK_P5(L))
            Input(filenumber, KAK_P6(L))
            Input(filenumber, ATA_P3(L))
            Input(filenumber, ATA_P4(L))
            Input(filenumber, ATA_P5(L))
            Input(filenumber, ATA_P6(L))
        Next
        Input(filenumber, KakDft1)
        Input(filenumber, KakDft2)
        Input(filenumber, KakDft3)
        Input(filenumber, KakDft4)
        Input(filenumber, KakDft5)
        Input(filenumber, KaKuse1)
        Input(filenumber, KaKuse2)
        Input(filenumber, KaKuse3)
        Input(filenumber, KaKuse4)
        Input(filenumber, KaKuse5)
        ' The times are stored start then end, pair 1 before pair 2, and STHon/ETHon follow the
        ' same pairing.
        Input(filenumber, STime1)
        Input(filenumber, ETime1)
        Input(filenumber, STime2)
        Input(filenumber, ETime2)
        Input(filenumber, STHon1)
        Input(filenumber, ETHon1)
        Input(filenumber, STHon2)
        Input(filenumber, ETHon2)
        FileClose(filenumber)
        Exit Sub
AAA:    FileClose(filenumber)
        Dim res As Long = MsgBox("データが不正です。(KAKURnd2)", vbExclamation + vbOKOnly, "FileRead")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Resets the values saved in KAKURND2.REC without saving them.
    ''' </summary>
    Public Sub UsrRndInit()
        On Error GoTo AAA
        For wCNT As Integer = 0 To 15
            ' KAK_P2 starts as a copy of KAK_P1, so KAK_P1 must be loaded or defaulted before this
            ' runs.
            KAK_P2(wCNT) = KAK_P1(wCNT)
            KAK_P3(wCNT) = 0
            KAK_P4(wCNT) = 0
            KAK_P5(wCNT) = 0
            KAK_P6(wCNT) = 0
            ATA_P3(wCNT) = 0
            ATA_P4(wCNT) = 0
            ATA_P5(wCNT) = 0
            ATA_P6(wCNT) = 0
        Next
        KakDft1 = 0
        KakDft2 = 0
        KakDft3 = 0
        KakDft4 = 0
        KakDft5 = 0
        KaKuse1 = False
        KaKuse2 = False
        KaKuse3 = False
        KaKuse4 = False
        KaKuse5 = False
        ' All four times are set to midnight and all four counts to 0.
        STime1 = CDate("00:00:00")
        ETime1 = CDate("00:00:00")
        STime2 = CDate("00:00:00")
        ETime2 = CDate("00:00:00")
        STHon1 = 0
        ETHon1 = 0
        STHon2 = 0
        ETHon2 = 0
        Exit Sub
AAA:    Dim res As Long = MsgBox("データが不正です。(任意確率の初期化)", MsgBoxStyle.Exclamation, "任意確率初期化")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Writes KAKURND2.REC in exactly the order UsrRndRead reads it; an open failure goes to the
    ''' caller.
    ''' </summary>
    Public Sub UsrRndWrite()
        Dim FLName As String
        Dim L As Short
        Dim filenumber As Integer = FreeFile()
        FLName = My.Application.Info.DirectoryPath & "\" & "KAKURND2.REC"
        FileClose(filenumber)
        FileOpen(filenumber, FLName, OpenMode.Output)
        On Error GoTo BBB
        For L = 0 To 15
            WriteLine(filenumber, KAK_P2(L))
            WriteLine(filenumber, KAK_P3(L))
            WriteLine(filenumber, KAK_P4(L))
            WriteLine(filenumber, KAK_P5(L))
            WriteLine(filenumber, KAK_P6(L))
            WriteLine(filenumber, ATA_P3(L))
            WriteLine(filenumber, ATA_P4(L))
            WriteLine(filenumber, ATA_P5(L))
            WriteLine(filenumber, ATA_P6(L))
        Next
        WriteLine(filenumber, KakDft1)
        WriteLine(filenumber, KakDft2)
        WriteLine(filenumber, KakDft3)
        WriteLine(filenumber, KakDft4)
        WriteLine(filenumber, KakDft5)
        WriteLine(filenumber, KaKuse1)
        WriteLine(filenumber, KaKuse2)
        WriteLine(filenumber, KaKuse3)
        WriteLine(filenumber, KaKuse4)
        WriteLine(filenumber, KaKuse5)
        WriteLine(filenumber, STime1)
        WriteLine(filenumber, ETime1)
        WriteLine(filenumber, STime2)
        WriteLine(filenumber, ETime2)
        WriteLine(filenumber, STHon1)
        WriteLine(filenumber, ETHon1)
        WriteLine(filenumber, STHon2)
        WriteLine(filenumber, ETHon2)
        FileClose(filenumber)
        Exit Sub
BBB:    FileClose(filenumber)
        Dim res As Long = MsgBox("データが不正です。(KAKURND2)", vbExclamation + vbOKOnly, "FileWrite")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Counts how often each value appears in AtaMlt(1 to MltGoSuu) and sets AtaSyuN to the number
    ''' of distinct kinds that appear at least once.
    ''' </summary>
    Public Sub Hyo_Project()
        Dim K1 As Integer
        Dim K2 As Integer
        AtaSyuN = 0
        For K1 = 0 To 16
            Atasyusuu(K1) = 0
        Next
        ' When MltGoSuu is 0 or less the loop does not run and AtaSyuN stays 0.
        For K2 = 1 To MltGoSuu
            For K1 = 1 To 16
                If K1 = AtaMlt(K2) Then Atasyusuu(K1 - 1) = Atasyusuu(K1 - 1) + 1
            Next
            ' The value 99 is counted only while ハズレ表示 is True; values other than 1 to 16 and 99
            ' are ignored. For example, with AtaMlt(1 to 4) = 3, 3, 99, 5, slot 2 holds 2, slot 4
            ' holds 1 and slot 16 holds 1, so AtaSyuN is 3.
            If AtaMlt(K2) = 99 And ハズレ表示 = True Then Atasyusuu(16) = Atasyusuu(16) + 1
        Next
        For K1 = 0 To 16
            If Atasyusuu(K1) >= 1 Then
                AtaSyuN = AtaSyuN + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the colour of the top-left pixel of the drum 0, slot 0 image as an OLE colour value,
    ''' or 0 after a message if that file is missing.
    ''' </summary>
    Public Function DrmColorTrs(ByVal D1 As String) As Long

        If (System.IO.File.Exists(PFNM(0, 0))) = True Then
        Else
            Dim res As Long = MsgBox("ドラムを確認できません!" & vbCrLf & "NO1ドラムを確認してください。", MsgBoxStyle.Exclamation, "ERROR")
            Return 0
        End If

        ' Backslashes in the stored path are turned into forward slashes before the image is
        ' loaded.
        Dim Source As Bitmap = New Bitmap(Image.FromFile(PFNM(0, 0).Replace("\", "/")))
        Dim Color1 As Color
        Dim CollVal As Long

        Color1 = Source.GetPixel(0, 0)
        ' ToOle packs the colour as red + green * 256 + blue * 65536: pure red gives 255 and pure
        ' blue gives 16711680. A black pixel also gives 0, the same as the missing-file result.
        CollVal = System.Drawing.ColorTranslator.ToOle(Color1)
        Source.Dispose()

        Return CollVal
    End Function

End Module
