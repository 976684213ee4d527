''' <summary>
''' Holds machine-identity fields and timing, sound and string helpers. TMwaitMM and WaitMM wait
''' while pumping Windows messages with DoEvents, and both stop early once FcEnd is set. SndGO and
''' SndSTP act only when 音使用 is on.
''' </summary>
Module A_uty
    Public WinKey As String
    Public WinPid As String
    Public WinVer As String
    Public WinPro As String
    Public CmpBios As String
    Public InstDate As String
    Public WinDrvSpc As Decimal
    Public DemID As String
    Public IDST As String
    Public nStart As Long
    Public nEnd As Long
    Public FcEnd As Boolean

    ''' <summary>
    ''' Loops on timeGetTime until more than NM milliseconds pass; it returns True on timeout and on
    ''' FcEnd alike, so the result cannot tell them apart.
    ''' </summary>
    Public Function TMwaitMM(ByVal NM As Long) As Boolean
        Dim nt As Long
        TMwaitMM = False
        nStart = timeGetTime()
        Do
            nEnd = timeGetTime()
            nt = nEnd - nStart
            If nEnd - nStart > NM Then
                TMwaitMM = True
                Exit Do
            ElseIf FcEnd = True Then
                TMwaitMM = True
                Exit Do
            End If
            System.Windows.Forms.Application.DoEvents()
        Loop
    End Function

    Public Function WaitMM(ByVal NM As Integer) As Boolean
        Dim nn As Integer
        Dim NM1 As Integer
        WaitMM = False
        ' NM counts seconds: 100 sleeps of 10 ms make one second, e.g. NM = 3 gives 300 passes,
        ' about 3 s plus the time spent in DoEvents.
        NM1 = NM * 100
        For nn = 1 To NM1

            System.Threading.Thread.Sleep(10)
            If FcEnd = True Then
                Exit For
            End If
            System.Windows.Forms.Application.DoEvents()
        Next
        WaitMM = True
    End Function

    Public Function GetString(ByVal s As String, Optional ByVal eos As String = vbNullChar) As String

        Dim pos As Integer

        pos = InStr(s, eos)

        If pos >= 1 Then
            GetString = Left(s, pos - 1)
        Else
            GetString = s

        End If

    End Function

    Public Class CtrlArr
        Public Shared Function GetIndex(ByVal sender As Object, ByVal objCtrl As Object()) As Integer
            Dim LDcnti As Integer
            For LDcnti = 0 To UBound(objCtrl)
                If sender Is objCtrl(LDcnti) Then
                    Return LDcnti
                End If
            Next
            ' When sender is not in the array, the loop ends with LDcnti = UBound + 1, so the
            ' caller gets the array length instead of an error.
            Return LDcnti
        End Function

    End Class

    Public Sub SndGO(ByVal NM As Integer)
        If 音使用 = False Then Exit Sub
        Dim qq As Long

        If NM = 4 Or NM = 5 Then

            ' Sounds 4 and 5 start after a 500 ms wait and use the sound in AtaSnd for WIN_NO when
            ' AtaSndUse marks it as set.
            qq = TMwaitMM(500)
            If AtaSndUse(WIN_NO - 1) = True Then
                My.Computer.Audio.Play(AtaSnd(WIN_NO - 1), AudioPlayMode.Background)
            Else
                My.Computer.Audio.Play(SND_DATA(NM), AudioPlayMode.Background)
            End If
        Else
            My.Computer.Audio.Play(SND_DATA(NM), AudioPlayMode.Background)
        End If

    End Sub

    Public Sub SndSTP()
        If 音使用 = False Then Exit Sub
        My.Computer.Audio.Stop()
    End Sub

    ''' <summary>
    ''' The folder of a file path, for a file dialog's InitialDirectory; "" when the path is empty or
    ''' not a valid path.
    ''' </summary>
    Public Function DirOf(ByVal path As String) As String
        Try
            If String.IsNullOrEmpty(path) Then Return ""
            Return System.IO.Path.GetDirectoryName(path)
        Catch
            Return ""
        End Try
    End Function
 End Module
