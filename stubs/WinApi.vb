' Stand-ins for the Windows DLL functions that the jobs call and that Mono cannot load: user32's
' GetSystemMetrics and ShowCursor, winmm's timeGetTime and mciSendString. Each keeps the name and
' the module of its Declare, so every caller reaches it unchanged.

Partial Module A_main
    Private CursorCount As Integer

    ''' <summary>0: the primary screen's width, 1: its height, in pixels.</summary>
    Public Function GetSystemMetrics(ByVal nIndex As Integer) As Integer
        Dim b As Rectangle = Screen.PrimaryScreen.Bounds
        Select Case nIndex
            Case 0 : Return b.Width
            Case 1 : Return b.Height
        End Select
        Return 0
    End Function

    ''' <summary>Windows' display count: non-zero adds one, zero takes one; the cursor shows from 0 up.</summary>
    Public Function ShowCursor(ByVal bShow As Integer) As Integer
        CursorCount += If(bShow <> 0, 1, -1)
        If CursorCount >= 0 Then Cursor.Show() Else Cursor.Hide()
        Return CursorCount
    End Function
End Module

Partial Module A_uty
    ''' <summary>Milliseconds on a steady clock.</summary>
    Public Function timeGetTime() As Long
        Return CLng(Stopwatch.GetTimestamp() * 1000.0 / Stopwatch.Frequency)
    End Function
End Module

Partial Module A_mike
    ''' <summary>One open MCI device: the wave format that set gives it and the length recorded.</summary>
    Private Class MciDevice
        Public Channels As Integer = 1
        Public SamplesPerSec As Integer = 11025
        Public BitsPerSample As Integer = 8
        Public RecordedMs As Integer
    End Class

    Private ReadOnly MciDevices As New Dictionary(Of String, MciDevice)(StringComparer.OrdinalIgnoreCase)
    Private Const MCIERR_INVALID_DEVICE_NAME As Long = 263
    Private Const MCIERR_UNRECOGNIZED_COMMAND As Long = 261

    ''' <summary>
    ''' Stand-in for the MCI sound device (there is no sound card here): open, set, record, save,
    ''' play, stop and close on aliases. save writes a WAV of the recorded length in the set format,
    ''' its samples taken from the WAV named by SLLOT_MIC_WAV, else silence. Returns 0 on success.
    ''' </summary>
    Public Function mciSendString(ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Long, ByVal hwndCallback As Long) As Long
        Dim words As List(Of String) = MciWords(lpstrCommand)
        If words.Count < 2 Then Return MCIERR_UNRECOGNIZED_COMMAND
        Dim verb As String = words(0).ToLowerInvariant()
        If verb = "open" Then
            Dim at As Integer = words.FindIndex(Function(w) w.ToLowerInvariant() = "alias")
            Dim name As String = If(at > 0 AndAlso at + 1 < words.Count, words(at + 1), words(1))
            MciDevices(name) = New MciDevice()
            Return 0
        End If
        Dim dev As MciDevice = Nothing
        If Not MciDevices.TryGetValue(words(1), dev) Then Return MCIERR_INVALID_DEVICE_NAME
        Select Case verb
            Case "set"
                dev.Channels = MciNumber(words, "channels", dev.Channels)
                dev.SamplesPerSec = MciNumber(words, "samplespersec", dev.SamplesPerSec)
                dev.BitsPerSample = MciNumber(words, "bitspersample", dev.BitsPerSample)
            Case "record"
                dev.RecordedMs = MciNumber(words, "to", 0) - MciNumber(words, "from", 0)
            Case "save"
                If words.Count < 3 Then Return MCIERR_UNRECOGNIZED_COMMAND
                MciSaveWave(dev, words(2))
            Case "close"
                MciDevices.Remove(words(1))
            Case "play", "stop", "pause", "resume", "seek", "status"
            Case Else
                Return MCIERR_UNRECOGNIZED_COMMAND
        End Select
        Return 0
    End Function

    ''' <summary>Splits an MCI command into words; a quoted file name stays one word.</summary>
    Private Function MciWords(ByVal command As String) As List(Of String)
        Dim words As New List(Of String)
        For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(command, """([^""]*)""|(\S+)")
            words.Add(If(m.Groups(1).Success, m.Groups(1).Value, m.Groups(2).Value))
        Next
        Return words
    End Function

    Private Function MciNumber(ByVal words As List(Of String), ByVal key As String, ByVal dflt As Integer) As Integer
        Dim at As Integer = words.FindIndex(Function(w) w.ToLowerInvariant() = key)
        If at < 0 OrElse at + 1 >= words.Count Then Return dflt
        Return CInt(Val(words(at + 1)))
    End Function

    Private Sub MciSaveWave(ByVal dev As MciDevice, ByVal path As String)
        Dim align As Integer = dev.Channels * dev.BitsPerSample \ 8
        Dim byteRate As Integer = dev.SamplesPerSec * align
        Dim data(CInt(CLng(dev.RecordedMs) * byteRate \ 1000) - 1) As Byte
        Dim source As Byte() = MciMicSamples()
        For i As Integer = 0 To data.Length - 1
            If source IsNot Nothing Then
                data(i) = source(i Mod source.Length)
            ElseIf dev.BitsPerSample = 8 Then
                data(i) = 128
            End If
        Next
        Using w As New IO.BinaryWriter(IO.File.Create(path))
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + data.Length)
            w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt ")) : w.Write(16)
            w.Write(CShort(1)) : w.Write(CShort(dev.Channels)) : w.Write(dev.SamplesPerSec)
            w.Write(byteRate) : w.Write(CShort(align)) : w.Write(CShort(dev.BitsPerSample))
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(data.Length) : w.Write(data)
        End Using
    End Sub

    ''' <summary>The sample bytes of the data chunk of SLLOT_MIC_WAV, or Nothing for silence.</summary>
    Private Function MciMicSamples() As Byte()
        Dim path As String = Environment.GetEnvironmentVariable("SLLOT_MIC_WAV")
        If String.IsNullOrEmpty(path) OrElse Not IO.File.Exists(path) Then Return Nothing
        Dim wav As Byte() = IO.File.ReadAllBytes(path)
        Dim pos As Integer = 12
        Do While pos + 8 <= wav.Length
            Dim size As Integer = BitConverter.ToInt32(wav, pos + 4)
            If Text.Encoding.ASCII.GetString(wav, pos, 4) = "data" Then
                Dim n As Integer = Math.Min(size, wav.Length - pos - 8)
                If n <= 0 Then Return Nothing
                Dim samples(n - 1) As Byte
                Array.Copy(wav, pos + 8, samples, 0, n)
                Return samples
            End If
            pos += 8 + size + (size And 1)
        Loop
        Return Nothing
    End Function
End Module
