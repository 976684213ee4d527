<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LBN0 = New System.Windows.Forms.Label()
        Me.TxtS0 = New System.Windows.Forms.TextBox()
        Me.Txta0 = New System.Windows.Forms.TextBox()
        Me.Txtk0 = New System.Windows.Forms.TextBox()
        Me.LBN1 = New System.Windows.Forms.Label()
        Me.TxtS1 = New System.Windows.Forms.TextBox()
        Me.Txta1 = New System.Windows.Forms.TextBox()
        Me.Txtk1 = New System.Windows.Forms.TextBox()
        Me.LBN2 = New System.Windows.Forms.Label()
        Me.TxtS2 = New System.Windows.Forms.TextBox()
        Me.Txta2 = New System.Windows.Forms.TextBox()
        Me.Txtk2 = New System.Windows.Forms.TextBox()
        Me.LBN3 = New System.Windows.Forms.Label()
        Me.TxtS3 = New System.Windows.Forms.TextBox()
        Me.Txta3 = New System.Windows.Forms.TextBox()
        Me.Txtk3 = New System.Windows.Forms.TextBox()
        Me.LBN4 = New System.Windows.Forms.Label()
        Me.TxtS4 = New System.Windows.Forms.TextBox()
        Me.Txta4 = New System.Windows.Forms.TextBox()
        Me.Txtk4 = New System.Windows.Forms.TextBox()
        Me.LBN5 = New System.Windows.Forms.Label()
        Me.TxtS5 = New System.Windows.Forms.TextBox()
        Me.Txta5 = New System.Windows.Forms.TextBox()
        Me.Txtk5 = New System.Windows.Forms.TextBox()
        Me.LBN6 = New System.Windows.Forms.Label()
        Me.TxtS6 = New System.Windows.Forms.TextBox()
        Me.Txta6 = New System.Windows.Forms.TextBox()
        Me.Txtk6 = New System.Windows.Forms.TextBox()
        Me.LBN7 = New System.Windows.Forms.Label()
        Me.TxtS7 = New System.Windows.Forms.TextBox()
        Me.Txta7 = New System.Windows.Forms.TextBox()
        Me.Txtk7 = New System.Windows.Forms.TextBox()
        Me.LBN8 = New System.Windows.Forms.Label()
        Me.TxtS8 = New System.Windows.Forms.TextBox()
        Me.Txta8 = New System.Windows.Forms.TextBox()
        Me.Txtk8 = New System.Windows.Forms.TextBox()
        Me.LBN9 = New System.Windows.Forms.Label()
        Me.TxtS9 = New System.Windows.Forms.TextBox()
        Me.Txta9 = New System.Windows.Forms.TextBox()
        Me.Txtk9 = New System.Windows.Forms.TextBox()
        Me.LBN10 = New System.Windows.Forms.Label()
        Me.TxtS10 = New System.Windows.Forms.TextBox()
        Me.Txta10 = New System.Windows.Forms.TextBox()
        Me.Txtk10 = New System.Windows.Forms.TextBox()
        Me.LBN11 = New System.Windows.Forms.Label()
        Me.TxtS11 = New System.Windows.Forms.TextBox()
        Me.Txta11 = New System.Windows.Forms.TextBox()
        Me.Txtk11 = New System.Windows.Forms.TextBox()
        Me.LBN12 = New System.Windows.Forms.Label()
        Me.TxtS12 = New System.Windows.Forms.TextBox()
        Me.Txta12 = New System.Windows.Forms.TextBox()
        Me.Txtk12 = New System.Windows.Forms.TextBox()
        Me.LBN13 = New System.Windows.Forms.Label()
        Me.TxtS13 = New System.Windows.Forms.TextBox()
        Me.Txta13 = New System.Windows.Forms.TextBox()
        Me.Txtk13 = New System.Windows.Forms.TextBox()
        Me.LBN14 = New System.Windows.Forms.Label()
        Me.TxtS14 = New System.Windows.Forms.TextBox()
        Me.Txta14 = New System.Windows.Forms.TextBox()
        Me.Txtk14 = New System.Windows.Forms.TextBox()
        Me.LBN15 = New System.Windows.Forms.Label()
        Me.TxtS15 = New System.Windows.Forms.TextBox()
        Me.Txta15 = New System.Windows.Forms.TextBox()
        Me.Txtk15 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtO1 = New System.Windows.Forms.TextBox()
        Me.TxtO2 = New System.Windows.Forms.TextBox()
        Me.TxtO3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TOTAL = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ZANZAN = New System.Windows.Forms.TextBox()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(140, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "本数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(206, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "残数"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(272, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "確率"
        '
        'LBN0
        '
        Me.LBN0.Location = New System.Drawing.Point(12, 36)
        Me.LBN0.Name = "LBN0"
        Me.LBN0.Size = New System.Drawing.Size(120, 15)
        Me.LBN0.TabIndex = 3
        Me.LBN0.Text = ""
        '
        'TxtS0
        '
        Me.TxtS0.Location = New System.Drawing.Point(140, 32)
        Me.TxtS0.Name = "TxtS0"
        Me.TxtS0.Size = New System.Drawing.Size(60, 19)
        Me.TxtS0.TabIndex = 4
        Me.TxtS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta0
        '
        Me.Txta0.Location = New System.Drawing.Point(206, 32)
        Me.Txta0.Name = "Txta0"
        Me.Txta0.Size = New System.Drawing.Size(60, 19)
        Me.Txta0.TabIndex = 5
        Me.Txta0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta0.ReadOnly = True
        Me.Txta0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk0
        '
        Me.Txtk0.Location = New System.Drawing.Point(272, 32)
        Me.Txtk0.Name = "Txtk0"
        Me.Txtk0.Size = New System.Drawing.Size(70, 19)
        Me.Txtk0.TabIndex = 6
        Me.Txtk0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk0.ReadOnly = True
        Me.Txtk0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN1
        '
        Me.LBN1.Location = New System.Drawing.Point(12, 62)
        Me.LBN1.Name = "LBN1"
        Me.LBN1.Size = New System.Drawing.Size(120, 15)
        Me.LBN1.TabIndex = 7
        Me.LBN1.Text = ""
        '
        'TxtS1
        '
        Me.TxtS1.Location = New System.Drawing.Point(140, 58)
        Me.TxtS1.Name = "TxtS1"
        Me.TxtS1.Size = New System.Drawing.Size(60, 19)
        Me.TxtS1.TabIndex = 8
        Me.TxtS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta1
        '
        Me.Txta1.Location = New System.Drawing.Point(206, 58)
        Me.Txta1.Name = "Txta1"
        Me.Txta1.Size = New System.Drawing.Size(60, 19)
        Me.Txta1.TabIndex = 9
        Me.Txta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta1.ReadOnly = True
        Me.Txta1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk1
        '
        Me.Txtk1.Location = New System.Drawing.Point(272, 58)
        Me.Txtk1.Name = "Txtk1"
        Me.Txtk1.Size = New System.Drawing.Size(70, 19)
        Me.Txtk1.TabIndex = 10
        Me.Txtk1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk1.ReadOnly = True
        Me.Txtk1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN2
        '
        Me.LBN2.Location = New System.Drawing.Point(12, 88)
        Me.LBN2.Name = "LBN2"
        Me.LBN2.Size = New System.Drawing.Size(120, 15)
        Me.LBN2.TabIndex = 11
        Me.LBN2.Text = ""
        '
        'TxtS2
        '
        Me.TxtS2.Location = New System.Drawing.Point(140, 84)
        Me.TxtS2.Name = "TxtS2"
        Me.TxtS2.Size = New System.Drawing.Size(60, 19)
        Me.TxtS2.TabIndex = 12
        Me.TxtS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta2
        '
        Me.Txta2.Location = New System.Drawing.Point(206, 84)
        Me.Txta2.Name = "Txta2"
        Me.Txta2.Size = New System.Drawing.Size(60, 19)
        Me.Txta2.TabIndex = 13
        Me.Txta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta2.ReadOnly = True
        Me.Txta2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk2
        '
        Me.Txtk2.Location = New System.Drawing.Point(272, 84)
        Me.Txtk2.Name = "Txtk2"
        Me.Txtk2.Size = New System.Drawing.Size(70, 19)
        Me.Txtk2.TabIndex = 14
        Me.Txtk2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk2.ReadOnly = True
        Me.Txtk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN3
        '
        Me.LBN3.Location = New System.Drawing.Point(12, 114)
        Me.LBN3.Name = "LBN3"
        Me.LBN3.Size = New System.Drawing.Size(120, 15)
        Me.LBN3.TabIndex = 15
        Me.LBN3.Text = ""
        '
        'TxtS3
        '
        Me.TxtS3.Location = New System.Drawing.Point(140, 110)
        Me.TxtS3.Name = "TxtS3"
        Me.TxtS3.Size = New System.Drawing.Size(60, 19)
        Me.TxtS3.TabIndex = 16
        Me.TxtS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta3
        '
        Me.Txta3.Location = New System.Drawing.Point(206, 110)
        Me.Txta3.Name = "Txta3"
        Me.Txta3.Size = New System.Drawing.Size(60, 19)
        Me.Txta3.TabIndex = 17
        Me.Txta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta3.ReadOnly = True
        Me.Txta3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk3
        '
        Me.Txtk3.Location = New System.Drawing.Point(272, 110)
        Me.Txtk3.Name = "Txtk3"
        Me.Txtk3.Size = New System.Drawing.Size(70, 19)
        Me.Txtk3.TabIndex = 18
        Me.Txtk3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk3.ReadOnly = True
        Me.Txtk3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN4
        '
        Me.LBN4.Location = New System.Drawing.Point(12, 140)
        Me.LBN4.Name = "LBN4"
        Me.LBN4.Size = New System.Drawing.Size(120, 15)
        Me.LBN4.TabIndex = 19
        Me.LBN4.Text = ""
        '
        'TxtS4
        '
        Me.TxtS4.Location = New System.Drawing.Point(140, 136)
        Me.TxtS4.Name = "TxtS4"
        Me.TxtS4.Size = New System.Drawing.Size(60, 19)
        Me.TxtS4.TabIndex = 20
        Me.TxtS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta4
        '
        Me.Txta4.Location = New System.Drawing.Point(206, 136)
        Me.Txta4.Name = "Txta4"
        Me.Txta4.Size = New System.Drawing.Size(60, 19)
        Me.Txta4.TabIndex = 21
        Me.Txta4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta4.ReadOnly = True
        Me.Txta4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk4
        '
        Me.Txtk4.Location = New System.Drawing.Point(272, 136)
        Me.Txtk4.Name = "Txtk4"
        Me.Txtk4.Size = New System.Drawing.Size(70, 19)
        Me.Txtk4.TabIndex = 22
        Me.Txtk4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk4.ReadOnly = True
        Me.Txtk4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN5
        '
        Me.LBN5.Location = New System.Drawing.Point(12, 166)
        Me.LBN5.Name = "LBN5"
        Me.LBN5.Size = New System.Drawing.Size(120, 15)
        Me.LBN5.TabIndex = 23
        Me.LBN5.Text = ""
        '
        'TxtS5
        '
        Me.TxtS5.Location = New System.Drawing.Point(140, 162)
        Me.TxtS5.Name = "TxtS5"
        Me.TxtS5.Size = New System.Drawing.Size(60, 19)
        Me.TxtS5.TabIndex = 24
        Me.TxtS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta5
        '
        Me.Txta5.Location = New System.Drawing.Point(206, 162)
        Me.Txta5.Name = "Txta5"
        Me.Txta5.Size = New System.Drawing.Size(60, 19)
        Me.Txta5.TabIndex = 25
        Me.Txta5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta5.ReadOnly = True
        Me.Txta5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk5
        '
        Me.Txtk5.Location = New System.Drawing.Point(272, 162)
        Me.Txtk5.Name = "Txtk5"
        Me.Txtk5.Size = New System.Drawing.Size(70, 19)
        Me.Txtk5.TabIndex = 26
        Me.Txtk5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk5.ReadOnly = True
        Me.Txtk5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN6
        '
        Me.LBN6.Location = New System.Drawing.Point(12, 192)
        Me.LBN6.Name = "LBN6"
        Me.LBN6.Size = New System.Drawing.Size(120, 15)
        Me.LBN6.TabIndex = 27
        Me.LBN6.Text = ""
        '
        'TxtS6
        '
        Me.TxtS6.Location = New System.Drawing.Point(140, 188)
        Me.TxtS6.Name = "TxtS6"
        Me.TxtS6.Size = New System.Drawing.Size(60, 19)
        Me.TxtS6.TabIndex = 28
        Me.TxtS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta6
        '
        Me.Txta6.Location = New System.Drawing.Point(206, 188)
        Me.Txta6.Name = "Txta6"
        Me.Txta6.Size = New System.Drawing.Size(60, 19)
        Me.Txta6.TabIndex = 29
        Me.Txta6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta6.ReadOnly = True
        Me.Txta6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk6
        '
        Me.Txtk6.Location = New System.Drawing.Point(272, 188)
        Me.Txtk6.Name = "Txtk6"
        Me.Txtk6.Size = New System.Drawing.Size(70, 19)
        Me.Txtk6.TabIndex = 30
        Me.Txtk6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk6.ReadOnly = True
        Me.Txtk6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN7
        '
        Me.LBN7.Location = New System.Drawing.Point(12, 218)
        Me.LBN7.Name = "LBN7"
        Me.LBN7.Size = New System.Drawing.Size(120, 15)
        Me.LBN7.TabIndex = 31
        Me.LBN7.Text = ""
        '
        'TxtS7
        '
        Me.TxtS7.Location = New System.Drawing.Point(140, 214)
        Me.TxtS7.Name = "TxtS7"
        Me.TxtS7.Size = New System.Drawing.Size(60, 19)
        Me.TxtS7.TabIndex = 32
        Me.TxtS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta7
        '
        Me.Txta7.Location = New System.Drawing.Point(206, 214)
        Me.Txta7.Name = "Txta7"
        Me.Txta7.Size = New System.Drawing.Size(60, 19)
        Me.Txta7.TabIndex = 33
        Me.Txta7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta7.ReadOnly = True
        Me.Txta7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk7
        '
        Me.Txtk7.Location = New System.Drawing.Point(272, 214)
        Me.Txtk7.Name = "Txtk7"
        Me.Txtk7.Size = New System.Drawing.Size(70, 19)
        Me.Txtk7.TabIndex = 34
        Me.Txtk7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk7.ReadOnly = True
        Me.Txtk7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN8
        '
        Me.LBN8.Location = New System.Drawing.Point(12, 244)
        Me.LBN8.Name = "LBN8"
        Me.LBN8.Size = New System.Drawing.Size(120, 15)
        Me.LBN8.TabIndex = 35
        Me.LBN8.Text = ""
        '
        'TxtS8
        '
        Me.TxtS8.Location = New System.Drawing.Point(140, 240)
        Me.TxtS8.Name = "TxtS8"
        Me.TxtS8.Size = New System.Drawing.Size(60, 19)
        Me.TxtS8.TabIndex = 36
        Me.TxtS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta8
        '
        Me.Txta8.Location = New System.Drawing.Point(206, 240)
        Me.Txta8.Name = "Txta8"
        Me.Txta8.Size = New System.Drawing.Size(60, 19)
        Me.Txta8.TabIndex = 37
        Me.Txta8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta8.ReadOnly = True
        Me.Txta8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk8
        '
        Me.Txtk8.Location = New System.Drawing.Point(272, 240)
        Me.Txtk8.Name = "Txtk8"
        Me.Txtk8.Size = New System.Drawing.Size(70, 19)
        Me.Txtk8.TabIndex = 38
        Me.Txtk8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk8.ReadOnly = True
        Me.Txtk8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN9
        '
        Me.LBN9.Location = New System.Drawing.Point(12, 270)
        Me.LBN9.Name = "LBN9"
        Me.LBN9.Size = New System.Drawing.Size(120, 15)
        Me.LBN9.TabIndex = 39
        Me.LBN9.Text = ""
        '
        'TxtS9
        '
        Me.TxtS9.Location = New System.Drawing.Point(140, 266)
        Me.TxtS9.Name = "TxtS9"
        Me.TxtS9.Size = New System.Drawing.Size(60, 19)
        Me.TxtS9.TabIndex = 40
        Me.TxtS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta9
        '
        Me.Txta9.Location = New System.Drawing.Point(206, 266)
        Me.Txta9.Name = "Txta9"
        Me.Txta9.Size = New System.Drawing.Size(60, 19)
        Me.Txta9.TabIndex = 41
        Me.Txta9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta9.ReadOnly = True
        Me.Txta9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk9
        '
        Me.Txtk9.Location = New System.Drawing.Point(272, 266)
        Me.Txtk9.Name = "Txtk9"
        Me.Txtk9.Size = New System.Drawing.Size(70, 19)
        Me.Txtk9.TabIndex = 42
        Me.Txtk9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk9.ReadOnly = True
        Me.Txtk9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN10
        '
        Me.LBN10.Location = New System.Drawing.Point(12, 296)
        Me.LBN10.Name = "LBN10"
        Me.LBN10.Size = New System.Drawing.Size(120, 15)
        Me.LBN10.TabIndex = 43
        Me.LBN10.Text = ""
        '
        'TxtS10
        '
        Me.TxtS10.Location = New System.Drawing.Point(140, 292)
        Me.TxtS10.Name = "TxtS10"
        Me.TxtS10.Size = New System.Drawing.Size(60, 19)
        Me.TxtS10.TabIndex = 44
        Me.TxtS10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta10
        '
        Me.Txta10.Location = New System.Drawing.Point(206, 292)
        Me.Txta10.Name = "Txta10"
        Me.Txta10.Size = New System.Drawing.Size(60, 19)
        Me.Txta10.TabIndex = 45
        Me.Txta10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta10.ReadOnly = True
        Me.Txta10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk10
        '
        Me.Txtk10.Location = New System.Drawing.Point(272, 292)
        Me.Txtk10.Name = "Txtk10"
        Me.Txtk10.Size = New System.Drawing.Size(70, 19)
        Me.Txtk10.TabIndex = 46
        Me.Txtk10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk10.ReadOnly = True
        Me.Txtk10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN11
        '
        Me.LBN11.Location = New System.Drawing.Point(12, 322)
        Me.LBN11.Name = "LBN11"
        Me.LBN11.Size = New System.Drawing.Size(120, 15)
        Me.LBN11.TabIndex = 47
        Me.LBN11.Text = ""
        '
        'TxtS11
        '
        Me.TxtS11.Location = New System.Drawing.Point(140, 318)
        Me.TxtS11.Name = "TxtS11"
        Me.TxtS11.Size = New System.Drawing.Size(60, 19)
        Me.TxtS11.TabIndex = 48
        Me.TxtS11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta11
        '
        Me.Txta11.Location = New System.Drawing.Point(206, 318)
        Me.Txta11.Name = "Txta11"
        Me.Txta11.Size = New System.Drawing.Size(60, 19)
        Me.Txta11.TabIndex = 49
        Me.Txta11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta11.ReadOnly = True
        Me.Txta11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk11
        '
        Me.Txtk11.Location = New System.Drawing.Point(272, 318)
        Me.Txtk11.Name = "Txtk11"
        Me.Txtk11.Size = New System.Drawing.Size(70, 19)
        Me.Txtk11.TabIndex = 50
        Me.Txtk11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk11.ReadOnly = True
        Me.Txtk11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN12
        '
        Me.LBN12.Location = New System.Drawing.Point(12, 348)
        Me.LBN12.Name = "LBN12"
        Me.LBN12.Size = New System.Drawing.Size(120, 15)
        Me.LBN12.TabIndex = 51
        Me.LBN12.Text = ""
        '
        'TxtS12
        '
        Me.TxtS12.Location = New System.Drawing.Point(140, 344)
        Me.TxtS12.Name = "TxtS12"
        Me.TxtS12.Size = New System.Drawing.Size(60, 19)
        Me.TxtS12.TabIndex = 52
        Me.TxtS12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta12
        '
        Me.Txta12.Location = New System.Drawing.Point(206, 344)
        Me.Txta12.Name = "Txta12"
        Me.Txta12.Size = New System.Drawing.Size(60, 19)
        Me.Txta12.TabIndex = 53
        Me.Txta12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta12.ReadOnly = True
        Me.Txta12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk12
        '
        Me.Txtk12.Location = New System.Drawing.Point(272, 344)
        Me.Txtk12.Name = "Txtk12"
        Me.Txtk12.Size = New System.Drawing.Size(70, 19)
        Me.Txtk12.TabIndex = 54
        Me.Txtk12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk12.ReadOnly = True
        Me.Txtk12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN13
        '
        Me.LBN13.Location = New System.Drawing.Point(12, 374)
        Me.LBN13.Name = "LBN13"
        Me.LBN13.Size = New System.Drawing.Size(120, 15)
        Me.LBN13.TabIndex = 55
        Me.LBN13.Text = ""
        '
        'TxtS13
        '
        Me.TxtS13.Location = New System.Drawing.Point(140, 370)
        Me.TxtS13.Name = "TxtS13"
        Me.TxtS13.Size = New System.Drawing.Size(60, 19)
        Me.TxtS13.TabIndex = 56
        Me.TxtS13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta13
        '
        Me.Txta13.Location = New System.Drawing.Point(206, 370)
        Me.Txta13.Name = "Txta13"
        Me.Txta13.Size = New System.Drawing.Size(60, 19)
        Me.Txta13.TabIndex = 57
        Me.Txta13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta13.ReadOnly = True
        Me.Txta13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk13
        '
        Me.Txtk13.Location = New System.Drawing.Point(272, 370)
        Me.Txtk13.Name = "Txtk13"
        Me.Txtk13.Size = New System.Drawing.Size(70, 19)
        Me.Txtk13.TabIndex = 58
        Me.Txtk13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk13.ReadOnly = True
        Me.Txtk13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN14
        '
        Me.LBN14.Location = New System.Drawing.Point(12, 400)
        Me.LBN14.Name = "LBN14"
        Me.LBN14.Size = New System.Drawing.Size(120, 15)
        Me.LBN14.TabIndex = 59
        Me.LBN14.Text = ""
        '
        'TxtS14
        '
        Me.TxtS14.Location = New System.Drawing.Point(140, 396)
        Me.TxtS14.Name = "TxtS14"
        Me.TxtS14.Size = New System.Drawing.Size(60, 19)
        Me.TxtS14.TabIndex = 60
        Me.TxtS14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta14
        '
        Me.Txta14.Location = New System.Drawing.Point(206, 396)
        Me.Txta14.Name = "Txta14"
        Me.Txta14.Size = New System.Drawing.Size(60, 19)
        Me.Txta14.TabIndex = 61
        Me.Txta14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta14.ReadOnly = True
        Me.Txta14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk14
        '
        Me.Txtk14.Location = New System.Drawing.Point(272, 396)
        Me.Txtk14.Name = "Txtk14"
        Me.Txtk14.Size = New System.Drawing.Size(70, 19)
        Me.Txtk14.TabIndex = 62
        Me.Txtk14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk14.ReadOnly = True
        Me.Txtk14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LBN15
        '
        Me.LBN15.Location = New System.Drawing.Point(12, 426)
        Me.LBN15.Name = "LBN15"
        Me.LBN15.Size = New System.Drawing.Size(120, 15)
        Me.LBN15.TabIndex = 63
        Me.LBN15.Text = ""
        '
        'TxtS15
        '
        Me.TxtS15.Location = New System.Drawing.Point(140, 422)
        Me.TxtS15.Name = "TxtS15"
        Me.TxtS15.Size = New System.Drawing.Size(60, 19)
        Me.TxtS15.TabIndex = 64
        Me.TxtS15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta15
        '
        Me.Txta15.Location = New System.Drawing.Point(206, 422)
        Me.Txta15.Name = "Txta15"
        Me.Txta15.Size = New System.Drawing.Size(60, 19)
        Me.Txta15.TabIndex = 65
        Me.Txta15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta15.ReadOnly = True
        Me.Txta15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk15
        '
        Me.Txtk15.Location = New System.Drawing.Point(272, 422)
        Me.Txtk15.Name = "Txtk15"
        Me.Txtk15.Size = New System.Drawing.Size(70, 19)
        Me.Txtk15.TabIndex = 66
        Me.Txtk15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk15.ReadOnly = True
        Me.Txtk15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 460)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "ハズレ"
        '
        'TxtO1
        '
        Me.TxtO1.Location = New System.Drawing.Point(140, 456)
        Me.TxtO1.Name = "TxtO1"
        Me.TxtO1.Size = New System.Drawing.Size(60, 19)
        Me.TxtO1.TabIndex = 68
        Me.TxtO1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtO1.ReadOnly = True
        Me.TxtO1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtO2
        '
        Me.TxtO2.Location = New System.Drawing.Point(206, 456)
        Me.TxtO2.Name = "TxtO2"
        Me.TxtO2.Size = New System.Drawing.Size(60, 19)
        Me.TxtO2.TabIndex = 69
        Me.TxtO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtO2.ReadOnly = True
        Me.TxtO2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtO3
        '
        Me.TxtO3.Location = New System.Drawing.Point(272, 456)
        Me.TxtO3.Name = "TxtO3"
        Me.TxtO3.Size = New System.Drawing.Size(70, 19)
        Me.TxtO3.TabIndex = 70
        Me.TxtO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtO3.ReadOnly = True
        Me.TxtO3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 494)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "総本数"
        '
        'TOTAL
        '
        Me.TOTAL.Location = New System.Drawing.Point(140, 490)
        Me.TOTAL.Name = "TOTAL"
        Me.TOTAL.Size = New System.Drawing.Size(60, 19)
        Me.TOTAL.TabIndex = 72
        Me.TOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(206, 494)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "残本数"
        '
        'ZANZAN
        '
        Me.ZANZAN.Location = New System.Drawing.Point(272, 490)
        Me.ZANZAN.Name = "ZANZAN"
        Me.ZANZAN.Size = New System.Drawing.Size(70, 19)
        Me.ZANZAN.TabIndex = 74
        Me.ZANZAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ZANZAN.ReadOnly = True
        Me.ZANZAN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'CmdUpd
        '
        Me.CmdUpd.Location = New System.Drawing.Point(242, 524)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(100, 28)
        Me.CmdUpd.TabIndex = 75
        Me.CmdUpd.Text = "登録(&U)"
        '
        'S_rnd1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 564)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.ZANZAN)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TOTAL)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtO3)
        Me.Controls.Add(Me.TxtO2)
        Me.Controls.Add(Me.TxtO1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txtk15)
        Me.Controls.Add(Me.Txta15)
        Me.Controls.Add(Me.TxtS15)
        Me.Controls.Add(Me.LBN15)
        Me.Controls.Add(Me.Txtk14)
        Me.Controls.Add(Me.Txta14)
        Me.Controls.Add(Me.TxtS14)
        Me.Controls.Add(Me.LBN14)
        Me.Controls.Add(Me.Txtk13)
        Me.Controls.Add(Me.Txta13)
        Me.Controls.Add(Me.TxtS13)
        Me.Controls.Add(Me.LBN13)
        Me.Controls.Add(Me.Txtk12)
        Me.Controls.Add(Me.Txta12)
        Me.Controls.Add(Me.TxtS12)
        Me.Controls.Add(Me.LBN12)
        Me.Controls.Add(Me.Txtk11)
        Me.Controls.Add(Me.Txta11)
        Me.Controls.Add(Me.TxtS11)
        Me.Controls.Add(Me.LBN11)
        Me.Controls.Add(Me.Txtk10)
        Me.Controls.Add(Me.Txta10)
        Me.Controls.Add(Me.TxtS10)
        Me.Controls.Add(Me.LBN10)
        Me.Controls.Add(Me.Txtk9)
        Me.Controls.Add(Me.Txta9)
        Me.Controls.Add(Me.TxtS9)
        Me.Controls.Add(Me.LBN9)
        Me.Controls.Add(Me.Txtk8)
        Me.Controls.Add(Me.Txta8)
        Me.Controls.Add(Me.TxtS8)
        Me.Controls.Add(Me.LBN8)
        Me.Controls.Add(Me.Txtk7)
        Me.Controls.Add(Me.Txta7)
        Me.Controls.Add(Me.TxtS7)
        Me.Controls.Add(Me.LBN7)
        Me.Controls.Add(Me.Txtk6)
        Me.Controls.Add(Me.Txta6)
        Me.Controls.Add(Me.TxtS6)
        Me.Controls.Add(Me.LBN6)
        Me.Controls.Add(Me.Txtk5)
        Me.Controls.Add(Me.Txta5)
        Me.Controls.Add(Me.TxtS5)
        Me.Controls.Add(Me.LBN5)
        Me.Controls.Add(Me.Txtk4)
        Me.Controls.Add(Me.Txta4)
        Me.Controls.Add(Me.TxtS4)
        Me.Controls.Add(Me.LBN4)
        Me.Controls.Add(Me.Txtk3)
        Me.Controls.Add(Me.Txta3)
        Me.Controls.Add(Me.TxtS3)
        Me.Controls.Add(Me.LBN3)
        Me.Controls.Add(Me.Txtk2)
        Me.Controls.Add(Me.Txta2)
        Me.Controls.Add(Me.TxtS2)
        Me.Controls.Add(Me.LBN2)
        Me.Controls.Add(Me.Txtk1)
        Me.Controls.Add(Me.Txta1)
        Me.Controls.Add(Me.TxtS1)
        Me.Controls.Add(Me.LBN1)
        Me.Controls.Add(Me.Txtk0)
        Me.Controls.Add(Me.Txta0)
        Me.Controls.Add(Me.TxtS0)
        Me.Controls.Add(Me.LBN0)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "S_rnd1"
        Me.Text = "設定1－本数設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LBN0 As System.Windows.Forms.Label
    Friend WithEvents TxtS0 As System.Windows.Forms.TextBox
    Friend WithEvents Txta0 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk0 As System.Windows.Forms.TextBox
    Friend WithEvents LBN1 As System.Windows.Forms.Label
    Friend WithEvents TxtS1 As System.Windows.Forms.TextBox
    Friend WithEvents Txta1 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk1 As System.Windows.Forms.TextBox
    Friend WithEvents LBN2 As System.Windows.Forms.Label
    Friend WithEvents TxtS2 As System.Windows.Forms.TextBox
    Friend WithEvents Txta2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk2 As System.Windows.Forms.TextBox
    Friend WithEvents LBN3 As System.Windows.Forms.Label
    Friend WithEvents TxtS3 As System.Windows.Forms.TextBox
    Friend WithEvents Txta3 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk3 As System.Windows.Forms.TextBox
    Friend WithEvents LBN4 As System.Windows.Forms.Label
    Friend WithEvents TxtS4 As System.Windows.Forms.TextBox
    Friend WithEvents Txta4 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk4 As System.Windows.Forms.TextBox
    Friend WithEvents LBN5 As System.Windows.Forms.Label
    Friend WithEvents TxtS5 As System.Windows.Forms.TextBox
    Friend WithEvents Txta5 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk5 As System.Windows.Forms.TextBox
    Friend WithEvents LBN6 As System.Windows.Forms.Label
    Friend WithEvents TxtS6 As System.Windows.Forms.TextBox
    Friend WithEvents Txta6 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk6 As System.Windows.Forms.TextBox
    Friend WithEvents LBN7 As System.Windows.Forms.Label
    Friend WithEvents TxtS7 As System.Windows.Forms.TextBox
    Friend WithEvents Txta7 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk7 As System.Windows.Forms.TextBox
    Friend WithEvents LBN8 As System.Windows.Forms.Label
    Friend WithEvents TxtS8 As System.Windows.Forms.TextBox
    Friend WithEvents Txta8 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk8 As System.Windows.Forms.TextBox
    Friend WithEvents LBN9 As System.Windows.Forms.Label
    Friend WithEvents TxtS9 As System.Windows.Forms.TextBox
    Friend WithEvents Txta9 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk9 As System.Windows.Forms.TextBox
    Friend WithEvents LBN10 As System.Windows.Forms.Label
    Friend WithEvents TxtS10 As System.Windows.Forms.TextBox
    Friend WithEvents Txta10 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk10 As System.Windows.Forms.TextBox
    Friend WithEvents LBN11 As System.Windows.Forms.Label
    Friend WithEvents TxtS11 As System.Windows.Forms.TextBox
    Friend WithEvents Txta11 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk11 As System.Windows.Forms.TextBox
    Friend WithEvents LBN12 As System.Windows.Forms.Label
    Friend WithEvents TxtS12 As System.Windows.Forms.TextBox
    Friend WithEvents Txta12 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk12 As System.Windows.Forms.TextBox
    Friend WithEvents LBN13 As System.Windows.Forms.Label
    Friend WithEvents TxtS13 As System.Windows.Forms.TextBox
    Friend WithEvents Txta13 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk13 As System.Windows.Forms.TextBox
    Friend WithEvents LBN14 As System.Windows.Forms.Label
    Friend WithEvents TxtS14 As System.Windows.Forms.TextBox
    Friend WithEvents Txta14 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk14 As System.Windows.Forms.TextBox
    Friend WithEvents LBN15 As System.Windows.Forms.Label
    Friend WithEvents TxtS15 As System.Windows.Forms.TextBox
    Friend WithEvents Txta15 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk15 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtO1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TOTAL As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ZANZAN As System.Windows.Forms.TextBox
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
