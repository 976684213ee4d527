Option Strict On
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Media
Imports System.Threading


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control and timer field stays Nothing until InitializeComponent runs, so code that
    ''' uses them must come after this call; field initializers such as WaveFLnam and the sample
    ''' settings have already run by then. The form is built borderless, so it has no caption bar or
    ''' control box, and it opens centred on the screen.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' The timers were created inside components, so disposing it stops and releases them;
            ' this is skipped when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                ' The container holds the six timers created with it; the labels, buttons and
                ' picture boxes sit in Controls and are released by the base form's own disposal
                ' instead.
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sltmain))
        Me.DispTmr = New System.Windows.Forms.Timer(Me.components)
        Me.SndTmr = New System.Windows.Forms.Timer(Me.components)
        Me.WaitTmr = New System.Windows.Forms.Timer(Me.components)
        Me.WakuTmr = New System.Windows.Forms.Timer(Me.components)
        Me.LB1 = New System.Windows.Forms.Label()
        Me.BOT1 = New System.Windows.Forms.Label()
        Me.CmdLV = New System.Windows.Forms.Button()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.SndLLL = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.DMLB1 = New System.Windows.Forms.Label()
        Me.DMLB2 = New System.Windows.Forms.Label()
        Me.OutTmr = New System.Windows.Forms.Timer(Me.components)
        Me.BOT2 = New System.Windows.Forms.Label()
        Me.CmdSample = New System.Windows.Forms.Label()
        Me.LBCTS = New System.Windows.Forms.Label()
        Me.Drmg2 = New System.Windows.Forms.PictureBox()
        Me.Drmg1 = New System.Windows.Forms.PictureBox()
        Me.Drmg0 = New System.Windows.Forms.PictureBox()
        Me.PicBack = New System.Windows.Forms.PictureBox()
        Me.LMASK1 = New System.Windows.Forms.Label()
        Me.LMASK2 = New System.Windows.Forms.Label()
        Me.TMR_BK3 = New System.Windows.Forms.Timer(Me.components)
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        CType(Me.Drmg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WaitTmr
        '
        Me.WaitTmr.Interval = 1000
        '
        'LB1
        '
        Me.LB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB1.Location = New System.Drawing.Point(231, 67)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(27, 14)
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "LB1"
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BOT1
        '
        Me.BOT1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BOT1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BOT1.Location = New System.Drawing.Point(508, 290)
        Me.BOT1.Name = "BOT1"
        Me.BOT1.Size = New System.Drawing.Size(69, 32)
        Me.BOT1.TabIndex = 1
        Me.BOT1.Text = "BOT1"
        Me.BOT1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdLV
        '
        Me.CmdLV.Location = New System.Drawing.Point(29, 145)
        Me.CmdLV.Name = "CmdLV"
        Me.CmdLV.Size = New System.Drawing.Size(204, 27)
        Me.CmdLV.TabIndex = 2
        Me.CmdLV.Text = "回転チェック用　表示"
        Me.CmdLV.UseVisualStyleBackColor = True
        Me.CmdLV.Visible = False
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(291, 67)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(25, 12)
        Me.LB2.TabIndex = 4
        Me.LB2.Text = "LB2"
        '
        'SndLLL
        '
        Me.SndLLL.Location = New System.Drawing.Point(725, 28)
        Me.SndLLL.Name = "SndLLL"
        Me.SndLLL.Size = New System.Drawing.Size(98, 20)
        Me.SndLLL.TabIndex = 13
        Me.SndLLL.Text = "マイク入力チェック用"
        Me.SndLLL.UseVisualStyleBackColor = True
        Me.SndLLL.Visible = False
        '
        'DMLB1
        '
        Me.DMLB1.Location = New System.Drawing.Point(65, 51)
        Me.DMLB1.Name = "DMLB1"
        Me.DMLB1.Size = New System.Drawing.Size(50, 28)
        Me.DMLB1.TabIndex = 14
        Me.DMLB1.Text = "DMLB1"
        Me.DMLB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DMLB1.Visible = False
        '
        'DMLB2
        '
        Me.DMLB2.Location = New System.Drawing.Point(65, 79)
        Me.DMLB2.Name = "DMLB2"
        Me.DMLB2.Size = New System.Drawing.Size(50, 28)
        Me.DMLB2.TabIndex = 15
        Me.DMLB2.Text = "DMLB2"
        Me.DMLB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DMLB2.Visible = False
        '
        'OutTmr
        '
        Me.OutTmr.Interval = 500
        '
        'BOT2
        '
        Me.BOT2.AutoSize = True
        Me.BOT2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BOT2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BOT2.Location = New System.Drawing.Point(176, 290)
        Me.BOT2.Name = "BOT2"
        Me.BOT2.Size = New System.Drawing.Size(52, 18)
        Me.BOT2.TabIndex = 16
        Me.BOT2.Text = "BOT2"
        Me.BOT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BOT2.Visible = False
        '
        'CmdSample
        '
        Me.CmdSample.BackColor = System.Drawing.Color.White
        Me.CmdSample.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CmdSample.ForeColor = System.Drawing.Color.Black
        Me.CmdSample.Location = New System.Drawing.Point(254, 341)
        Me.CmdSample.Name = "CmdSample"
        Me.CmdSample.Size = New System.Drawing.Size(365, 24)
        Me.CmdSample.TabIndex = 17
        Me.CmdSample.Text = "*** 試用版のテスト中 ***"
        Me.CmdSample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBCTS
        '
        Me.LBCTS.AutoSize = True
        Me.LBCTS.Location = New System.Drawing.Point(470, 435)
        Me.LBCTS.Name = "LBCTS"
        Me.LBCTS.Size = New System.Drawing.Size(19, 12)
        Me.LBCTS.TabIndex = 18
        Me.LBCTS.Text = "[*]"
        Me.LBCTS.Visible = False
        '
        'Drmg2
        '
        Me.Drmg2.Location = New System.Drawing.Point(785, 265)
        Me.Drmg2.Name = "Drmg2"
        Me.Drmg2.Size = New System.Drawing.Size(56, 48)
        Me.Drmg2.TabIndex = 11
        Me.Drmg2.TabStop = False
        '
        'Drmg1
        '
        Me.Drmg1.Location = New System.Drawing.Point(707, 265)
        Me.Drmg1.Name = "Drmg1"
        Me.Drmg1.Size = New System.Drawing.Size(56, 48)
        Me.Drmg1.TabIndex = 10
        Me.Drmg1.TabStop = False
        '
        'Drmg0
        '
        Me.Drmg0.Location = New System.Drawing.Point(634, 265)
        Me.Drmg0.Name = "Drmg0"
        Me.Drmg0.Size = New System.Drawing.Size(56, 48)
        Me.Drmg0.TabIndex = 9
        Me.Drmg0.TabStop = False
        '
        'PicBack
        '
        Me.PicBack.Location = New System.Drawing.Point(318, 94)
        Me.PicBack.Name = "PicBack"
        Me.PicBack.Size = New System.Drawing.Size(372, 127)
        Me.PicBack.TabIndex = 8
        Me.PicBack.TabStop = False
        '
        'LMASK1
        '
        Me.LMASK1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LMASK1.Location = New System.Drawing.Point(670, 362)
        Me.LMASK1.Name = "LMASK1"
        Me.LMASK1.Size = New System.Drawing.Size(105, 31)
        Me.LMASK1.TabIndex = 19
        Me.LMASK1.Text = "LMASK1"
        '
        'LMASK2
        '
        Me.LMASK2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LMASK2.Location = New System.Drawing.Point(670, 424)
        Me.LMASK2.Name = "LMASK2"
        Me.LMASK2.Size = New System.Drawing.Size(105, 38)
        Me.LMASK2.TabIndex = 20
        Me.LMASK2.Text = "LMASK2"
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PIC1.Location = New System.Drawing.Point(307, 411)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(79, 50)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 21
        Me.PIC1.TabStop = False
        Me.PIC1.Visible = False
        '
        'Sltmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 527)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.LMASK2)
        Me.Controls.Add(Me.LMASK1)
        Me.Controls.Add(Me.LBCTS)
        Me.Controls.Add(Me.CmdSample)
        Me.Controls.Add(Me.BOT2)
        Me.Controls.Add(Me.DMLB2)
        Me.Controls.Add(Me.DMLB1)
        Me.Controls.Add(Me.SndLLL)
        Me.Controls.Add(Me.Drmg2)
        Me.Controls.Add(Me.Drmg1)
        Me.Controls.Add(Me.Drmg0)
        Me.Controls.Add(Me.PicBack)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.CmdLV)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.BOT1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Sltmain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "抽選画面"
        CType(Me.Drmg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' Only WaitTmr (1000 ms) and OutTmr (500 ms) get an interval above; the other timers keep the
    ''' Windows Forms default of 100 ms.
    ''' </summary>
    Friend WithEvents DispTmr As System.Windows.Forms.Timer
    ''' <summary>
    ''' WithEvents lets any method declared with Handles on one of these fields receive its events
    ''' as soon as InitializeComponent assigns that field.
    ''' </summary>
    Friend WithEvents SndTmr As System.Windows.Forms.Timer
    Friend WithEvents WaitTmr As System.Windows.Forms.Timer
    Friend WithEvents WakuTmr As System.Windows.Forms.Timer
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents BOT1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts hidden, like SndLLL, DMLB1, DMLB2, BOT2, LBCTS and PIC1, so these appear only when
    ''' code sets Visible to True.
    ''' </summary>
    Friend WithEvents CmdLV As System.Windows.Forms.Button
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents PicBack As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Drmg0 to Drmg2 form one row at y 265 with left edges 634, 707 and 785, each 56 by 48 pixels.
    ''' </summary>
    Friend WithEvents Drmg0 As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg1 As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg2 As System.Windows.Forms.PictureBox
    Friend WithEvents SndLLL As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents DMLB1 As System.Windows.Forms.Label
    Friend WithEvents DMLB2 As System.Windows.Forms.Label
    Friend WithEvents OutTmr As System.Windows.Forms.Timer
    Friend WithEvents BOT2 As System.Windows.Forms.Label
    Friend WithEvents CmdSample As System.Windows.Forms.Label
    Friend WithEvents LBCTS As System.Windows.Forms.Label
    ''' <summary>
    ''' LMASK1 and LMASK2 share the colour (128, 255, 128) and the left edge 670, one placed above
    ''' the other.
    ''' </summary>
    Friend WithEvents LMASK1 As Label
    Friend WithEvents LMASK2 As Label
    Friend WithEvents TMR_BK3 As System.Windows.Forms.Timer
    ''' <summary>
    ''' StretchImage scales any image to fill the 79 by 50 box, so its aspect ratio is not kept.
    ''' </summary>
    Friend WithEvents PIC1 As PictureBox

    ''' <summary>
    ''' VB checks integer overflow by default, so an Integer incremented past 2147483647 throws
    ''' OverflowException instead of wrapping.
    ''' </summary>
    Dim TmCnt As Integer
    Dim TxtSendS As String

    Dim TstFlg As Boolean   '不正動作
    Dim TstDo As Boolean   '模擬動作

    Dim W1 As Integer
    Dim HC1 As Integer
    Dim G_SndCutLV As Object

    ''' <summary>
    ''' VB array bounds are upper indices, so DDV holds 10001 bytes (0 to 10000), DD5 holds 641
    ''' values and Vdat and Hdat hold 17 each.
    ''' </summary>
    Dim DDV(10000) As Byte
    ''' <summary>
    ''' Long is 64-bit in VB.NET, so DD5's 641 values take 641 × 8 = 5128 bytes.
    ''' </summary>
    Dim DD5(640) As Long

    Dim DDMAX As Integer

    Dim DrmHyoFlg As Boolean                    ' _True=ドラム軸位置データ配列作成中 Form_KeyDown
    Dim GAM_H2 As Integer
    Dim GAM_W2 As Integer

    ''' <summary>
    ''' As PCM, these settings give 8000 samples × 1 channel × 1 byte = 8000 bytes per second;
    ''' 16-bit samples would double that to 16000.
    ''' </summary>
    Dim _SampleRate As Integer = 8000       ' サンプリング レート (/秒)
    Dim _BitperSample As Integer = 8        ' サンプル ビット数 (8 or 16)
    Dim _Channels As Short = 1              ' サンプルの種類 (ステレオ=2, モノラル=1)

    ''' <summary>
    ''' Set once when the form is constructed, from the application directory, so the file is looked
    ''' up beside the executable whatever the working directory is.
    ''' </summary>
    Dim WaveFLnam As String = My.Application.Info.DirectoryPath + "\MK1.WAV"
    '---------------------------------------------------------
    '　WakuTmr_Tick
    Dim DRMACT As Boolean
    Dim DRMSTR As Long
    Dim DRMSTP As Boolean
    Dim DRMSTP2 As Boolean
    Dim DRMSTP3 As Boolean
    Dim TyuNum As Long
    Dim REACH_STP As Boolean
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
    Dim BotNow As String
    Dim WaitCnt As Long

    ''' <summary>
    ''' Option Strict On forbids late binding on these Object fields, so any arithmetic or member
    ''' use needs an explicit conversion.
    ''' </summary>
    Dim 開始 As Object
    Dim 停止 As Object
    Dim 経過 As Object
    Dim 開始2 As Object
    Dim 停止2 As Object
    Dim 経過2 As Object
    Dim 停止9 As Object
    Dim 経過9 As Object
    Dim 開始9 As Object
    Dim 開始BT2 As Object
    Dim 開始BT3 As Object
    Dim 経過BT2 As Object
    Dim 経過BT3 As Object
    Dim WaitDM As Double
    ''' <summary>
    ''' Adding one of the Single steps below to a Long position yields a Single, and Option Strict
    ''' demands CLng to store it back; CLng rounds halves to even, so 2.5 becomes 2 and 3.5 becomes
    ''' 4.
    ''' </summary>
    Dim NTop1 As Long
    Dim NTop2 As Long
    Dim NTop3 As Long

    Dim NTopAdd1 As Single
    Dim NTopAdd2 As Single
    Dim NTopAdd3 As Single

    Dim HeGK As Long
    Dim HeSig As Single

    Dim TopSpeed1 As Integer
    Dim TopSpeed2 As Integer
    Dim TopSpeed3 As Integer

    Dim NextDrmMovCnt As Integer
    Dim TopSH As Integer
    Dim TopINC As Single
    Dim TopDEC As Single

    Dim Vdat(16) As Long
    Dim Hdat(16) As Long

    Dim DrmActLevel As Integer
    Dim StopPT As Integer
    Dim RealSD As Integer
    Dim DummySD As Integer
    Dim FcEnd As Boolean

    Dim PreSD1 As Integer
    Dim PreSD2 As Integer
    Dim PreSD3 As Integer

    Dim HonEnd As Boolean
    Dim WakuCnt As Integer
    Dim WakuFLG As Integer
    Dim SndWait As Integer
    Dim DrmForw As Integer

    Dim Load_Flg As Boolean
    Dim VoLVL As Integer
    Dim MkuKey As Integer
    Dim MkuActive As Boolean
    Dim SndCnt As Integer
    ''' <summary>
    ''' These Short fields hold -32768 to 32767; arithmetic with an Integer widens to Integer, and
    ''' CShort back throws OverflowException when the result is out of range.
    ''' </summary>
    Dim MltNo As Short
    Dim NiniAtari As Short
    Dim NiniDrm1 As Short
    Dim NiniDrm2 As Short
    Dim NiniDrm3 As Short
    Dim XOD2 As String          'MltDrmGp(Drm1)
    Dim XOD3 As String          'MltDrmGp(Drm2)
    Dim XOD4 As String          'MltDrmGp(Drm3)

    Dim shot1 As Short
    Dim shot2 As Short
    Dim shot3 As Short

    Dim OutDat As Boolean
    Dim OutMatch As Boolean
    Dim OutReady As Boolean
    Dim StartLockReady As Boolean
    ''' <summary>
    ''' Single keeps about seven significant digits, which is enough for pixel coordinates but not
    ''' for exact sums over many small steps.
    ''' </summary>
    Dim wkx1 As Single
    Dim wkx2 As Single
    Dim wky1 As Single
    Dim wky2 As Single

    Dim PtFlg As Short
    Dim DrmPlaceX2 As Integer
    Dim DrmPlaceY2 As Integer
    ''' <summary>
    ''' Rounded to six decimals, it differs from Math.PI by about 6.5e-7.
    ''' </summary>
    Const PI3 As Double = 3.141592

    ''' <summary>
    ''' Upper bound 2 gives three slots, indices 0 to 2.
    ''' </summary>
    Dim DRMG(2) As PictureBox

End Class
