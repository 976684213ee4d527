''' <summary>
''' Gets the logged-on user's name through the Win32 GetUserName call, and copies MKSRC.WAV to
''' MK1.WAV in the program folder, warning with a critical message box when the copy fails.
''' </summary>
Module A_mike
    Public Declare Function mciGetErrorString Lib "winmm.dll" Alias "mciGetErrorStringA" (ByVal dwError As Long, ByVal lpstrBuffer As String, ByVal uLength As Long) As Long
    Public Declare Function CopyFile Lib "kernel32" Alias "CopyFileA" (ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal bFailIfExists As Integer) As Integer
    Public Declare Function GetUserName Lib "advapi32.dll" Alias "GetUserNameA" (ByVal lpBuffer As String, ByRef nSize As Integer) As Long
 
 #Region "定数"
    Private Const LENCMDS          As Integer = 512                         '配列の大きさ(バッファ)
    Private Const LENERROR         As Integer = 256           '配列の大きさ(バッファ)

    Dim szCmds As String
    Dim  szError As String
#End Region
#Region "ユーザー名"
    Public Function UserName() As String
        Dim UName As String
        UName = Space$(255)
        GetUserName(UName, Len(UName))
        ' The API writes a null-terminated name into the 255-space buffer, and only the text
        ' before the first vbNullChar is kept; when InStr finds no terminator it returns 0, and
        ' Math.Max turns the resulting -1 into 0, so an empty string comes back instead of an
        ' error.
        UserName = Left$(UName, Math.Max(InStr(1, UName, vbNullChar) - 1, 0))
    End Function
#End Region
Private Sub WavSrcCpy()

        Dim k As Long

        Dim WavSrc As String
        Dim WavCpy As String
        WavSrc = My.Application.Info.DirectoryPath & "\MKSRC.WAV"
        ' MK1.WAV is the file that Main in A_start opens through the MCI alias mysound.
        WavCpy = My.Application.Info.DirectoryPath & "\MK1.WAV"

        ' Passing False for bFailIfExists lets CopyFile overwrite an existing MK1.WAV, and a zero
        ' result means the copy failed.
        k = CopyFile(WavSrc, WavCpy, False)

        If k = False Then
            k = MsgBox("音声ファイルエラー!" + vbCrLf + "再起動してください！", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End If


    End Sub

End Module
