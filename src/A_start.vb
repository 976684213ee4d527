' Starts the program. Main stores the command-line entries in LoadPara and stops if another copy
' is already running; it then reads KANRI.REC, checks the identification key and opens either the
' main screen (second entry "/9") or the menu. A_string supplies 1-based Left, Mid and Right
' helpers that clip to the string instead of throwing when a length runs past its end. IDRead,
' IDWrite and IDWriteInit share the file KANRI.REC in the program folder, which holds UserID and
' then PreSikiCode. A failure in any of these three shows a message and clears IDnum.
Imports System.Text

Public Class A_string
    ''' <summary>
    ''' Returns the first iLength characters, or the whole string when iLength exceeds its length;
    ''' e.g. Left("ABCDE", 9) gives "ABCDE".
    ''' </summary>
    Public Shared Function Left(ByVal stTarget As String, ByVal iLength As Integer) As String
        If iLength <= stTarget.Length Then
            Return stTarget.Substring(0, iLength)
        Else
            Return stTarget
        End If
    End Function
    ''' <summary>
    ''' iStart is 1-based like VB's Mid, hence iStart - 1 for Substring; a start past the end gives
    ''' an empty string, e.g. Mid("ABC", 4) = "".
    ''' </summary>
    Public Shared Function Mid(ByVal stTarget As String, ByVal iStart As Integer) As String
        If iStart <= stTarget.Length Then
            Return stTarget.Substring(iStart - 1)
        Else
            Return String.Empty
        End If
    End Function
    Public Shared Function Mid(ByVal stTarget As String, ByVal iStart As Integer, ByVal iLength As Integer) As String
        If iStart <= stTarget.Length Then
            ' A span running past the end returns the rest of the string: Mid("ABCDE", 4, 5)
            ' checks 4 + 5 - 1 = 8 > 5 and returns "DE".
            If iStart + iLength - 1 <= stTarget.Length Then
                Return stTarget.Substring(iStart - 1, iLength)
            Else
                Return stTarget.Substring(iStart - 1)
            End If
        Else
            Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' Right("ABCDE", 2) takes Substring(5 - 2) = "DE"; a length over the string's length returns
    ''' the string whole.
    ''' </summary>
    Public Shared Function Right(ByVal stTarget As String, ByVal iLength As Integer) As String
        If iLength <= stTarget.Length Then
            Return stTarget.Substring(stTarget.Length - iLength)
        Else
            Return stTarget
        End If
    End Function
End Class

Module A_start

        ''' <summary>
        ''' Indices run 0 to 10 and Main fills from 1, so LoadPara(1) holds the program path that
        ''' GetCommandLineArgs puts first and LoadPara(2) holds the first real argument.
        ''' </summary>
        Public LoadPara(10) As String
        Public Const giveneko_r As String = "giveneko"
        Public LoadParaK As Short
        Dim AE As New System.Text.ASCIIEncoding()
        Public Key_WritePW As Boolean = False
        Public Key_OWritePW As Boolean = False
        Public WritePW As Integer = 0
        Public OverWritePW1 As Integer = 0
        Public OverWritePW2 As Integer = 0
        Public AP1 As Integer = 0
        Public AP2 As Integer = 0
    Friend WithEvents ServerName As System.Windows.Forms.ComboBox
    Public KeySetErr As Boolean

    Public Const MIN_QUERYDATA_LENGTH As Integer = 8
    Public Const VALIDDATA_LENGTH As Integer = 4
    Public Const CELLADDRESS_LENGTH As Integer = 2
    Public Const MIN_ACCESSCODE_RANGE As Integer = 0
    Public Const MAX_ACCESSCODE_RANGE As Integer = 7
    Public Const SSP_64_CELL_LIMIT As Short = 64
    Public Const SSP_128_CELL_LIMIT As Short = 128
    Public Const SSP_256_CELL_LIMIT As Short = 256

    '置き換え後のアドレス数
    Public Const ROWS_16 As Short = 16
    Public Const ROWS_32 As Short = 32
    Public Const ROWS_64 As Short = 64

    Public Sub Main()

        Dim ProcName As String
        Dim CommandLineArgs As String()
        Dim C1 As Short
        Dim fontFamilies As Drawing.FontFamily
        Dim KeyOK As Boolean
        '実行中の「実行可能プログラム」の名前を取得
        ProcName = Process.GetCurrentProcess.ProcessName()

        'ｺﾏﾝﾄﾞライン
        CommandLineArgs = Environment.GetCommandLineArgs()


        ' At most 10 entries are stored, at indices 1 to 10, and C1 ends as the count stored; e.g.
        ' the path plus "/9" gives LoadParaK = 2 and LoadPara(2) = "/9".
        C1 = 0
        For Each strTemp As String In CommandLineArgs
            If C1 >= 10 Then Exit For
            C1 = C1 + 1
            LoadPara(C1) = strTemp
        Next strTemp

        LoadParaK = C1

        '2重起動防止
        If Process.GetProcessesByName(ProcName).Length > 1 Then
            ' GetProcessesByName includes this process, so a count above one means another copy
            ' with the same name is running; End then stops the program before any data is read.
            MessageBox.Show("多重起動はできません!")
            End
        End If

        Get_WMI()

        KeyOK = SikiSet()  '識別キーサブルーチン

        '使用出来るフォントはWindowsにより異なる
        '日本語対応が必要なので,MS ゴシック系を使う。
        For Each fontFamilies In Drawing.FontFamily.Families

            If fontFamilies.Name = "MS UI Gothic" Then
                DftFont = "MS UI Gothic"
                Exit For
            End If
        Next

        For Each fontFamilies In Drawing.FontFamily.Families

            If fontFamilies.Name = "Arial" Then
                DftFont = "MS UI Gothic"
                Exit For
            End If
        Next

        IDnum = True
        ' IDRead loads UserID and PreSikiCode from KANRI.REC before wakuwaku2 is handed DemID and
        ' UserID; IDnum is then set from wakuwaku2's result alone.
        IDRead()
        IDRead()
        KeyOK = wakuwaku2(DemID, UserID)  '識別キー入力

        If KeyOK = True Then
            IDnum = True
        Else
            IDnum = False
        End If

        ' A key accepted for any ID other than the SampleID placeholder written by IDWriteInit is
        ' still refused when the stored PreSikiCode no longer equals the current DemID.
        If IDnum = True And UserID <> "SampleID" Then
            If PreSikiCode <> DemID Then
                Dim Rec As Long
                Rec = MsgBox("登録時と識別コードが変わりました。" + vbCrLf + "現在のIDはご利用できません。", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "注意")
                IDnum = False
            End If
        End If

        '通常起動
        If LoadPara(2) = "/9" Then
            OsLevel = 5
            Dim buf As String
            buf = My.Computer.Info.OSFullName
            ' OsLevel is 1 on Windows XP and 5 otherwise.
            If InStr(buf, "Windows XP") > 0 Then OsLevel = 1

            Dim volResult As Boolean
            ' An exception from the volume or settings loads is shown in a message box and startup
            ' goes on to the main form, so later loads in the block may be skipped.
            Try
                volResult = VolSet()          'ボリューム設定
                DrmSizeCHG = False  'スロットサイズ
                KanriRead()             'カスタム設定呼込
                KanRead1()          '環境設定
                KanRead7()          '環境設定(削除情報)
                GamenHWChek()                   '画面ハードコピーの使用チェック
                ' The MCI open string and RecVirName both point to MK1.wav in the program folder,
                ' the copy that WavSrcCpy in A_mike makes from MKSRC.WAV.
                RecVirCmd = "open MK1.wav alias mysound type waveaudio"
                RecVirName = My.Application.Info.DirectoryPath & "\MK1.wav"
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR : /9")
            End Try

            Dim mainForm As Sltmain
            mainForm = Sltmain      ' the default instance, which the result screens size themselves from
            ' ShowDialog blocks, so Main returns only after this form closes; the same holds for
            ' the menu below.
            mainForm.ShowDialog()

        Else

            Dim menuForm As Sltmenu
            menuForm = New Sltmenu
            menuForm.ShowDialog()

        End If

    End Sub
    Public Sub IDRead()
        Dim F1 As Integer
        F1 = FreeFile()

        Dim strFilePath As String

        On Error GoTo BBB
        'ユーザー設定を読む
        strFilePath = My.Application.Info.DirectoryPath & "\KANRI.REC"

        FileClose(F1)
        FileOpen(F1, strFilePath, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
        ' Input reads fields in the delimited form that WriteLine produces in IDWrite, so the
        ' order UserID then PreSikiCode must match on both sides.
        Input(F1, UserID)
        Input(F1, PreSikiCode)
        FileClose(F1)
        Exit Sub
' Reached on any error, such as a missing file or too few fields. UserID and PreSikiCode keep
' whatever was read before the failure.
BBB:
        Dim Rec As Short
        Rec = MsgBox("管理データが足りません！(KANRI.REC)", vbOKOnly, "ファイルエラー")
        IDnum = False
        FileClose(F1)
    End Sub

    Public Sub IDWrite()
        Dim F1 As Integer
        F1 = FreeFile()
        Dim strFilePath As String
        On Error GoTo AAA
        strFilePath = My.Application.Info.DirectoryPath & "\KANRI.REC"
        FileClose(F1)
        ' Output mode replaces any existing KANRI.REC, and WriteLine quotes each string so that
        ' IDRead's Input gets the two fields back.
        FileOpen(F1, strFilePath, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
        WriteLine(F1, UserID)
        WriteLine(F1, PreSikiCode)
        FileClose(F1)
        Exit Sub

AAA:
        Dim Rec As Short
        Rec = MsgBox("管理データが作成できません！", vbOKOnly, "ファイルエラー")
        IDnum = False
        FileClose(F1)
    End Sub

    Public Sub IDWriteInit()
        Dim F1 As Integer
        F1 = FreeFile()
        Dim strFilePath As String

        ' Resets the stored user to the SampleID placeholder, which Main leaves out of the
        ' PreSikiCode comparison, and keeps the current PreSikiCode.
        UserID = "SampleID"

        On Error GoTo AAA
        strFilePath = My.Application.Info.DirectoryPath & "\KANRI.REC"
        FileClose(F1)
        FileOpen(F1, strFilePath, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
        WriteLine(F1, UserID)
        WriteLine(F1, PreSikiCode)
        FileClose(F1)
        Exit Sub

AAA:
        Dim Rec As Short
        Rec = MsgBox("管理データが作成できません！", vbOKOnly, "ファイルエラー")
        IDnum = False
        FileClose(F1)
    End Sub

End Module
