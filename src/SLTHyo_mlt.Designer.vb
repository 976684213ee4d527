<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SltHyo_mlt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.HYY8 = New System.Windows.Forms.Label()
        Me.HYY9 = New System.Windows.Forms.Label()
        Me.HYY10 = New System.Windows.Forms.Label()
        Me.HYY11 = New System.Windows.Forms.Label()
        Me.HYY16 = New System.Windows.Forms.Label()
        Me.HYY13 = New System.Windows.Forms.Label()
        Me.HYY14 = New System.Windows.Forms.Label()
        Me.HYY15 = New System.Windows.Forms.Label()
        Me.HYY4 = New System.Windows.Forms.Label()
        Me.HYY5 = New System.Windows.Forms.Label()
        Me.HYY6 = New System.Windows.Forms.Label()
        Me.HYY7 = New System.Windows.Forms.Label()
        Me.HYY2 = New System.Windows.Forms.Label()
        Me.HYY3 = New System.Windows.Forms.Label()
        Me.HYY1 = New System.Windows.Forms.Label()
        Me.HYY0 = New System.Windows.Forms.Label()
        Me.Piccsr4 = New System.Windows.Forms.PictureBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.HYO8 = New System.Windows.Forms.Label()
        Me.HYO9 = New System.Windows.Forms.Label()
        Me.HYO4 = New System.Windows.Forms.Label()
        Me.HYO5 = New System.Windows.Forms.Label()
        Me.HYO6 = New System.Windows.Forms.Label()
        Me.HYO7 = New System.Windows.Forms.Label()
        Me.HYO2 = New System.Windows.Forms.Label()
        Me.HYO3 = New System.Windows.Forms.Label()
        Me.HYO1 = New System.Windows.Forms.Label()
        Me.HYO0 = New System.Windows.Forms.Label()
        Me.TM1 = New System.Windows.Forms.Timer(Me.components)
        Me.HYO15 = New System.Windows.Forms.Label()
        Me.HYO14 = New System.Windows.Forms.Label()
        Me.HYO13 = New System.Windows.Forms.Label()
        Me.HYO12 = New System.Windows.Forms.Label()
        Me.HYO11 = New System.Windows.Forms.Label()
        Me.HYO10 = New System.Windows.Forms.Label()
        Me.HYO16 = New System.Windows.Forms.Label()
        Me.HYY12 = New System.Windows.Forms.Label()
        CType(Me.Piccsr4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HYY8
        '
        Me.HYY8.BackColor = System.Drawing.Color.Transparent
        Me.HYY8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY8.Location = New System.Drawing.Point(317, 116)
        Me.HYY8.Name = "HYY8"
        Me.HYY8.Size = New System.Drawing.Size(41, 12)
        Me.HYY8.TabIndex = 68
        Me.HYY8.Text = "Label9"
        Me.HYY8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY9
        '
        Me.HYY9.BackColor = System.Drawing.Color.Transparent
        Me.HYY9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY9.Location = New System.Drawing.Point(317, 145)
        Me.HYY9.Name = "HYY9"
        Me.HYY9.Size = New System.Drawing.Size(47, 12)
        Me.HYY9.TabIndex = 67
        Me.HYY9.Text = "Label10"
        Me.HYY9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY10
        '
        Me.HYY10.BackColor = System.Drawing.Color.Transparent
        Me.HYY10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY10.Location = New System.Drawing.Point(317, 176)
        Me.HYY10.Name = "HYY10"
        Me.HYY10.Size = New System.Drawing.Size(47, 12)
        Me.HYY10.TabIndex = 66
        Me.HYY10.Text = "Label11"
        Me.HYY10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY11
        '
        Me.HYY11.BackColor = System.Drawing.Color.Transparent
        Me.HYY11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY11.Location = New System.Drawing.Point(317, 203)
        Me.HYY11.Name = "HYY11"
        Me.HYY11.Size = New System.Drawing.Size(47, 12)
        Me.HYY11.TabIndex = 65
        Me.HYY11.Text = "Label12"
        Me.HYY11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY16
        '
        Me.HYY16.BackColor = System.Drawing.Color.Transparent
        Me.HYY16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY16.Location = New System.Drawing.Point(317, 342)
        Me.HYY16.Name = "HYY16"
        Me.HYY16.Size = New System.Drawing.Size(47, 12)
        Me.HYY16.TabIndex = 64
        Me.HYY16.Text = "Label17"
        Me.HYY16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY13
        '
        Me.HYY13.BackColor = System.Drawing.Color.Transparent
        Me.HYY13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY13.Location = New System.Drawing.Point(317, 259)
        Me.HYY13.Name = "HYY13"
        Me.HYY13.Size = New System.Drawing.Size(47, 12)
        Me.HYY13.TabIndex = 63
        Me.HYY13.Text = "Label14"
        Me.HYY13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY14
        '
        Me.HYY14.BackColor = System.Drawing.Color.Transparent
        Me.HYY14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY14.Location = New System.Drawing.Point(317, 288)
        Me.HYY14.Name = "HYY14"
        Me.HYY14.Size = New System.Drawing.Size(47, 12)
        Me.HYY14.TabIndex = 62
        Me.HYY14.Text = "Label15"
        Me.HYY14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY15
        '
        Me.HYY15.BackColor = System.Drawing.Color.Transparent
        Me.HYY15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY15.Location = New System.Drawing.Point(317, 316)
        Me.HYY15.Name = "HYY15"
        Me.HYY15.Size = New System.Drawing.Size(47, 12)
        Me.HYY15.TabIndex = 61
        Me.HYY15.Text = "Label16"
        Me.HYY15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY4
        '
        Me.HYY4.BackColor = System.Drawing.Color.Transparent
        Me.HYY4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY4.Location = New System.Drawing.Point(255, 230)
        Me.HYY4.Name = "HYY4"
        Me.HYY4.Size = New System.Drawing.Size(41, 12)
        Me.HYY4.TabIndex = 60
        Me.HYY4.Text = "Label5"
        Me.HYY4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY5
        '
        Me.HYY5.BackColor = System.Drawing.Color.Transparent
        Me.HYY5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY5.Location = New System.Drawing.Point(255, 259)
        Me.HYY5.Name = "HYY5"
        Me.HYY5.Size = New System.Drawing.Size(41, 12)
        Me.HYY5.TabIndex = 59
        Me.HYY5.Text = "Label6"
        Me.HYY5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY6
        '
        Me.HYY6.BackColor = System.Drawing.Color.Transparent
        Me.HYY6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY6.Location = New System.Drawing.Point(255, 288)
        Me.HYY6.Name = "HYY6"
        Me.HYY6.Size = New System.Drawing.Size(41, 12)
        Me.HYY6.TabIndex = 58
        Me.HYY6.Text = "Label7"
        Me.HYY6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY7
        '
        Me.HYY7.BackColor = System.Drawing.Color.Transparent
        Me.HYY7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY7.Location = New System.Drawing.Point(255, 316)
        Me.HYY7.Name = "HYY7"
        Me.HYY7.Size = New System.Drawing.Size(41, 12)
        Me.HYY7.TabIndex = 57
        Me.HYY7.Text = "Label8"
        Me.HYY7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY2
        '
        Me.HYY2.BackColor = System.Drawing.Color.Transparent
        Me.HYY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY2.Location = New System.Drawing.Point(255, 176)
        Me.HYY2.Name = "HYY2"
        Me.HYY2.Size = New System.Drawing.Size(41, 12)
        Me.HYY2.TabIndex = 56
        Me.HYY2.Text = "Label3"
        Me.HYY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY3
        '
        Me.HYY3.BackColor = System.Drawing.Color.Transparent
        Me.HYY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY3.Location = New System.Drawing.Point(255, 203)
        Me.HYY3.Name = "HYY3"
        Me.HYY3.Size = New System.Drawing.Size(41, 12)
        Me.HYY3.TabIndex = 55
        Me.HYY3.Text = "Label4"
        Me.HYY3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY1
        '
        Me.HYY1.BackColor = System.Drawing.Color.Transparent
        Me.HYY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY1.Location = New System.Drawing.Point(255, 145)
        Me.HYY1.Name = "HYY1"
        Me.HYY1.Size = New System.Drawing.Size(41, 12)
        Me.HYY1.TabIndex = 54
        Me.HYY1.Text = "Label2"
        Me.HYY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HYY0
        '
        Me.HYY0.BackColor = System.Drawing.Color.Transparent
        Me.HYY0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY0.Location = New System.Drawing.Point(255, 116)
        Me.HYY0.Name = "HYY0"
        Me.HYY0.Size = New System.Drawing.Size(41, 12)
        Me.HYY0.TabIndex = 53
        Me.HYY0.Text = "Label1"
        Me.HYY0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Piccsr4
        '
        Me.Piccsr4.Location = New System.Drawing.Point(422, 215)
        Me.Piccsr4.Name = "Piccsr4"
        Me.Piccsr4.Size = New System.Drawing.Size(83, 52)
        Me.Piccsr4.TabIndex = 52
        Me.Piccsr4.TabStop = False
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Location = New System.Drawing.Point(526, 372)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(25, 12)
        Me.LB1.TabIndex = 51
        Me.LB1.Text = "LB1"
        '
        'HYO8
        '
        Me.HYO8.BackColor = System.Drawing.Color.Transparent
        Me.HYO8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO8.Location = New System.Drawing.Point(182, 67)
        Me.HYO8.Name = "HYO8"
        Me.HYO8.Size = New System.Drawing.Size(41, 12)
        Me.HYO8.TabIndex = 50
        Me.HYO8.Text = "Label9"
        Me.HYO8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO9
        '
        Me.HYO9.BackColor = System.Drawing.Color.Transparent
        Me.HYO9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO9.Location = New System.Drawing.Point(182, 96)
        Me.HYO9.Name = "HYO9"
        Me.HYO9.Size = New System.Drawing.Size(47, 12)
        Me.HYO9.TabIndex = 49
        Me.HYO9.Text = "Label10"
        Me.HYO9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO4
        '
        Me.HYO4.BackColor = System.Drawing.Color.Transparent
        Me.HYO4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO4.Location = New System.Drawing.Point(120, 181)
        Me.HYO4.Name = "HYO4"
        Me.HYO4.Size = New System.Drawing.Size(41, 12)
        Me.HYO4.TabIndex = 42
        Me.HYO4.Text = "Label5"
        Me.HYO4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO5
        '
        Me.HYO5.BackColor = System.Drawing.Color.Transparent
        Me.HYO5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO5.Location = New System.Drawing.Point(120, 210)
        Me.HYO5.Name = "HYO5"
        Me.HYO5.Size = New System.Drawing.Size(41, 12)
        Me.HYO5.TabIndex = 41
        Me.HYO5.Text = "Label6"
        Me.HYO5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO6
        '
        Me.HYO6.BackColor = System.Drawing.Color.Transparent
        Me.HYO6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO6.Location = New System.Drawing.Point(120, 239)
        Me.HYO6.Name = "HYO6"
        Me.HYO6.Size = New System.Drawing.Size(41, 12)
        Me.HYO6.TabIndex = 40
        Me.HYO6.Text = "Label7"
        Me.HYO6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO7
        '
        Me.HYO7.BackColor = System.Drawing.Color.Transparent
        Me.HYO7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO7.Location = New System.Drawing.Point(120, 267)
        Me.HYO7.Name = "HYO7"
        Me.HYO7.Size = New System.Drawing.Size(41, 12)
        Me.HYO7.TabIndex = 39
        Me.HYO7.Text = "Label8"
        Me.HYO7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO2
        '
        Me.HYO2.BackColor = System.Drawing.Color.Transparent
        Me.HYO2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO2.Location = New System.Drawing.Point(120, 127)
        Me.HYO2.Name = "HYO2"
        Me.HYO2.Size = New System.Drawing.Size(41, 12)
        Me.HYO2.TabIndex = 38
        Me.HYO2.Text = "Label3"
        Me.HYO2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO3
        '
        Me.HYO3.BackColor = System.Drawing.Color.Transparent
        Me.HYO3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO3.Location = New System.Drawing.Point(120, 154)
        Me.HYO3.Name = "HYO3"
        Me.HYO3.Size = New System.Drawing.Size(41, 12)
        Me.HYO3.TabIndex = 37
        Me.HYO3.Text = "Label4"
        Me.HYO3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO1
        '
        Me.HYO1.BackColor = System.Drawing.Color.Transparent
        Me.HYO1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO1.Location = New System.Drawing.Point(120, 96)
        Me.HYO1.Name = "HYO1"
        Me.HYO1.Size = New System.Drawing.Size(41, 12)
        Me.HYO1.TabIndex = 36
        Me.HYO1.Text = "Label2"
        Me.HYO1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO0
        '
        Me.HYO0.BackColor = System.Drawing.Color.Transparent
        Me.HYO0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO0.Location = New System.Drawing.Point(120, 67)
        Me.HYO0.Name = "HYO0"
        Me.HYO0.Size = New System.Drawing.Size(41, 12)
        Me.HYO0.TabIndex = 35
        Me.HYO0.Text = "Label1"
        Me.HYO0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TM1
        '
        Me.TM1.Interval = 1000
        '
        'HYO15
        '
        Me.HYO15.BackColor = System.Drawing.Color.Transparent
        Me.HYO15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO15.Location = New System.Drawing.Point(182, 267)
        Me.HYO15.Name = "HYO15"
        Me.HYO15.Size = New System.Drawing.Size(47, 12)
        Me.HYO15.TabIndex = 43
        Me.HYO15.Text = "Label16"
        Me.HYO15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO14
        '
        Me.HYO14.BackColor = System.Drawing.Color.Transparent
        Me.HYO14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO14.Location = New System.Drawing.Point(182, 239)
        Me.HYO14.Name = "HYO14"
        Me.HYO14.Size = New System.Drawing.Size(47, 12)
        Me.HYO14.TabIndex = 44
        Me.HYO14.Text = "Label15"
        Me.HYO14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO13
        '
        Me.HYO13.BackColor = System.Drawing.Color.Transparent
        Me.HYO13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO13.Location = New System.Drawing.Point(182, 210)
        Me.HYO13.Name = "HYO13"
        Me.HYO13.Size = New System.Drawing.Size(47, 12)
        Me.HYO13.TabIndex = 45
        Me.HYO13.Text = "Label14"
        Me.HYO13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO12
        '
        Me.HYO12.BackColor = System.Drawing.Color.Transparent
        Me.HYO12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO12.Location = New System.Drawing.Point(182, 181)
        Me.HYO12.Name = "HYO12"
        Me.HYO12.Size = New System.Drawing.Size(47, 12)
        Me.HYO12.TabIndex = 46
        Me.HYO12.Text = "Label13"
        Me.HYO12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO11
        '
        Me.HYO11.BackColor = System.Drawing.Color.Transparent
        Me.HYO11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO11.Location = New System.Drawing.Point(182, 154)
        Me.HYO11.Name = "HYO11"
        Me.HYO11.Size = New System.Drawing.Size(47, 12)
        Me.HYO11.TabIndex = 47
        Me.HYO11.Text = "Label12"
        Me.HYO11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO10
        '
        Me.HYO10.BackColor = System.Drawing.Color.Transparent
        Me.HYO10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO10.Location = New System.Drawing.Point(182, 127)
        Me.HYO10.Name = "HYO10"
        Me.HYO10.Size = New System.Drawing.Size(47, 12)
        Me.HYO10.TabIndex = 48
        Me.HYO10.Text = "Label11"
        Me.HYO10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO16
        '
        Me.HYO16.BackColor = System.Drawing.Color.Transparent
        Me.HYO16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO16.Location = New System.Drawing.Point(182, 299)
        Me.HYO16.Name = "HYO16"
        Me.HYO16.Size = New System.Drawing.Size(47, 12)
        Me.HYO16.TabIndex = 71
        Me.HYO16.Text = "Label17"
        Me.HYO16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYY12
        '
        Me.HYY12.BackColor = System.Drawing.Color.Transparent
        Me.HYY12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYY12.Location = New System.Drawing.Point(344, 239)
        Me.HYY12.Name = "HYY12"
        Me.HYY12.Size = New System.Drawing.Size(47, 12)
        Me.HYY12.TabIndex = 72
        Me.HYY12.Text = "Label12"
        Me.HYY12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SltHyo_mlt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(671, 450)
        Me.Controls.Add(Me.HYY12)
        Me.Controls.Add(Me.HYO16)
        Me.Controls.Add(Me.HYY8)
        Me.Controls.Add(Me.HYY9)
        Me.Controls.Add(Me.HYY10)
        Me.Controls.Add(Me.HYY11)
        Me.Controls.Add(Me.HYY16)
        Me.Controls.Add(Me.HYY13)
        Me.Controls.Add(Me.HYY14)
        Me.Controls.Add(Me.HYY15)
        Me.Controls.Add(Me.HYY4)
        Me.Controls.Add(Me.HYY5)
        Me.Controls.Add(Me.HYY6)
        Me.Controls.Add(Me.HYY7)
        Me.Controls.Add(Me.HYY2)
        Me.Controls.Add(Me.HYY3)
        Me.Controls.Add(Me.HYY1)
        Me.Controls.Add(Me.HYY0)
        Me.Controls.Add(Me.Piccsr4)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.HYO8)
        Me.Controls.Add(Me.HYO9)
        Me.Controls.Add(Me.HYO10)
        Me.Controls.Add(Me.HYO11)
        Me.Controls.Add(Me.HYO12)
        Me.Controls.Add(Me.HYO13)
        Me.Controls.Add(Me.HYO14)
        Me.Controls.Add(Me.HYO15)
        Me.Controls.Add(Me.HYO4)
        Me.Controls.Add(Me.HYO5)
        Me.Controls.Add(Me.HYO6)
        Me.Controls.Add(Me.HYO7)
        Me.Controls.Add(Me.HYO2)
        Me.Controls.Add(Me.HYO3)
        Me.Controls.Add(Me.HYO1)
        Me.Controls.Add(Me.HYO0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "SltHyo_mlt"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.Piccsr4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HYY8 As System.Windows.Forms.Label
    Friend WithEvents HYY9 As System.Windows.Forms.Label
    Friend WithEvents HYY10 As System.Windows.Forms.Label
    Friend WithEvents HYY11 As System.Windows.Forms.Label
    Friend WithEvents HYY16 As System.Windows.Forms.Label
    Friend WithEvents HYY13 As System.Windows.Forms.Label
    Friend WithEvents HYY14 As System.Windows.Forms.Label
    Friend WithEvents HYY15 As System.Windows.Forms.Label
    Friend WithEvents HYY4 As System.Windows.Forms.Label
    Friend WithEvents HYY5 As System.Windows.Forms.Label
    Friend WithEvents HYY6 As System.Windows.Forms.Label
    Friend WithEvents HYY7 As System.Windows.Forms.Label
    Friend WithEvents HYY2 As System.Windows.Forms.Label
    Friend WithEvents HYY3 As System.Windows.Forms.Label
    Friend WithEvents HYY1 As System.Windows.Forms.Label
    Friend WithEvents HYY0 As System.Windows.Forms.Label
    Friend WithEvents Piccsr4 As System.Windows.Forms.PictureBox
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents HYO8 As System.Windows.Forms.Label
    Friend WithEvents HYO9 As System.Windows.Forms.Label
    Friend WithEvents HYO4 As System.Windows.Forms.Label
    Friend WithEvents HYO5 As System.Windows.Forms.Label
    Friend WithEvents HYO6 As System.Windows.Forms.Label
    Friend WithEvents HYO7 As System.Windows.Forms.Label
    Friend WithEvents HYO2 As System.Windows.Forms.Label
    Friend WithEvents HYO3 As System.Windows.Forms.Label
    Friend WithEvents HYO1 As System.Windows.Forms.Label
    Friend WithEvents HYO0 As System.Windows.Forms.Label
    Friend WithEvents TM1 As System.Windows.Forms.Timer
    Friend WithEvents HYO15 As System.Windows.Forms.Label
    Friend WithEvents HYO14 As System.Windows.Forms.Label
    Friend WithEvents HYO13 As System.Windows.Forms.Label
    Friend WithEvents HYO12 As System.Windows.Forms.Label
    Friend WithEvents HYO11 As System.Windows.Forms.Label
    Friend WithEvents HYO10 As System.Windows.Forms.Label
    Friend WithEvents HYO16 As System.Windows.Forms.Label
    Friend WithEvents HYY12 As System.Windows.Forms.Label
End Class
