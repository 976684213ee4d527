''' <summary>
''' Keeps the program's environment settings in module-level globals and stores them as sixteen text
''' files in the application folder, one file per group. Each group has a reader (KanRead...) that
''' fills the globals with Input and a writer (KanSet...) that saves them with WriteLine in the same
''' order, so a reader and its writer must list the same variables in the same sequence. Any read or
''' write failure falls back to KanInit, which assigns fixed defaults group by group and saves each
''' group as soon as it is set. KanSetWrite packs the group files and three more settings files into
''' one .env file, and KanSetRead unpacks that file and reruns every reader. Cal_AutoDrm computes
''' the automatic position and size values that KanInit saves with KANKYOUG.REC.
''' </summary>
Module A_kankyou
    ' Prize names and images: slots 0 to 17, the 残念 and ハズレ entries included.
    Public Const MAX_GAME As Integer = 18
    ' Win sounds, one a prize.
    Public Const MAX_ATASND As Integer = 16
    ' True while KanInit runs.
    Private KanInitNow As Boolean

    ''' <summary>
    ''' Reads the 21 values of KANKYOU1.REC in the order KanSet1 writes them. Values are assigned as
    ''' they are read, so a failure on the fifth field leaves 停止時間 through ハズレ静止時間 already loaded;
    ''' KanInit then overwrites them with defaults.
    ''' </summary>
    Public Sub KanRead1()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        ' FreeFile returns a file number that no open file is using, so these readers and writers
        ' can run while other files are open.
        RecNo = FreeFile()
        ' The path is built from the application folder, not the working directory, so the file is
        ' found however the program was started.
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU1.REC"

        ' From here on, any failure jumps to READ_ERR. That includes a missing file, a value that
        ' cannot convert to its variable's type and reaching the end of a short file.
        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        ' Each Input takes the next field and converts it to the variable's type. A quoted string
        ' comes back without its quotes, and #TRUE# or #FALSE# become Booleans. Fields after the
        ' last Input are never read, so extra lines at the end of the file do no harm.
        Input(RecNo, 停止時間)          '停止時間秒数      Integer
        Input(RecNo, リーチ時間)        'リーチ時間秒数    Integer
        Input(RecNo, アタリ静止時間)    'アタリ静止時間秒数 Integer
        Input(RecNo, ハズレ静止時間)    'はずれ静止時間秒数 Integer
        Input(RecNo, WhyoTime)          '再表示カウント    Integer
        Input(RecNo, ストップ使用)      'ストップ使用      Boolean
        Input(RecNo, 音使用)            '音使用＿・・・・・Boolean
        Input(RecNo, マウス使用)        'マウス使用        Boolean
        Input(RecNo, アタリ表示)        '当たりキー表示    Boolean
        Input(RecNo, ハズレ表示)        '外れキー表示      Boolean
        Input(RecNo, 終了表示)          '終了キー表示      Boolean
        Input(RecNo, 本数表示)          '本数表示_・・・・・Boolean
        Input(RecNo, StopHow)           'ストップの仕方    Integer
        Input(RecNo, 特殊リーチ)        '特殊リーチ        Integer
        Input(RecNo, リーチ確率)        'リーチ確率        Integer
        Input(RecNo, DrmUse3)           '３ドラム          Boolean
        Input(RecNo, StBack)            'スタート中背景表示方法Integer
        Input(RecNo, RollSyu)           '回転枠            Integer
        Input(RecNo, MsAreLmt)         'マウスアレ制御    Boolean
        Input(RecNo, StartLock)        '始動口動作チェック　Boolean
        Input(RecNo, WStrTime)        '待機画面表示秒数　Integer
        FileClose(RecNo)

        ' Exit Sub keeps the normal path from running on into READ_ERR and resetting everything.
        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(1)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        ' KanInit resets every group, not only this one, and rewrites all sixteen files. A damaged
        ' KANKYOU1.REC therefore brings every setting back to its default.
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads the 43 colour, font, style and text values of KANKYOU2.REC in KanSet2's order. Any
    ''' value added here has to go at the same position in KanSet2, or every later field shifts by
    ''' one and lands in a variable of the wrong type.
    ''' </summary>
    Public Sub KanRead2()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU2.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        ' Colours are stored as plain numbers. KanInit assigns them as hex literals, and WriteLine
        ' saves them in decimal, which Input reads back as the same value.
        Input(RecNo, 抽選背景色)        '抽選背景色        Long(色)
        Input(RecNo, ドラム枠色)        'ドラム枠色_・・・・Long(色)
        Input(RecNo, 見出文字色)        '見出文字色_・・・・Integer

        Input(RecNo, 見出背景色)        '見出背景色_・・・・Integer
        Input(RecNo, 見出FONT)          '見出FONT          Integer
        Input(RecNo, 見出BOLD)          '見出BOLD          Boolean
        Input(RecNo, 見出ITALIC)        '見出_ITALIC_・・・Boolean
        Input(RecNo, 見出文字)          '見出し文字        String
        Input(RecNo, KEY説明)           '下段のキー案内表示Boolean

        Input(RecNo, アタリ背景色)      'アタリ背景色_・・・Long(色)
        Input(RecNo, アタリ文字色)      'アタリ文字色_・・・Long(色)
        Input(RecNo, アタリFONT)        'アタリFONT_・・・・String
        Input(RecNo, アタリBOLD)        'アタリBOLD_・・・・Boolean
        Input(RecNo, アタリITALIC)      'アタリITALIC_・・・Boolean

        Input(RecNo, ハズレ背景色)      'ハズレ背景色_・・・Long(色)
        Input(RecNo, ハズレ文字色)      'ハズレ文字色_・・・Long(色)
        Input(RecNo, ハズレFONT)        'ハズレFONT_・・・・String
        Input(RecNo, ハズレBOLD)        'ハズレBOLD_・・・・Boolean
        Input(RecNo, ハズレITALIC)      'ハズレITALIC_・・・Boolean

        Input(RecNo, 本数背景色)        '本数背景色_・・・・Long(色)
        Input(RecNo, 本数文字色)        '本数文字色_・・・・Long(色)
        Input(RecNo, 本数FONT)          '本数FONT_・・・・・String
        Input(RecNo, 本数BOLD)          '本数BOLD_・・・・・Boolean
        Input(RecNo, 本数ITALIC)        '本数ITALIC_・・・・Boolean

        Input(RecNo, スタート背景色)    'スタート背景色_・・Long(色)
        Input(RecNo, 加速背景色)        '加速背景色_・・・・Long(色)
        Input(RecNo, ストップ背景色)    'ストップ背景色_・・Long(色)
        Input(RecNo, 減速背景色)        '減速背景色_・・・・Long(色)
        Input(RecNo, 停止背景色)        '停止背景色_・・・・Long(色)

        Input(RecNo, スタート文字色)    'スタート文字色_・・Long(色)
        Input(RecNo, 加速文字色)        '加速文字色_・・・・Long(色)
        Input(RecNo, ストップ文字色)    'ストップ文字色_・・Long(色)
        Input(RecNo, 減速文字色)        '減速文字色_・・・・Long(色)
        Input(RecNo, 停止文字色)        '停止文字色_・・・・Long(色)

        Input(RecNo, スタート文字)      'スタートマーク文字String
        Input(RecNo, 加速文字)          '加速　マーク文字_・String
        Input(RecNo, ストップ文字)      'ストップマーク文字String
        Input(RecNo, 減速文字)          '減速　マーク文字_・String
        Input(RecNo, 停止文字)          '停止　マーク文字_・String

        Input(RecNo, SBFONT)            'スーパー文字FONT_・String
        Input(RecNo, SBBOLD)            'スーパー文字BOLD_・Boolean
        Input(RecNo, SBITALIC)          '　　　文字ITALIC Boolean

        Input(RecNo, 停止枠色)          'ストップ枠色_・・・Long(色)

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(2)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        ' The number in the message tells the user which file failed: (2) here, (10) for
        ' KANKYOUA.REC and so on up to (17) for KANKYOUH.REC.
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads six sound file paths into SND_DATA(0) to SND_DATA(5). A file with fewer than six
    ''' fields runs out before the loop ends, and the end-of-file error sends control to READ_ERR.
    ''' </summary>
    Public Sub KanRead3()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        Dim ISND As Short


        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU3.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        ' The bound 5 is written out here, in KanSet3 and in KanInit's six assignments, so all
        ' three places have to change together.
        For ISND = 0 To 5

            Input(RecNo, SND_DATA(ISND))

        Next ISND

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(3)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads MAX_GAME pairs, each a name followed by its in-use flag. With MAX_GAME at 18,
    ''' KANKYOU4.REC holds 36 lines.
    ''' </summary>
    Public Sub KanRead4()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        Dim I As Short


        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU4.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        ' The loop follows MAX_GAME, so changing that constant changes the file layout. A file
        ' saved under the old value then runs short, which resets to defaults, or leaves fields
        ' unread.
        For I = 0 To MAX_GAME - 1
            Input(RecNo, TONMX(I))
            ' Names and flags alternate. If one line is lost, every later field moves up by one: a
            ' name such as １等 lands in the Boolean, the conversion fails, and all settings are
            ' reset.
            Input(RecNo, AtaGamUse(I))
        Next I

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(4)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads MAX_GAME image paths into AtaGam, one per slot, in slot order.
    ''' </summary>
    Public Sub KanRead5()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        Dim I As Short


        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU5.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        For I = 0 To MAX_GAME - 1
            Input(RecNo, AtaGam(I))
        Next I

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(5)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads MAX_ATASND pairs of sound path and in-use flag into AtaSnd and AtaSndUse. With
    ''' MAX_ATASND at 16, that is 32 lines, interleaved as in KanSet6.
    ''' </summary>
    Public Sub KanRead6()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        Dim I As Short


        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU6.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        For I = 0 To MAX_ATASND - 1
            Input(RecNo, AtaSnd(I))
            Input(RecNo, AtaSndUse(I))
        Next I

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(6)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads the ten values of KANKYOU7.REC. The order here must match KanSet7 line for line.
    ''' </summary>
    Public Sub KanRead7()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU7.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        Input(RecNo, BackGamUse)    '背景ゲームファイル使用
        Input(RecNo, BackGamFNM)    '背景ゲームファイル名
        Input(RecNo, BackMiHyo)     '背景ミニドラム表示
        Input(RecNo, BackMiSyu)     '背景ミニドラム種別
        Input(RecNo, BackBtHyo)     '背景ボタン表示
        Input(RecNo, BackBtSyu)     '背景ボタン種別

        Input(RecNo, TrsFlg)        '透明化
        Input(RecNo, TopHyo)        '常に手前

        Input(RecNo, GamHyoCtl)     '確率時間表示
        Input(RecNo, TrsDrmflg)     'ドラム透過制御

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(7)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads the five values of KANKYOU8.REC in KanSet8's order: three values for the TkGam
    ''' settings, then two for the wait sound.
    ''' </summary>
    Public Sub KanRead8()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU8.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        Input(RecNo, TkGamUse)
        Input(RecNo, TkGamFnm)
        Input(RecNo, TkTime)

        Input(RecNo, WaitSndUse)
        Input(RecNo, WaitSndFnm)

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(8)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads nine colours into WakuCol(0) to WakuCol(8), then seven single values, sixteen lines in
    ''' all, matching KanSet9.
    ''' </summary>
    Public Sub KanRead9()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short
        Dim J As Short


        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU9.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        ' The literal 8 matches the nine colours KanInit assigns. The WakuCol array must reach
        ' index 8.
        For J = 0 To 8
            Input(RecNo, WakuCol(J))
        Next J
        Input(RecNo, WakuInt1)
        Input(RecNo, WakuInt2)
        Input(RecNo, WakuInt3)
        Input(RecNo, WakuW)
        Input(RecNo, WakuUse)
        Input(RecNo, StpFrsh)
        Input(RecNo, DINT9)
        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(9)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads two ten-entry tables, SpKaku and then SpKakuRL, followed by ReachCut: 21 fields. The
    ''' first ten numbers always go to SpKaku, and nothing in the content tells the tables apart, so
    ''' a file with the two tables swapped still loads without an error.
    ''' </summary>
    Public Sub KanReadA()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short
        Dim J As Short


        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUA.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        For J = 0 To 9
            Input(RecNo, SpKaku(J))
        Next
        For J = 0 To 9
            Input(RecNo, SpKakuRL(J))
        Next J
        Input(RecNo, ReachCut)
        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(10)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads the five values of KANKYOUB.REC in KanSetB's order.
    ''' </summary>
    Public Sub KanReadB()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUB.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        Input(RecNo, SndGoLV)
        Input(RecNo, SndCutLV)
        Input(RecNo, VoiceHyo)
        Input(RecNo, LogUse)
        Input(RecNo, LogLvNo)

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(11)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads the .env paths that KanSetRead (EnvFlnameR) and KanSetWrite (EnvFlnameW) use.
    ''' KANKYOUC.REC is not in EnvFiles, and KanSetRead does not call this reader, so loading a .env
    ''' file leaves these paths unchanged.
    ''' </summary>
    Public Sub KanReadC()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUC.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        Input(RecNo, EnvFlnameR)
        Input(RecNo, EnvFlnameW)

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(C)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads 24 single values and then the five MltNiTxt texts, 29 fields in all, in KanSetD's
    ''' order.
    ''' </summary>
    Public Sub KanReadD()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short
        Dim J As Short


        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUD.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        Input(RecNo, MltUse)                'Long
        Input(RecNo, MltStartSet)           'Long
        Input(RecNo, MltStartSyu)           'Integer
        Input(RecNo, MltStart背景色)        'Integer
        Input(RecNo, MltStart文字色)        'Integer
        Input(RecNo, MltStartFONT)          'FONT
        Input(RecNo, MltStartBOLD)          'BOOL
        Input(RecNo, MltStartITALIC)        'BOOL

        Input(RecNo, MltHyoAtaSyu)          'Integer
        Input(RecNo, MltHyoAta背景色)       'Integer
        Input(RecNo, MltHyoAta文字色)       'Integer
        Input(RecNo, MltHyoAtaFONT)         'FONT
        Input(RecNo, MltHyoAtaBOLD)         'BOOL
        Input(RecNo, MltHyoAtaITALIC)       'BOOL

        Input(RecNo, MltHyoFleSyu)          'Integer
        Input(RecNo, MltHyoFle背景色)       'Integer
        Input(RecNo, MltHyoFle文字色)       'Integer
        Input(RecNo, MltHyoFleFONT)         'FONT
        Input(RecNo, MltHyoFleBOLD)         'BOOL
        Input(RecNo, MltHyoFleITALIC)       'BOOL
        Input(RecNo, MltResHYo)             'Integer
        Input(RecNo, MltMax)                'Integer
        Input(RecNo, MltItch)               'Integer
        Input(RecNo, MltKey)                'Integer

        For J = 0 To 4
            Input(RecNo, MltNiTxt(J))       'String
        Next J

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        ' The message says (13), the number for D, like (10) for A and (11) for B. KanReadC alone
        ' shows its letter.
        RtnCod = MsgBox("環境設定データが不正です!(13)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads the three values of KANKYOUF.REC in KanSetF's order.
    ''' </summary>
    Public Sub KanReadF()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUF.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        Input(RecNo, OutOpx)                'Long
        Input(RecNo, OutStartSyu)           'Long
        Input(RecNo, OutFlName)             'String

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(15)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads 15 size and position values. DrmSZ_ORG, DrmPX_ORG and DrmPY_ORG are stored separately
    ''' from DrmSizeValue, DrmPlaceX and DrmPlaceY, so the file keeps both the current values and
    ''' the values that were computed.
    ''' </summary>
    Public Sub KanReadG()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUG.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        Input(RecNo, DrmSizeA)      'Public Boolean      'ドラムサイズ自動
        Input(RecNo, DrmSizeValue)  'Public Integer      'ドラムH幅
        Input(RecNo, DrmPlaceA)     'Public Boolean      ＃ドラム位置自動
        Input(RecNo, DrmPlaceX)     'Public Integer      'ドラムの左上X(幅)
        Input(RecNo, DrmPlaceY)     'Public Integer      'ドラムの左上Y(幅)
        Input(RecNo, FormSizeA)     'Public Boolean      ＃フォームサイズ自動
        Input(RecNo, FormSizeX)     'Public Integer  　　'フォームの幅
        Input(RecNo, FormSizeY)     'Public Integer      'フォームの高さ
        Input(RecNo, FormPlaceX)    'Public Integer      'フォームの左上X位置
        Input(RecNo, FormPlaceY)    'Public Integer      'フォームの左上Y位置
        Input(RecNo, DrmSZ_ORG)     'Public Integer      'ドラム高さ(自動)
        Input(RecNo, DrmPX_ORG)     'ドラム左上位置X(自動)
        Input(RecNo, DrmPY_ORG)     'ドラム左上位置Y(自動)
        Input(RecNo, BorderCHG)     'Public Boolean      'ボーダー変更
        Input(RecNo, SlotFormName)  '現在のスロットの名前

        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(16)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Reads nine integers. After a reset the file holds KanInit's values, in this order: 15, 16,
    ''' 17, 60, 72, 66, 2, 1 and 30.
    ''' </summary>
    Public Sub KanReadH()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short


        RecNo = FreeFile()
        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUH.REC"

        On Error GoTo READ_ERR
        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Input)

        Input(RecNo, 回転間隔1)             'Public Integer = 17
        Input(RecNo, 回転間隔2)             'Public Integer = 21
        Input(RecNo, 回転間隔3)             'Public Integer = 26
        Input(RecNo, 最高速度1)             'Public Integer = 50
        Input(RecNo, 最高速度2)             'Public Integer = 60
        Input(RecNo, 最高速度3)             'Public Integer = 60
        Input(RecNo, 加速度)                'Public Integer = 4
        Input(RecNo, 減速度)                'Public Integer  = 3
        Input(RecNo, 動作間隔)              'Public Integer  = 20
        FileClose(RecNo)

        Exit Sub

READ_ERR:
        FileClose(RecNo)
        RtnCod = MsgBox("環境設定データが不正です!(17)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        KanInit()

    End Sub

    ''' <summary>
    ''' Sets every group back to its fixed default and saves each group right after setting it, so
    ''' all sixteen files are rewritten. An information box always appears first. After a read error
    ''' the user therefore sees two messages. A save that fails while it runs shows its message but
    ''' starts no second reset, which would fail the same way again.
    ''' </summary>
    Public Sub KanInit()

        Dim J As Short
        ' When this nested call returns, the failed KanSet ends and the outer KanInit goes on with
        ' the next group. One file that can't be written therefore does not stop the other groups
        ' from being saved.
        If KanInitNow Then Exit Sub
        KanInitNow = True
        ' The information box is modal and appears before any value changes, so the settings stay
        ' as they are until the user closes it.
        Dim CRTNCOD As Long = MsgBox("環境設定を初期値に戻します。", MsgBoxStyle.Information, "初期設定")

        停止時間 = 7
        リーチ時間 = 4
        アタリ静止時間 = 4
        ハズレ静止時間 = 3
        特殊リーチ = 50     '特殊リーチ
        リーチ確率 = 30     'リーチ確率
        WhyoTime = 4
        ストップ使用 = True
        音使用 = True
        マウス使用 = True
        アタリ表示 = False
        ハズレ表示 = False
        終了表示 = False
        本数表示 = False
        StopHow = 0

        DrmUse3 = False
        StBack = 0
        RollSyu = 3
        MsAreLmt = False
        StartLock = 0   '始動口動作チェック 0:全との 1:連動 2:中2無効
        WStrTime = 3

        ' Each KanSet call saves the group just assigned. It writes whatever the globals hold at
        ' that moment, so every value of a group must be set before its call.
        KanSet1()

        見出背景色 = &H408000
        抽選背景色 = &H408000
        ドラム枠色 = &HFF

        '見出も色付けをしないとこっちまで反映する
        見出文字色 = &HFFFFFF         '見出文字色
        見出文字 = "すろろっと抽選会"     '見出し文字
        見出FONT = DftFont
        見出BOLD = False            '見出BOLD
        見出ITALIC = False          '見出ITALIC
        KEY説明 = False

        アタリ背景色 = &HA00000
        アタリ文字色 = &HFFFFFF
        アタリFONT = DftFont
        アタリBOLD = False
        アタリITALIC = False

        ハズレ背景色 = 0
        ハズレ文字色 = &HFFFFFF
        ハズレFONT = DftFont
        ハズレBOLD = False
        ハズレITALIC = False

        本数背景色 = 4227072        '本数背景色
        本数文字色 = &HFFFFFF        '本数文字色
        本数FONT = "ＭＳ ゴシック"      '本数FONT
        本数FONT = DftFont
        本数ITALIC = False

        スタート背景色 = &HFF0000
        加速背景色 = &H4080FF
        ストップ背景色 = &HFF
        減速背景色 = &H80
        停止背景色 = &H408000

        スタート文字色 = &HFFFFFF
        加速文字色 = &HFFFFFF
        ストップ文字色 = &HFFFFFF
        減速文字色 = &HFFFFFF
        停止文字色 = &HFFFFFF

        スタート文字 = "スロットして"
        ストップ文字 = "ストップして"
        加速文字 = "まわるよ！"
        減速文字 = "とまるよ！"
        停止文字 = "ていしちゅう"

        SBFONT = DftFont
        SBBOLD = False
        SBITALIC = False

        停止枠色 = &HFF0000

        ' KanSet2 runs before the Mlt defaults further down, which copy the 見出, アタリ and ハズレ
        ' values. Those copies need this block set first.
        KanSet2()

        ' The default paths are absolute and built from the application folder. Saved files
        ' therefore hold full paths that keep pointing at this folder.
        SND_DATA(0) = My.Application.Info.DirectoryPath & "\start.wav"
        SND_DATA(1) = My.Application.Info.DirectoryPath & "\stop.wav"
        SND_DATA(2) = My.Application.Info.DirectoryPath & "\reach.wav"
        SND_DATA(3) = My.Application.Info.DirectoryPath & "\fail.wav"
        SND_DATA(4) = My.Application.Info.DirectoryPath & "\hit3.WAV"
        SND_DATA(5) = My.Application.Info.DirectoryPath & "\bighit1.WAV"

        KanSet3()

        ' The literal 17 does the work of MAX_GAME - 1, so a change to MAX_GAME needs this bound
        ' changed too. Slots 7 to 15 stay empty and off; only slots 0 to 6, 16 and 17 get names
        ' and are enabled below.
        For J = 0 To 17
            TONMX(J) = ""
            AtaGamUse(J) = False
        Next J
        TONMX(0) = "１等"
        TONMX(1) = "２等"
        TONMX(2) = "３等"
        TONMX(3) = "４等"
        TONMX(4) = "５等"
        TONMX(5) = "６等"
        TONMX(6) = "７等"
        ' The indexes 16 and 17 are literals. They are the last two slots only while MAX_GAME is
        ' 18.
        TONMX(16) = "残念"
        TONMX(17) = "ﾊｽﾞﾚ"
        AtaGamUse(0) = True
        AtaGamUse(1) = True
        AtaGamUse(2) = True
        AtaGamUse(3) = True
        AtaGamUse(4) = True
        AtaGamUse(5) = True
        AtaGamUse(6) = True
        AtaGamUse(16) = True
        AtaGamUse(17) = True

        KanSet4()

        For J = 0 To 17
            AtaGam(J) = ""
        Next J
        AtaGam(0) = My.Application.Info.DirectoryPath & "\w1.gif"
        AtaGam(1) = My.Application.Info.DirectoryPath & "\w2.gif"
        AtaGam(2) = My.Application.Info.DirectoryPath & "\w3.gif"
        AtaGam(3) = My.Application.Info.DirectoryPath & "\w4.gif"
        AtaGam(4) = My.Application.Info.DirectoryPath & "\w5.gif"
        AtaGam(5) = My.Application.Info.DirectoryPath & "\w6.gif"
        AtaGam(6) = My.Application.Info.DirectoryPath & "\w7.gif"
        ' Slots 16 and 17 both point at the same image file.
        AtaGam(16) = My.Application.Info.DirectoryPath & "\残念.gif"
        AtaGam(17) = My.Application.Info.DirectoryPath & "\残念.gif"

        KanSet5()

        ' The literal 15 matches MAX_ATASND - 1. AtaSnd 0 to 6 get files and are switched on, and
        ' 7 to 15 stay empty and off.
        For J = 0 To 15
            AtaSnd(J) = ""
            AtaSndUse(J) = False
        Next J
        AtaSnd(0) = My.Application.Info.DirectoryPath & "\bighit1.wav"
        AtaSnd(1) = My.Application.Info.DirectoryPath & "\bighit2.wav"
        AtaSnd(2) = My.Application.Info.DirectoryPath & "\hit1.wav"
        AtaSnd(3) = My.Application.Info.DirectoryPath & "\hit2.wav"
        AtaSnd(4) = My.Application.Info.DirectoryPath & "\hit3.wav"
        AtaSnd(5) = My.Application.Info.DirectoryPath & "\hit4.wav"
        AtaSnd(6) = My.Application.Info.DirectoryPath & "\hit5.wav"
        AtaSndUse(0) = True
        AtaSndUse(1) = True
        AtaSndUse(2) = True
        AtaSndUse(3) = True
        AtaSndUse(4) = True
        AtaSndUse(5) = True
        AtaSndUse(6) = True

        KanSet6()

        BackGamUse = True                                           '背景ゲームファイル使用
        BackGamFNM = My.Application.Info.DirectoryPath & "\背景.gif"   '背景ゲームファイル名
        BackMiHyo = False                                           '背景ミニドラム表示
        BackMiSyu = 0                                               '背景ミニドラム種別
        BackBtHyo = False                                           '背景ボタン表示
        BackBtSyu = 0                                               '背景ボタン種別
        TrsFlg = False                                              '透明化
        TopHyo = False                                              '常に手前
        GamHyoCtl = False                                           '確率時間表示
        TrsDrmflg = False                                           'ドラム透過制御

        KanSet7()

        TkGamFnm = ""                                               'リーチチャンス画面ファイル名
        TkGamUse = False                                            'リーチチャンス画面使用
        TkTime = 5                                                  'リーチチャンス時間
        WaitSndUse = False                                          '待機画面サウンド使用
        WaitSndFnm = My.Application.Info.DirectoryPath & "\taiki.mp3"     '待機画面サウンドファイル

        KanSet8()

        ' The nine WakuCol entries, 0 to 8, match the loops in KanRead9 and KanSet9.
        WakuUse = False         '枠演出
        WakuCol(0) = &H800000
        WakuCol(1) = &HA20000
        WakuCol(2) = &HFF0000
        WakuCol(3) = &HFF&
        WakuCol(4) = &H804000
        WakuCol(5) = &H4080
        WakuCol(6) = &HFF00
        WakuCol(7) = &HFFFF&
        WakuCol(8) = &HFF&
        WakuW = 16
        WakuInt1 = 20
        WakuInt2 = 10
        WakuInt3 = 5

        StpFrsh = False         'ストップ点滅
        DINT9 = 10              '高速点滅間隔

        KanSet9()

        '2015/2/16
        SpKaku(0) = 20
        ' SpKaku and SpKakuRL get the same ten defaults: 20, 20, 20, 20, 10, 10, 25, 25, 25, 25.
        SpKaku(1) = 20
        SpKaku(2) = 20
        SpKaku(3) = 20
        SpKaku(4) = 10
        SpKaku(5) = 10
        SpKaku(6) = 25
        SpKaku(7) = 25
        SpKaku(8) = 25
        SpKaku(9) = 25

        SpKakuRL(0) = 20
        SpKakuRL(1) = 20
        SpKakuRL(2) = 20
        SpKakuRL(3) = 20
        SpKakuRL(4) = 10
        SpKakuRL(5) = 10
        SpKakuRL(6) = 25
        SpKakuRL(7) = 25
        SpKakuRL(8) = 25
        SpKakuRL(9) = 25

        ReachCut = 17

        KanSetA()

        SndGoLV = 200000     'Long
        SndCutLV = 10   'Long   '抽選終了のあたり、はずれの音声を消すための音量カット値
        VoiceHyo = True
        LogUse = False          'ログを取るかどうか
        LogLvNo = 0

        KanSetB()

        ' The read and write .env paths start out equal, so a save followed by a load uses the
        ' same file until one of the paths is changed.
        EnvFlnameR = My.Application.Info.DirectoryPath & "\env001.env"
        EnvFlnameW = My.Application.Info.DirectoryPath & "\env001.env"

        KanSetC()

        ' This group copies the 見出, アタリ and ハズレ values set earlier in this call instead of
        ' repeating literals, so it follows any change to those defaults.
        MltUse = 0                  'Long
        MltStartSet = 0             'Long
        MltStartSyu = 0             'Integer
        MltStart背景色 = 見出背景色  'Integer
        MltStart文字色 = 見出文字色  'Integer
        MltStartFONT = 見出FONT      'FONT
        MltStartBOLD = 見出BOLD      'BOOL
        MltStartITALIC = 見出ITALIC  'BOOL

        MltHyoAtaSyu = 0                  'Integer
        MltHyoAta背景色 = アタリ背景色     'Integer
        MltHyoAta文字色 = アタリ文字色     'Integer
        MltHyoAtaFONT = アタリFONT         'FONT
        MltHyoAtaBOLD = アタリBOLD         'BOOL
        MltHyoAtaITALIC = アタリITALIC     'BOOL

        MltHyoFleSyu = 0                  'Integer
        MltHyoFle背景色 = ハズレ背景色     'Integer
        MltHyoFle文字色 = ハズレ文字色     'Integer
        MltHyoFleFONT = ハズレFONT         'FONT
        MltHyoFleBOLD = ハズレBOLD         'BOOL
        MltHyoFleITALIC = ハズレITALIC     'BOOL
        MltResHYo = 0                       'Integer
        MltMax = 1                          'Integer
        MltItch = 0                         'Integer
        MltKey = 0

        MltNiTxt(0) = "福"
        MltNiTxt(1) = "大福"
        MltNiTxt(2) = "鬼福"
        MltNiTxt(3) = "爆福"
        MltNiTxt(4) = "鬼爆福"

        KanSetD()

        OutOpx = False                      'Long
        OutStartSyu = 0                     'Long
        OutFlName = My.Application.Info.DirectoryPath & "\slotwrk.txt"      'String

        KanSetF()

        DrmSizeA = True         'Public Boolean      'ドラムサイズ自動
        ' Cal_AutoDrm must run before KanSetG. It fills DrmPlaceX, DrmPlaceY, DrmSizeValue and the
        ' three _ORG values, none of which are set here, so KanSetG saves the computed values.
        Cal_AutoDrm()
        DrmPlaceA = True        'Public Boolean      ＃ドラム位置自動
        FormSizeA = True        'Public Boolean      ＃フォームサイズ自動
        ' The form size defaults come from GAM_W and GAM_H, the same values Cal_AutoDrm uses.
        FormSizeX = GAM_W       'Public Integer  　　'フォームの幅
        FormSizeY = GAM_H       'Public Integer      'フォームの高さ
        FormPlaceX = 0          'Public Integer      'フォームの左上X位置
        FormPlaceY = 0          'Public Integer      'フォームの左上Y位置
        BorderCHG = False       'Public Boolean      'ボーダー変更
        SlotFormName = "SLOT SCREEN"    'Public String
        KanSetG()

        回転間隔1 = 15
        回転間隔2 = 16
        回転間隔3 = 17
        最高速度1 = 60
        最高速度2 = 72
        最高速度3 = 66
        加速度 = 2
        減速度 = 1
        動作間隔 = 30

        KanSetH()
        ' KanInitNow is cleared only after the last save, so every KanInit call made during the
        ' saves above returns at once. After this line, a later failure can start a new reset.
        KanInitNow = False

    End Sub

    ''' <summary>
    ''' Centres a band three DRM_W wide across GAM_W and picks its top from the area's
    ''' height-to-width ratio. It then copies the results into the _ORG values.
    ''' </summary>
    Public Sub Cal_AutoDrm()

        Dim W1 As Double
        Dim W3 As Long

        ' The / operator gives a floating result even for integers, so the ratio keeps its
        ' fraction: 600 / 800 gives 0.75, not 0.
        W1 = GAM_H / GAM_W
        ' The three tests cover below 0.7, from 0.7 up to but not including 0.775, and 0.775 and
        ' above, so exactly one assignment runs for any ordinary ratio. Example: 800 by 600 gives
        ' 0.75, the middle case, and DrmPlaceY becomes 600 / 5.3, about 113.2.
        If W1 < 0.7 Then
            DrmPlaceY = GAM_H / 5.4
        End If
        If 0.7 <= W1 And W1 < 0.775 Then
            DrmPlaceY = GAM_H / 5.3
        End If
        ' A taller area, such as 640 wide by 512 high (ratio 0.8), divides by 5: 512 / 5 = 102.4.
        If 0.775 <= W1 Then
            DrmPlaceY = GAM_H / 5
        End If
        W3 = 3 * DRM_W

        ' Example: with GAM_W 800 and DRM_W 200 the band is 600 wide, so DrmPlaceX = (800 - 600) /
        ' 2 = 100, leaving 100 on each side. A band wider than GAM_W gives a negative X.
        DrmPlaceX = (GAM_W - (3 * DRM_W)) / 2
        DrmSizeValue = DRM_H
        ' The _ORG copies keep the computed values so that KanSetG saves them next to the current
        ' ones.
        DrmPX_ORG = DrmPlaceX
        DrmPY_ORG = DrmPlaceY
        DrmSZ_ORG = DrmSizeValue

    End Sub

    ''' <summary>
    ''' Saves the 21 values that KanRead1 reads, one WriteLine each, so the file holds one field per
    ''' line. This order is the file format.
    ''' </summary>
    Public Sub KanSet1()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU1.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        ' OpenMode.Output creates the file or empties an existing one. A failure after this point
        ' leaves a shortened file, which KanRead1 will fail on at the next start.
        FileOpen(RecNo, RecBody, OpenMode.Output)

        ' WriteLine puts strings in quotes, Booleans as #TRUE# or #FALSE# and numbers as plain
        ' text, which are the forms Input converts back.
        WriteLine(RecNo, 停止時間)          '停止時間秒数      Integer
        WriteLine(RecNo, リーチ時間)        'リーチ時間秒数    Integer
        WriteLine(RecNo, アタリ静止時間)    'アタリ静止時間秒数 Integer
        WriteLine(RecNo, ハズレ静止時間)    'はずれ静止時間秒数 Integer
        WriteLine(RecNo, WhyoTime)          '再表示カウント    Integer
        WriteLine(RecNo, ストップ使用)      'ストップ使用      Boolean
        WriteLine(RecNo, 音使用)            '音使用＿・・・・・Boolean
        WriteLine(RecNo, マウス使用)        'マウス使用        Boolean
        WriteLine(RecNo, アタリ表示)        '当たりキー表示    Boolean
        WriteLine(RecNo, ハズレ表示)        '外れキー表示      Boolean
        WriteLine(RecNo, 終了表示)          '終了キー表示      Boolean
        WriteLine(RecNo, 本数表示)          '本数表示_・・・・・Boolean
        WriteLine(RecNo, StopHow)           'ストップの仕方    Integer
        WriteLine(RecNo, 特殊リーチ)        '特殊リーチ        Integer
        WriteLine(RecNo, リーチ確率)        'リーチ確率        Integer
        WriteLine(RecNo, DrmUse3)           '３ドラム          Boolean
        WriteLine(RecNo, StBack)            'スタート中背景表示方法Integer
        WriteLine(RecNo, RollSyu)           '回転枠            Integer
        WriteLine(RecNo, MsAreLmt)         'マウスアレ制御    Boolean
        WriteLine(RecNo, StartLock)        '始動口動作チェック　Boolean
        WriteLine(RecNo, WStrTime)        '待機画面表示秒数　Integer

        FileClose(RecNo)

        Exit Sub

' On a write failure the file is closed and KanInit resets all settings, then saves every group
' again. A failure during those saves ends with its message, since KanInit is already running.
WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-1)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Saves the 43 values of KanRead2 in the same order.
    ''' </summary>
    Public Sub KanSet2()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU2.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        WriteLine(RecNo, 抽選背景色)        '抽選背景色        Long(色)
        WriteLine(RecNo, ドラム枠色)        'ドラム枠色_・・・・Long(色)
        WriteLine(RecNo, 見出文字色)        '見出文字色_・・・・Integer

        WriteLine(RecNo, 見出背景色)        '見出背景色_・・・・Integer
        WriteLine(RecNo, 見出FONT)          '見出FONT          Integer
        WriteLine(RecNo, 見出BOLD)          '見出BOLD          Boolean
        WriteLine(RecNo, 見出ITALIC)        '見出_ITALIC_・・・Boolean
        WriteLine(RecNo, 見出文字)          '見出し文字        String
        WriteLine(RecNo, KEY説明)           '下段のキー案内表示Boolean

        WriteLine(RecNo, アタリ背景色)      'アタリ背景色_・・・Long(色)
        WriteLine(RecNo, アタリ文字色)      'アタリ文字色_・・・Long(色)
        WriteLine(RecNo, アタリFONT)        'アタリFONT_・・・・String
        WriteLine(RecNo, アタリBOLD)        'アタリBOLD_・・・・Boolean
        WriteLine(RecNo, アタリITALIC)      'アタリITALIC_・・・Boolean

        WriteLine(RecNo, ハズレ背景色)      'ハズレ背景色_・・・Long(色)
        WriteLine(RecNo, ハズレ文字色)      'ハズレ文字色_・・・Long(色)
        WriteLine(RecNo, ハズレFONT)        'ハズレFONT_・・・・String
        WriteLine(RecNo, ハズレBOLD)        'ハズレBOLD_・・・・Boolean
        WriteLine(RecNo, ハズレITALIC)      'ハズレITALIC_・・・Boolean

        WriteLine(RecNo, 本数背景色)        '本数背景色_・・・・Long(色)
        WriteLine(RecNo, 本数文字色)        '本数文字色_・・・・Long(色)
        WriteLine(RecNo, 本数FONT)          '本数FONT_・・・・・String
        WriteLine(RecNo, 本数BOLD)          '本数BOLD_・・・・・Boolean
        WriteLine(RecNo, 本数ITALIC)        '本数ITALIC_・・・・Boolean

        WriteLine(RecNo, スタート背景色)    'スタート背景色_・・Long(色)
        WriteLine(RecNo, 加速背景色)        '加速背景色_・・・・Long(色)
        WriteLine(RecNo, ストップ背景色)    'ストップ背景色_・・Long(色)
        WriteLine(RecNo, 減速背景色)        '減速背景色_・・・・Long(色)
        WriteLine(RecNo, 停止背景色)        '停止背景色_・・・・Long(色)

        WriteLine(RecNo, スタート文字色)    'スタート文字色_・・Long(色)
        WriteLine(RecNo, 加速文字色)        '加速文字色_・・・・Long(色)
        WriteLine(RecNo, ストップ文字色)    'ストップ文字色_・・Long(色)
        WriteLine(RecNo, 減速文字色)        '減速文字色_・・・・Long(色)
        WriteLine(RecNo, 停止文字色)        '停止文字色_・・・・Long(色)

        WriteLine(RecNo, スタート文字)      'スタートマーク文字String
        WriteLine(RecNo, 加速文字)          '加速　マーク文字_・String
        WriteLine(RecNo, ストップ文字)      'ストップマーク文字String
        WriteLine(RecNo, 減速文字)          '減速　マーク文字_・String
        WriteLine(RecNo, 停止文字)          '停止　マーク文字_・String

        WriteLine(RecNo, SBFONT)            'スーパー文字FONT_・String
        WriteLine(RecNo, SBBOLD)            'スーパー文字BOLD_・Boolean
        WriteLine(RecNo, SBITALIC)          '　　　文字ITALIC Boolean

        WriteLine(RecNo, 停止枠色)          'ストップ枠色_・・・Long(色)

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        ' If KanInit is not already running, it saves this group again with its defaults along
        ' with every other group.
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-2)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes SND_DATA(0) to SND_DATA(5), six lines, for KanRead3.
    ''' </summary>
    Public Sub KanSet3()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short
        Dim ISND As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU3.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        For ISND = 0 To 5
            WriteLine(RecNo, SND_DATA(ISND))
        Next ISND

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-3)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes each slot's name followed by its flag, 2 × MAX_GAME lines, the interleaving that
    ''' KanRead4 expects.
    ''' </summary>
    Public Sub KanSet4()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short
        Dim I As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU4.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        For I = 0 To MAX_GAME - 1
            WriteLine(RecNo, TONMX(I))
            WriteLine(RecNo, AtaGamUse(I))
        Next I

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-4)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes MAX_GAME image paths, one per line, for KanRead5.
    ''' </summary>
    Public Sub KanSet5()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short
        Dim I As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU5.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        For I = 0 To MAX_GAME - 1
            WriteLine(RecNo, AtaGam(I))
        Next I

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-5)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes MAX_ATASND pairs of path and flag for KanRead6. The counter is Integer here and Short
    ''' in KanRead6, which makes no difference for bounds this small.
    ''' </summary>
    Public Sub KanSet6()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short
        Dim I As Integer

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU6.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        For I = 0 To MAX_ATASND - 1
            WriteLine(RecNo, AtaSnd(I))
            WriteLine(RecNo, AtaSndUse(I))
        Next I

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-6)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes the ten values KanRead7 reads, in the same order.
    ''' </summary>
    Public Sub KanSet7()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU7.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        WriteLine(RecNo, BackGamUse)    '背景ゲームファイル使用
        WriteLine(RecNo, BackGamFNM)    '背景ゲームファイル名
        WriteLine(RecNo, BackMiHyo)     '背景ミニドラム表示
        WriteLine(RecNo, BackMiSyu)     '背景ミニドラム種別
        WriteLine(RecNo, BackBtHyo)     '背景ボタン表示
        WriteLine(RecNo, BackBtSyu)     '背景ボタン種別

        WriteLine(RecNo, TrsFlg)        '透明化
        WriteLine(RecNo, TopHyo)        '常に手前
        WriteLine(RecNo, GamHyoCtl)     '確率時間表示
        WriteLine(RecNo, TrsDrmflg)     'ドラム透過制御

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-7)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes the five values KanRead8 reads, in the same order.
    ''' </summary>
    Public Sub KanSet8()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU8.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        WriteLine(RecNo, TkGamUse)
        WriteLine(RecNo, TkGamFnm)
        WriteLine(RecNo, TkTime)

        WriteLine(RecNo, WaitSndUse)
        WriteLine(RecNo, WaitSndFnm)

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-8)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes nine WakuCol colours and then seven single values, sixteen lines.
    ''' </summary>
    Public Sub KanSet9()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short
        Dim J As Integer

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOU9.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        For J = 0 To 8
            WriteLine(RecNo, WakuCol(J))
        Next J
        WriteLine(RecNo, WakuInt1)
        WriteLine(RecNo, WakuInt2)
        WriteLine(RecNo, WakuInt3)
        WriteLine(RecNo, WakuW)
        WriteLine(RecNo, WakuUse)
        WriteLine(RecNo, StpFrsh)
        WriteLine(RecNo, DINT9)
        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-9)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub


    ''' <summary>
    ''' Writes SpKaku, then SpKakuRL, then ReachCut: 21 lines.
    ''' </summary>
    Public Sub KanSetA()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short
        Dim J As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUA.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        For J = 0 To 9
            WriteLine(RecNo, SpKaku(J))
        Next
        For J = 0 To 9
            WriteLine(RecNo, SpKakuRL(J))
        Next
        WriteLine(RecNo, ReachCut)
        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        ' Write messages use the same numbering as the reads: WRITE-10 for A up to WRITE-17 for H,
        ' with WRITE-C for C.
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-10)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes the five values KanReadB reads, in the same order.
    ''' </summary>
    Public Sub KanSetB()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUB.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        WriteLine(RecNo, SndGoLV)
        WriteLine(RecNo, SndCutLV)
        WriteLine(RecNo, VoiceHyo)
        WriteLine(RecNo, LogUse)
        WriteLine(RecNo, LogLvNo)

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-11)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes the two .env paths. KanSetWrite and KanSetRead use the globals directly, so a changed
    ''' path is kept in KANKYOUC.REC only through this call.
    ''' </summary>
    Public Sub KanSetC()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUC.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        WriteLine(RecNo, EnvFlnameR)
        WriteLine(RecNo, EnvFlnameW)

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-C)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ' The settings files that a settings file (.env) holds, in its order: the groups of KanSet1 to
    ' KanSetH (KanSetC holds the .env names themselves), SKANRI.REC (KanriWrite) and the counts and
    ' odds (RndSetWrite, UsrRndWrite).
    Private ReadOnly EnvFiles As String() = {"KANKYOU1.REC", "KANKYOU2.REC", "KANKYOU3.REC", "KANKYOU4.REC", _
        "KANKYOU5.REC", "KANKYOU6.REC", "KANKYOU7.REC", "KANKYOU8.REC", "KANKYOU9.REC", "KANKYOUA.REC", _
        "KANKYOUB.REC", "KANKYOUD.REC", "KANKYOUF.REC", "KANKYOUG.REC", "KANKYOUH.REC", "SKANRI.REC", _
        "KAKURND1.REC", "KAKURND2.REC"}

    ''' <summary>
    ''' Saves all settings to EnvFlnameW: each settings file as its writer wrote it, after a line with
    ''' its name and line count. An error goes to the caller, which tells the user.
    ''' </summary>
    Public Sub KanSetWrite()
        ' Each block is a header of the form name,count followed by the file's lines unchanged.
        ' Example: a KANKYOU1.REC of 21 lines becomes the header KANKYOU1.REC,21 and those 21
        ' lines, and the next header comes 22 lines later.
        Dim Env As New List(Of String)
        ' Files are taken in EnvFiles order, which KanSetRead expects. All 18 must exist:
        ' ReadAllLines throws for one that doesn't, and then nothing is written.
        For Each RecName As String In EnvFiles
            ' Reading with Encoding.Default matches the encoding FileOpen wrote with, so the
            ' Japanese texts pass through unchanged.
            Dim Lines As String() = System.IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\" & RecName, System.Text.Encoding.Default)
            Env.Add(RecName & "," & Lines.Length)
            Env.AddRange(Lines)
        Next
        ' The single write at the end means the .env file is touched only after every settings
        ' file has been read.
        EnvWrite(EnvFlnameW, Env)
    End Sub

    ''' <summary>
    ''' Loads all settings from EnvFlnameR: writes every settings file again, then reads each group
    ''' back into the globals with its own reader. A file that can't be read, or isn't a settings
    ''' file, leaves the current settings as they were.
    ''' </summary>
    Public Sub KanSetRead()
        Dim RtnCod As Short
        ' Blocks holds each file's lines, in EnvFiles order, until every header has been checked.
        Dim Blocks As New List(Of String())
        Try
            ' The whole .env file is read at once. A path that does not exist throws, and the
            ' Catch below handles it.
            Dim Lines As String() = System.IO.File.ReadAllLines(EnvFlnameR, System.Text.Encoding.Default)
            Dim Pos As Integer = 0
            For Each RecName As String In EnvFiles
                ' Lines(Pos) throws when the .env file ends before this header, and Head(1) throws
                ' when the header has no comma. Both end in the Catch.
                Dim Head As String() = Lines(Pos).Split(","c)
                ' CInt throws on a count that isn't a number, which the Catch also handles.
                Dim Count As Integer = CInt(Head(1))
                ' The block's last line sits at Pos + Count, so that index must be below
                ' Lines.Length. Example: with 40 lines, a header at 0 with Count 39 passes (39 <
                ' 40), while Count 40 would run past the end and is refused. A header that names a
                ' different file, as when the order differs, is refused as well.
                If Head(0) <> RecName Or Pos + Count >= Lines.Length Then Throw New System.IO.InvalidDataException(RecName)
                ' Skip and Take copy the Count lines after the header. A Count of 0 gives an empty
                ' block.
                Blocks.Add(Lines.Skip(Pos + 1).Take(Count).ToArray())
                ' Moving past the header and its lines puts Pos on the next header. Lines after
                ' the last block are not checked.
                Pos = Pos + Count + 1
            Next
            ' The parse and the writes run in separate loops, so a malformed .env changes no
            ' settings file. The writes start only once every block has been parsed.
            For I As Integer = 0 To EnvFiles.Length - 1
                EnvWrite(My.Application.Info.DirectoryPath & "\" & EnvFiles(I), Blocks(I))
            Next
        Catch ex As Exception
            ' ex.Message tells which step failed. For a refused header it is the file name passed
            ' to InvalidDataException.
            RtnCod = MsgBox("環境設定ファイルが読み込めません!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "ERR-環境設定")
            Exit Sub
        End Try
        ' Each reader loads the file just written. If one fails, its KanInit rewrites every
        ' KANKYOU group with defaults and the readers after it load those, so one bad value
        ' replaces all KANKYOU settings from the .env with defaults. KanInit writes neither
        ' SKANRI.REC nor the KAKURND files, so KanriRead, RndSetRead and UsrRndRead still get the
        ' .env contents.
        KanRead1() : KanRead2() : KanRead3() : KanRead4() : KanRead5() : KanRead6() : KanRead7() : KanRead8()
        KanRead9() : KanReadA() : KanReadB() : KanReadD() : KanReadF() : KanReadG() : KanReadH()
        KanriRead() : RndSetRead() : UsrRndRead()
    End Sub

    ' Writes lines in the encoding of FileOpen, with no byte order mark that Input would read.
    Private Sub EnvWrite(ByVal FlName As String, ByVal Lines As IEnumerable(Of String))
        ' The lines are joined with CRLF and one more CRLF ends the text, so ReadAllLines gives
        ' back the same count: a, b and c become a CRLF b CRLF c CRLF and read back as three
        ' lines. An empty block still writes a lone CRLF, which reads back as one empty line.
        ' WriteAllBytes replaces any existing file.
        System.IO.File.WriteAllBytes(FlName, System.Text.Encoding.Default.GetBytes(String.Join(vbCrLf, Lines) & vbCrLf))
    End Sub

    ''' <summary>
    ''' Writes 29 lines: 24 single values, then MltNiTxt(0) to MltNiTxt(4).
    ''' </summary>
    Public Sub KanSetD()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short
        Dim J As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUD.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        WriteLine(RecNo, MltUse)                'Long
        WriteLine(RecNo, MltStartSet)           'Long
        WriteLine(RecNo, MltStartSyu)           'Integer
        WriteLine(RecNo, MltStart背景色)        'Integer
        WriteLine(RecNo, MltStart文字色)        'Integer
        WriteLine(RecNo, MltStartFONT)          'FONT
        WriteLine(RecNo, MltStartBOLD)          'BOOL
        WriteLine(RecNo, MltStartITALIC)        'BOOL

        WriteLine(RecNo, MltHyoAtaSyu)          'Integer
        WriteLine(RecNo, MltHyoAta背景色)       'Integer
        WriteLine(RecNo, MltHyoAta文字色)       'Integer
        WriteLine(RecNo, MltHyoAtaFONT)         'FONT
        WriteLine(RecNo, MltHyoAtaBOLD)         'BOOL
        WriteLine(RecNo, MltHyoAtaITALIC)       'BOOL

        WriteLine(RecNo, MltHyoFleSyu)          'Integer
        WriteLine(RecNo, MltHyoFle背景色)       'Integer
        WriteLine(RecNo, MltHyoFle文字色)       'Integer
        WriteLine(RecNo, MltHyoFleFONT)         'FONT
        WriteLine(RecNo, MltHyoFleBOLD)         'BOOL
        WriteLine(RecNo, MltHyoFleITALIC)       'BOOL
        WriteLine(RecNo, MltResHYo)             'Integer
        WriteLine(RecNo, MltMax)                'Integer
        WriteLine(RecNo, MltItch)               'Integer
        WriteLine(RecNo, MltKey)                'Integer

        For J = 0 To 4
            WriteLine(RecNo, MltNiTxt(J))       'String
        Next J

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-13)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes the three values KanReadF reads, in the same order.
    ''' </summary>
    Public Sub KanSetF()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUF.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        WriteLine(RecNo, OutOpx)                'Long
        WriteLine(RecNo, OutStartSyu)           'Long
        WriteLine(RecNo, OutFlName)             'String

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-15)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes 15 values. The _ORG values are saved as they stand next to DrmSizeValue, DrmPlaceX
    ''' and DrmPlaceY, so KanReadG restores both sets.
    ''' </summary>
    Public Sub KanSetG()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUG.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        WriteLine(RecNo, DrmSizeA)      'Public Boolean      'ドラムサイズ自動
        WriteLine(RecNo, DrmSizeValue)  'Public Integer      'ドラムH幅
        WriteLine(RecNo, DrmPlaceA)     'Public Boolean      ＃ドラム位置自動
        WriteLine(RecNo, DrmPlaceX)     'Public Integer      'ドラムの左上X(幅)
        WriteLine(RecNo, DrmPlaceY)     'Public Integer      'ドラムの左上Y(幅)
        WriteLine(RecNo, FormSizeA)     'Public Boolean      ＃フォームサイズ自動
        WriteLine(RecNo, FormSizeX)     'Public Integer  　　'フォームの幅
        WriteLine(RecNo, FormSizeY)     'Public Integer      'フォームの高さ
        WriteLine(RecNo, FormPlaceX)    'Public Integer      'フォームの左上X位置
        WriteLine(RecNo, FormPlaceY)    'Public Integer      'フォームの左上Y位置
        WriteLine(RecNo, DrmSZ_ORG)     'Public Integer      'ドラム高さ(自動)
        WriteLine(RecNo, DrmPX_ORG)     'ドラム左上位置X(自動)
        WriteLine(RecNo, DrmPY_ORG)     'ドラム左上位置Y(自動)
        WriteLine(RecNo, BorderCHG)     'Public Boolean      'ボーダー変更
        WriteLine(RecNo, SlotFormName)  '現在のスロットの名前

        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-16)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes the nine integers that KanReadH reads, in the same order.
    ''' </summary>
    Public Sub KanSetH()

        Dim RecNo As Integer
        Dim RecBody As String
        Dim RtnCod As Short

        On Error GoTo WRITE_ERR

        RecBody = My.Application.Info.DirectoryPath & "\KANKYOUH.REC"
        RecNo = FreeFile()

        FileClose(RecNo)
        FileOpen(RecNo, RecBody, OpenMode.Output)

        WriteLine(RecNo, 回転間隔1)             'Public Integer = 17
        WriteLine(RecNo, 回転間隔2)             'Public Integer = 21
        WriteLine(RecNo, 回転間隔3)             'Public Integer = 26
        WriteLine(RecNo, 最高速度1)             'Public Integer = 50
        WriteLine(RecNo, 最高速度2)             'Public Integer = 60
        WriteLine(RecNo, 最高速度3)             'Public Integer = 60
        WriteLine(RecNo, 加速度)                'Public Integer = 4
        WriteLine(RecNo, 減速度)                'Public Integer  = 3
        WriteLine(RecNo, 動作間隔)              'Public Integer  = 20
        FileClose(RecNo)

        Exit Sub

WRITE_ERR:
        RtnCod = MsgBox("環境設定データが不正です!(WRITE-17)" & vbCrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        FileClose(RecNo)
        KanInit()

    End Sub

End Module
