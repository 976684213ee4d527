' Runs a timed microphone test, stores its thresholds, and draws the result in PIC1. CmdTst starts
' the Windows MCI recorder through StartRec and enables TM1. After ten ticks EndRec saves the
' recording to MK1.WAV, and VoiceAnz reads the sample bytes, scores them against the SndCutLV cut
' level and the SndGoLV go level, and calls VoiceHHH to plot them. The shared flag TstFlg decides
' whether another record-and-analyse cycle starts, and TstDo blocks closing the form while a cycle
' runs. CmdUpd copies the slider values back into the shared settings and saves them with KanSetB.
Imports System.Drawing.Drawing2D
Imports System.IO

Public Class S_rnd7

    Public Property SampleRate() As Integer
        Get
            Return _SampleRate
        End Get
        Set(ByVal value As Integer)
            _SampleRate = value
        End Set
    End Property
    Private _SampleRate As Integer = 8000
    Public Property BitperSample() As Integer
        Get
            Return _BitperSample
        End Get
        Set(ByVal value As Integer)
            _BitperSample = value
        End Set
    End Property
    Private _BitperSample As Integer = 8
    Public Property Channels() As Int16
        Get
            Return _Channels
        End Get
        Set(ByVal value As Int16)
            _Channels = value
        End Set
    End Property
    Private _Channels As Int16 = 1
    ''' <summary>
    ''' TmCnt counts TM1 ticks in the current recording cycle, from 0 to 10.
    ''' </summary>
    Private TmCnt As Integer
    Private TxtSendS As String
    ''' <summary>
    ''' TstFlg is True while the test should repeat. CmdStp and a GO result clear it, so the cycle
    ''' that is running still finishes.
    ''' </summary>
    Private TstFlg As Boolean
    ''' <summary>
    ''' TstDo is True from CmdTst until a cycle ends without a restart. FormClosing checks it.
    ''' </summary>
    Private TstDo As Boolean
    Private W1 As Integer
    Private HC1 As Integer
    Dim G_SndCutLV
    ''' <summary>
    ''' Holds the plotted samples at indexes 1 to 6400, filled by VoiceAnz and read by VoiceHHH.
    ''' </summary>
    Private DDV(10000) As Byte
    Private DD5(640) As Long
    ''' <summary>
    ''' DDMAX is the last index of the file buffer that VoiceAnz copies.
    ''' </summary>
    Private DDMAX As Integer
    Private WaveFLnam As String = My.Application.Info.DirectoryPath() + "\MK1.WAV"

    ''' <summary>
    ''' Cancels the close while a test is running, so an MCI recording is not left open.
    ''' </summary>
    Private Sub S_rnd7_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If TstDo Then
            MsgBox("テストを停止してから終了してください！")
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Caches the picture width and half-height before anything draws. It then loads the saved
    ''' settings and shows them in the controls.
    ''' </summary>
    Private Sub S_rnd7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            W1 = PIC1.Width
            HC1 = Int(PIC1.Height / 2)
            OP1.Checked = True
            TstDo = False
            Call A_kankyou.KanReadB()
            Call DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub
    ''' <summary>
    ''' Redraws the empty scale. A hatched band marks the cut level around the centre line, with ten
    ''' tick marks along it.
    ''' </summary>
    Private Sub GrfScl_Set()
        Dim ED3 As Pen
        Dim HF1 As Brush
        Dim VGT As Graphics = PIC1.CreateGraphics()
        ED3 = New Pen(Color.Black)
        HF1 = New HatchBrush(HatchStyle.DiagonalCross, Color.LightGray, Color.White)
        VGT.Clear(Color.White)
        Dim MPRC As Integer
        ' The band's half-height is 90% of half the picture scaled by SndCutLV percent. For
        ' example, with HC1 = 100 and SndCutLV = 20 it is 90 * 20 / 100 = 18 pixels, so the band
        ' spans y = 82 to 118.
        MPRC = Int(HC1 * 0.9) * SndCutLV / 100
        VGT.FillRectangle(HF1, 0, HC1 - MPRC, W1, 2 * MPRC)

        VGT.DrawLine(ED3, 0, HC1, W1, HC1)
        VGT.DrawLine(ED3, 0, HC1 - MPRC, W1, HC1 - MPRC)
        VGT.DrawLine(ED3, 0, HC1 + MPRC, W1, HC1 + MPRC)

        Dim W0 As Integer
        W0 = Int(PIC1.Width / 10)
        For I = 1 To 9
            VGT.DrawLine(ED3, I * W0, HC1 - 3, I * W0, HC1 + 3)
        Next I

        ED3.Dispose()
        HF1.Dispose()
        VGT.Dispose()
    End Sub
    ''' <summary>
    ''' Gives the PictureBox a client-sized Bitmap if it has no image and returns a Graphics that
    ''' draws onto it. The caller must dispose that Graphics.
    ''' </summary>
    Private Function AutoGraphics(ByVal picSource As PictureBox) As Graphics
        If picSource.Image Is Nothing Then
            'PictureBoxコントロールのサイズでBitmapオブジェクトを作成する
            picSource.Image = New Bitmap(picSource.ClientRectangle.Width, _
                                         picSource.ClientRectangle.Height)
        End If
        'PictureBoxのImageがBitmapならそのBitmapオブジェクトを返す
        Return Graphics.FromImage(picSource.Image)
    End Function
    Private Sub DL_DATA()
        ' The slider works in tenths of the go level, so a level of 500 puts the slider at 50.
        HS1.Value = SndGoLV / 10
        TXT1.Text = Format(SndGoLV, "0")
        HS2.Value = SndCutLV
        TXT3.Text = Format(SndCutLV, "0")
        If VoiceHyo Then
            OP3.Checked = True
        Else
            OP4.Checked = True
        End If
    End Sub
    Private Function FNCC(ByVal B1 As Byte, ByVal b2 As Byte, ByVal b3 As Byte, ByVal b4 As Byte) As String
        FNCC = Chr(B1) & Chr(b2) & Chr(b3) & Chr(b4)
    End Function
    ''' <summary>
    ''' Hex does not pad, so each byte gives one or two digits: 1,2,3,4 gives "1234" but 16,1,1,1
    ''' gives "10111".
    ''' </summary>
    Private Function FNCH(ByVal B1 As Byte, ByVal b2 As Byte, ByVal b3 As Byte, ByVal b4 As Byte) As String
        FNCH = Hex(B1) & Hex(b2) & Hex(b3) & Hex(b4)
    End Function
    ''' <summary>
    ''' Pads the value to four characters with Chr(0) and turns each character into two hex digits.
    ''' For example, "RI" becomes "52490000".
    ''' </summary>
    Private Function FNCX(ByVal DM) As String
        Dim TXT1 As String
        Dim T1, T2, T3, T4 As String
        TXT1 = A_string.Left(DM & Chr(0) & Chr(0) & Chr(0) & Chr(0), 4)
        T1 = A_string.Right("00" & Hex(Asc(Mid(TXT1, 1, 1))), 2)
        T2 = A_string.Right("00" & Hex(Asc(Mid(TXT1, 2, 1))), 2)
        T3 = A_string.Right("00" & Hex(Asc(Mid(TXT1, 3, 1))), 2)
        T4 = A_string.Right("00" & Hex(Asc(Mid(TXT1, 4, 1))), 2)
        FNCX = T1 & T2 & T3 & T4
    End Function
    ''' <summary>
    ''' Only clears the repeat flag. The running recording still finishes and is analysed before the
    ''' buttons are re-enabled.
    ''' </summary>
    Private Sub CmdStp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStp.Click
        TstFlg = False
    End Sub
    Private Sub CmdTst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst.Click

        TstDo = True

        CmdTst.Enabled = False
        CmdStp.Enabled = True
        FRM1.Enabled = False

        TmCnt = 0

        ' OP1 runs a single cycle. Any other choice makes VoiceAnz restart recording until stopped
        ' or triggered.
        If OP1.Checked = True Then
            TstFlg = False
        Else
            TstFlg = True
        End If

        TM1.Enabled = True
        Call StartRec()
        SP1.BackColor = Color.Red

        LBX8.Text = "[入力中]"
        LBX9.Text = "***"

    End Sub
    ''' <summary>
    ''' On Yes, copies the controls into the shared settings and saves them. Any error on that path
    ''' shows the invalid-data message and closes the form.
    ''' </summary>
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        On Error GoTo ERR1
        Dim CMNT As Long
        CMNT = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If CMNT = vbYes Then
            Call up_data()
            Call KanSetB()
            MsgBox("登録しました。")
            Me.Close()
        End If
        Exit Sub
ERR1:
        CMNT = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub
    Private Sub up_data()
        SndGoLV = Val(TXT1.Text)
        SndCutLV = Val(TXT3.Text)
        VoiceHyo = OP3.Checked
    End Sub
    Private Sub Cmdvol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmdvol.Click
        On Error GoTo MRR
        Dim Ret
        ' Opens the program named by VolCtlNam. If Shell raises an error, the message tells the
        ' user where to set the volume by hand.
        Ret = Shell(VolCtlNam, vbNormalFocus)
        Exit Sub
MRR:
        Dim TXT1, TXT2, TXT3, TXT4 As String
        TXT1 = "ﾎﾞﾘｭｰﾑの設定ができません！"
        TXT2 = "ｺﾝﾄﾛｰﾙﾊﾟﾈﾙのｻｳﾝﾄﾞ、ｵｰﾃﾞｨｵﾃﾞﾊﾞｲｽで"
        TXT3 = "ｼｽﾃﾑの音量を調節するで"
        TXT4 = "詳細設定で調節してください。"
        Dim M1&
        M1 = MsgBox(TXT1 & vbCrLf & TXT2 & vbCrLf & TXT3 & vbCrLf & TXT4, MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Each tick lengthens the red progress bar by a tenth of the picture width. For example, a
    ''' 640-pixel width after 3 ticks gives 192.
    ''' </summary>
    Private Sub TM1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TM1.Tick

        Dim VGT As Graphics = PIC1.CreateGraphics()
        Dim BRS1 As Brush = Brushes.Red

        TmCnt = TmCnt + 1

        Dim NM As Integer
        NM = Int(TmCnt * PIC1.Width / 10)

        VGT.FillRectangle(BRS1, 0, HC1 - 2, NM, 4)
        VGT.Dispose()

        ' After the tenth tick the timer stops so the analysis cannot re-enter, and the recording
        ' is saved before it is read.
        If TmCnt >= 10 Then

            TM1.Enabled = False
            Call EndRec()

            SP1.BackColor = Color.Blue

            ' Lets the blue indicator and label repaint before the analysis runs on the UI thread.
            Application.DoEvents()
            TmCnt = 0

            LBX8.Text = "[解析中]"

            Call VoiceAnz()

        End If

    End Sub
    ''' <summary>
    ''' Fills a green strip TmCnt pixels wide just above the centre line and always returns True.
    ''' </summary>
    Private Function RealTimeGrf(ByVal NM As Long) As Boolean
        Dim BR1 As Brush
        Dim HC As Integer
        Dim VGT As Graphics = PIC1.CreateGraphics()
        BR1 = New SolidBrush(Color.Green)
        HC = TmCnt
        VGT.FillRectangle(BR1, 0, HC1 - 8, HC, 8)
        RealTimeGrf = True
        BR1.Dispose()
        VGT.Dispose()
    End Function
    Private Sub HS1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HS1.Scroll
        Dim GV1 As Long
        GV1 = HS1.Value
        ' The slider is scaled by ten. For example, a slider value of 50 sets the go level to 500.
        SndGoLV = 10 * GV1
        TXT1.Text = Format(SndGoLV, "0")
    End Sub
    Private Sub HS2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HS2.Scroll
        SndCutLV = HS2.Value
        TXT3.Text = Format(SndCutLV, "0")

        ' Redraws the scale at once so the hatched band follows the new cut level.
        Call GrfScl_Set()

    End Sub
    Private Sub VoiceRead()

    End Sub
    Private Sub VoiceAnz()

        ' The recording is 8000 Hz, 8-bit, mono, so one second is 8000 sample bytes.
        Dim I As Integer
        Dim VL&
        Dim RL&
        Dim HDR() As Byte
        Dim GG1&
        Dim MAX1&

        ' A missing file, or one of 44 bytes or less, holds no samples, so the controls are reset
        ' and the test ends as if stopped.
        If Not System.IO.File.Exists(WaveFLnam) OrElse FileLen(WaveFLnam) <= 44 Then
            VL = MsgBox("マイクが機能していません！", MsgBoxStyle.Exclamation, "マイクの異常")

            CmdTst.Enabled = True
            CmdStp.Enabled = False
            FRM1.Enabled = True
            TstDo = False
            Exit Sub
        End If
        ' Reads the whole file into one buffer sized to its length.
        Dim file As New System.IO.FileStream(WaveFLnam, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim buff(CType(file.Length - 1, Integer)) As Byte

        RL = buff.Length
        '  fileストリームの内容を読み込む
        file.Read(buff, 0, buff.Length)

        file.Close()
        file.Dispose()

        ReDim HDR(60)

        ' Keeps the first 46 bytes as the header. Samples are taken from offset 46 onward.
        For I = 0 To 45
            HDR(I) = buff(I)
        Next


        MAX1 = 0

        Dim LMT1 As Integer

        ' The cut level is a percentage of 128, the largest swing of an 8-bit unsigned sample from
        ' its midpoint 128. For example, SndCutLV = 20 gives Int(25.6) = 25.
        LMT1 = Int(128 * SndCutLV / 100)

        ' Caps the copy at offset 6445, so at most 6400 samples land in DDV(1) to DDV(6400). A
        ' shorter file copies only what it has.
        If RL < 6446 Then DDMAX = RL - 1 Else DDMAX = 6445

        For I = 46 To DDMAX

            DDV(I - 45) = buff(I)

            ' Only samples whose distance from 128 exceeds the cut level add to the score. With a
            ' limit of 25, a byte of 200 adds 72 and a byte of 140 adds nothing.
            GG1 = Math.Abs(buff(I) - 128)

            If GG1 > LMT1 Then MAX1 = MAX1 + GG1

        Next

        Call VoiceHHH()

        TXT2.Text = Format(MAX1, "0")

        LBX8.Text = "***"

        ' A score above the go level counts as a hit and also ends the repeat loop.
        If MAX1 > SndGoLV Then
            Beep()
            LBX9.Text = "ＧＯ！"
            TstFlg = False
        End If

        ' When repeating, the scale is cleared and a new cycle starts with the same state CmdTst
        ' sets up.
        If TstFlg Then
            Call GrfScl_Set()
            Call StartRec()
            TmCnt = 0
            TM1.Enabled = True
            SP1.BackColor = Color.Red
            LBX8.Text = "[入力中]"
        Else
            CmdTst.Enabled = True
            CmdStp.Enabled = False
            FRM1.Enabled = True
            TstDo = False
        End If

    End Sub
    ''' <summary>
    ''' Builds the MCI format string from the properties. With 8000 Hz, 8 bits and one channel this
    ''' gives 8000 bytes per second and an alignment of 1.
    ''' </summary>
    Private Sub StartRec()

        Dim cbytespersec As Integer
        Dim calignment As Integer
        cbytespersec = BitperSample * Channels * SampleRate / 8
        calignment = BitperSample * Channels / 8

        Dim mciTimeFormat As String
        ' 記録時間を処理する貴方の時間形式を設定します。　ミリ秒で　
        mciTimeFormat = "set file time format milliseconds channels " & Channels & " "
        mciTimeFormat = mciTimeFormat & "samplespersec " & SampleRate & " "
        mciTimeFormat = mciTimeFormat & "bytespersec " & cbytespersec & " "
        mciTimeFormat = mciTimeFormat & "alignment " & calignment & " "
        mciTimeFormat = mciTimeFormat & "bitspersample " & BitperSample

        ' オープン新しい彼らの波の表面
        Dim mciOpen As String
        ' The alias "file" names this device in every later MCI command, including the ones EndRec
        ' sends.
        mciOpen = "open new type waveaudio alias file"
        ' エラーコード受信
        Dim mciErrCode As String
        mciErrCode = ""
        mciSendString(mciOpen, mciErrCode, 0, 0)

        ' 設定一覧です。
        mciErrCode = ""
        ' The format must be set after the device opens and before recording starts, or the
        ' recording keeps the device defaults.
        mciSendString(mciTimeFormat, mciErrCode, 0, 0)

        '素材は、1000ミリ秒までで上書きするように設定してください。
        Dim mcirecord As String
        ' Because the time format is milliseconds, this records at most one second and overwrites
        ' the buffer from the start.
        mcirecord = "record file from 0 to 1000 overwrite"
        mciErrCode = ""
        mciSendString(mcirecord, mciErrCode, 0, 0)

    End Sub
    Private Sub EndRec()

        Dim mcisave As String
        mcisave = "stop file"
        Dim mciErrCode As String
        mciErrCode = ""
        mciSendString(mcisave, mciErrCode, 0, 0)

        ' The path is wrapped in quotes so a folder name with spaces stays one argument.
        mcisave = "save file " & Chr(34) & WaveFLnam & Chr(34)
        mciErrCode = ""
        mciSendString(mcisave, mciErrCode, 0, 0)

        ' Closing frees the "file" alias so the next StartRec can open it again.
        mcisave = "close file"
        mciErrCode = ""
        mciSendString(mcisave, mciErrCode, 0, 0)

    End Sub
    Private Sub VoiceHHH()

        Dim ED3 As Pen
        Dim HF1 As Brush
        Dim VGT As Graphics
        Dim LT1, LM, LT2 As Integer
        VGT = PIC1.CreateGraphics()
        ED3 = New Pen(Color.Black)
        HF1 = New HatchBrush(HatchStyle.DiagonalCross, Color.LightGray, Color.White)

        VGT.Clear(Color.White)

        LT1 = Int(HC1 * 0.9) * SndCutLV / 100

        VGT.FillRectangle(HF1, 0, HC1 - LT1, W1, 2 * LT1)

        VGT.DrawLine(ED3, 0, HC1, W1, HC1)
        VGT.DrawLine(ED3, 0, HC1 - LT1, W1, HC1 - LT1)
        VGT.DrawLine(ED3, 0, HC1 + LT1, W1, HC1 + LT1)

        Dim W0 As Integer, I As Integer
        W0 = Int(PIC1.Width / 10)

        For I = 1 To 9
            VGT.DrawLine(ED3, I * W0, HC1 - 3, I * W0, HC1 + 3)
        Next I

        ' Plots ten samples per pixel column, so 6400 samples fill columns 0 to 640. Each line
        ' runs from the centre by the sample's signed distance from 128.
        For I = 1 To 6400
            LM = Int(I / 10)

            LT2 = DDV(I) - 128

            VGT.DrawLine(ED3, LM, HC1, LM, HC1 + LT2)

        Next

        ED3.Dispose()
        HF1.Dispose()
        VGT.Dispose()

    End Sub
    ''' <summary>
    ''' Repaints only the scale and cut band, so a redraw clears any plotted waveform.
    ''' </summary>
    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint


        Dim ED3 As Pen
        Dim HF1 As Brush
        Dim VGT As Graphics
        Dim LT1 As Integer
        VGT = e.Graphics
        ED3 = New Pen(Color.Black)
        HF1 = New HatchBrush(HatchStyle.DiagonalCross, Color.LightGray, Color.White)

        VGT.Clear(Color.White)

        LT1 = Int(HC1 * 0.9) * SndCutLV / 100

        VGT.FillRectangle(HF1, 0, HC1 - LT1, W1, 2 * LT1)

        VGT.DrawLine(ED3, 0, HC1, W1, HC1)
        VGT.DrawLine(ED3, 0, HC1 - LT1, W1, HC1 - LT1)
        VGT.DrawLine(ED3, 0, HC1 + LT1, W1, HC1 + LT1)

        Dim W0 As Integer, I As Integer
        W0 = Int(PIC1.Width / 10)
        For I = 1 To 9
            VGT.DrawLine(ED3, I * W0, HC1 - 3, I * W0, HC1 + 3)
        Next I

        ED3.Dispose()
        HF1.Dispose()
        e.Dispose()

    End Sub
    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged

    End Sub
End Class
