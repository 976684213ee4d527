<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd2_b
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LBN0 = New System.Windows.Forms.Label()
        Me.TxtS0 = New System.Windows.Forms.TextBox()
        Me.Txta0 = New System.Windows.Forms.TextBox()
        Me.Txtk0 = New System.Windows.Forms.TextBox()
        Me.TxtP0 = New System.Windows.Forms.TextBox()
        Me.TxtC0 = New System.Windows.Forms.TextBox()
        Me.TxtQ0 = New System.Windows.Forms.TextBox()
        Me.TxtD0 = New System.Windows.Forms.TextBox()
        Me.LBN1 = New System.Windows.Forms.Label()
        Me.TxtS1 = New System.Windows.Forms.TextBox()
        Me.Txta1 = New System.Windows.Forms.TextBox()
        Me.Txtk1 = New System.Windows.Forms.TextBox()
        Me.TxtP1 = New System.Windows.Forms.TextBox()
        Me.TxtC1 = New System.Windows.Forms.TextBox()
        Me.TxtQ1 = New System.Windows.Forms.TextBox()
        Me.TxtD1 = New System.Windows.Forms.TextBox()
        Me.LBN2 = New System.Windows.Forms.Label()
        Me.TxtS2 = New System.Windows.Forms.TextBox()
        Me.Txta2 = New System.Windows.Forms.TextBox()
        Me.Txtk2 = New System.Windows.Forms.TextBox()
        Me.TxtP2 = New System.Windows.Forms.TextBox()
        Me.TxtC2 = New System.Windows.Forms.TextBox()
        Me.TxtQ2 = New System.Windows.Forms.TextBox()
        Me.TxtD2 = New System.Windows.Forms.TextBox()
        Me.LBN3 = New System.Windows.Forms.Label()
        Me.TxtS3 = New System.Windows.Forms.TextBox()
        Me.Txta3 = New System.Windows.Forms.TextBox()
        Me.Txtk3 = New System.Windows.Forms.TextBox()
        Me.TxtP3 = New System.Windows.Forms.TextBox()
        Me.TxtC3 = New System.Windows.Forms.TextBox()
        Me.TxtQ3 = New System.Windows.Forms.TextBox()
        Me.TxtD3 = New System.Windows.Forms.TextBox()
        Me.LBN4 = New System.Windows.Forms.Label()
        Me.TxtS4 = New System.Windows.Forms.TextBox()
        Me.Txta4 = New System.Windows.Forms.TextBox()
        Me.Txtk4 = New System.Windows.Forms.TextBox()
        Me.TxtP4 = New System.Windows.Forms.TextBox()
        Me.TxtC4 = New System.Windows.Forms.TextBox()
        Me.TxtQ4 = New System.Windows.Forms.TextBox()
        Me.TxtD4 = New System.Windows.Forms.TextBox()
        Me.LBN5 = New System.Windows.Forms.Label()
        Me.TxtS5 = New System.Windows.Forms.TextBox()
        Me.Txta5 = New System.Windows.Forms.TextBox()
        Me.Txtk5 = New System.Windows.Forms.TextBox()
        Me.TxtP5 = New System.Windows.Forms.TextBox()
        Me.TxtC5 = New System.Windows.Forms.TextBox()
        Me.TxtQ5 = New System.Windows.Forms.TextBox()
        Me.TxtD5 = New System.Windows.Forms.TextBox()
        Me.LBN6 = New System.Windows.Forms.Label()
        Me.TxtS6 = New System.Windows.Forms.TextBox()
        Me.Txta6 = New System.Windows.Forms.TextBox()
        Me.Txtk6 = New System.Windows.Forms.TextBox()
        Me.TxtP6 = New System.Windows.Forms.TextBox()
        Me.TxtC6 = New System.Windows.Forms.TextBox()
        Me.TxtQ6 = New System.Windows.Forms.TextBox()
        Me.TxtD6 = New System.Windows.Forms.TextBox()
        Me.LBN7 = New System.Windows.Forms.Label()
        Me.TxtS7 = New System.Windows.Forms.TextBox()
        Me.Txta7 = New System.Windows.Forms.TextBox()
        Me.Txtk7 = New System.Windows.Forms.TextBox()
        Me.TxtP7 = New System.Windows.Forms.TextBox()
        Me.TxtC7 = New System.Windows.Forms.TextBox()
        Me.TxtQ7 = New System.Windows.Forms.TextBox()
        Me.TxtD7 = New System.Windows.Forms.TextBox()
        Me.LBN8 = New System.Windows.Forms.Label()
        Me.TxtS8 = New System.Windows.Forms.TextBox()
        Me.Txta8 = New System.Windows.Forms.TextBox()
        Me.Txtk8 = New System.Windows.Forms.TextBox()
        Me.TxtP8 = New System.Windows.Forms.TextBox()
        Me.TxtC8 = New System.Windows.Forms.TextBox()
        Me.TxtQ8 = New System.Windows.Forms.TextBox()
        Me.TxtD8 = New System.Windows.Forms.TextBox()
        Me.LBN9 = New System.Windows.Forms.Label()
        Me.TxtS9 = New System.Windows.Forms.TextBox()
        Me.Txta9 = New System.Windows.Forms.TextBox()
        Me.Txtk9 = New System.Windows.Forms.TextBox()
        Me.TxtP9 = New System.Windows.Forms.TextBox()
        Me.TxtC9 = New System.Windows.Forms.TextBox()
        Me.TxtQ9 = New System.Windows.Forms.TextBox()
        Me.TxtD9 = New System.Windows.Forms.TextBox()
        Me.LBN10 = New System.Windows.Forms.Label()
        Me.TxtS10 = New System.Windows.Forms.TextBox()
        Me.Txta10 = New System.Windows.Forms.TextBox()
        Me.Txtk10 = New System.Windows.Forms.TextBox()
        Me.TxtP10 = New System.Windows.Forms.TextBox()
        Me.TxtC10 = New System.Windows.Forms.TextBox()
        Me.TxtQ10 = New System.Windows.Forms.TextBox()
        Me.TxtD10 = New System.Windows.Forms.TextBox()
        Me.LBN11 = New System.Windows.Forms.Label()
        Me.TxtS11 = New System.Windows.Forms.TextBox()
        Me.Txta11 = New System.Windows.Forms.TextBox()
        Me.Txtk11 = New System.Windows.Forms.TextBox()
        Me.TxtP11 = New System.Windows.Forms.TextBox()
        Me.TxtC11 = New System.Windows.Forms.TextBox()
        Me.TxtQ11 = New System.Windows.Forms.TextBox()
        Me.TxtD11 = New System.Windows.Forms.TextBox()
        Me.LBN12 = New System.Windows.Forms.Label()
        Me.TxtS12 = New System.Windows.Forms.TextBox()
        Me.Txta12 = New System.Windows.Forms.TextBox()
        Me.Txtk12 = New System.Windows.Forms.TextBox()
        Me.TxtP12 = New System.Windows.Forms.TextBox()
        Me.TxtC12 = New System.Windows.Forms.TextBox()
        Me.TxtQ12 = New System.Windows.Forms.TextBox()
        Me.TxtD12 = New System.Windows.Forms.TextBox()
        Me.LBN13 = New System.Windows.Forms.Label()
        Me.TxtS13 = New System.Windows.Forms.TextBox()
        Me.Txta13 = New System.Windows.Forms.TextBox()
        Me.Txtk13 = New System.Windows.Forms.TextBox()
        Me.TxtP13 = New System.Windows.Forms.TextBox()
        Me.TxtC13 = New System.Windows.Forms.TextBox()
        Me.TxtQ13 = New System.Windows.Forms.TextBox()
        Me.TxtD13 = New System.Windows.Forms.TextBox()
        Me.LBN14 = New System.Windows.Forms.Label()
        Me.TxtS14 = New System.Windows.Forms.TextBox()
        Me.Txta14 = New System.Windows.Forms.TextBox()
        Me.Txtk14 = New System.Windows.Forms.TextBox()
        Me.TxtP14 = New System.Windows.Forms.TextBox()
        Me.TxtC14 = New System.Windows.Forms.TextBox()
        Me.TxtQ14 = New System.Windows.Forms.TextBox()
        Me.TxtD14 = New System.Windows.Forms.TextBox()
        Me.LBN15 = New System.Windows.Forms.Label()
        Me.TxtS15 = New System.Windows.Forms.TextBox()
        Me.Txta15 = New System.Windows.Forms.TextBox()
        Me.Txtk15 = New System.Windows.Forms.TextBox()
        Me.TxtP15 = New System.Windows.Forms.TextBox()
        Me.TxtC15 = New System.Windows.Forms.TextBox()
        Me.TxtQ15 = New System.Windows.Forms.TextBox()
        Me.TxtD15 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtO1 = New System.Windows.Forms.TextBox()
        Me.TxtO2 = New System.Windows.Forms.TextBox()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtST1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtET1 = New System.Windows.Forms.TextBox()
        Me.CK2 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtST2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtET2 = New System.Windows.Forms.TextBox()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(60, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "本数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(116, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "当選数"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(172, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "確率"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(250, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "任意設定確率１"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(330, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "上限本数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(410, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "任意設定確率２"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(490, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "上限本数"
        '
        'LBN0
        '
        Me.LBN0.AutoSize = True
        Me.LBN0.Location = New System.Drawing.Point(12, 36)
        Me.LBN0.Name = "LBN0"
        Me.LBN0.TabIndex = 7
        Me.LBN0.Text = "No.1"
        '
        'TxtS0
        '
        Me.TxtS0.Location = New System.Drawing.Point(60, 32)
        Me.TxtS0.Name = "TxtS0"
        Me.TxtS0.Size = New System.Drawing.Size(50, 19)
        Me.TxtS0.TabIndex = 8
        Me.TxtS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS0.ReadOnly = True
        Me.TxtS0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta0
        '
        Me.Txta0.Location = New System.Drawing.Point(116, 32)
        Me.Txta0.Name = "Txta0"
        Me.Txta0.Size = New System.Drawing.Size(50, 19)
        Me.Txta0.TabIndex = 9
        Me.Txta0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta0.ReadOnly = True
        Me.Txta0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk0
        '
        Me.Txtk0.Location = New System.Drawing.Point(172, 32)
        Me.Txtk0.Name = "Txtk0"
        Me.Txtk0.Size = New System.Drawing.Size(70, 19)
        Me.Txtk0.TabIndex = 10
        Me.Txtk0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk0.ReadOnly = True
        Me.Txtk0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP0
        '
        Me.TxtP0.Location = New System.Drawing.Point(250, 32)
        Me.TxtP0.Name = "TxtP0"
        Me.TxtP0.Size = New System.Drawing.Size(74, 19)
        Me.TxtP0.TabIndex = 11
        Me.TxtP0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC0
        '
        Me.TxtC0.Location = New System.Drawing.Point(330, 32)
        Me.TxtC0.Name = "TxtC0"
        Me.TxtC0.Size = New System.Drawing.Size(60, 19)
        Me.TxtC0.TabIndex = 12
        Me.TxtC0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ0
        '
        Me.TxtQ0.Location = New System.Drawing.Point(410, 32)
        Me.TxtQ0.Name = "TxtQ0"
        Me.TxtQ0.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ0.TabIndex = 13
        Me.TxtQ0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD0
        '
        Me.TxtD0.Location = New System.Drawing.Point(490, 32)
        Me.TxtD0.Name = "TxtD0"
        Me.TxtD0.Size = New System.Drawing.Size(60, 19)
        Me.TxtD0.TabIndex = 14
        Me.TxtD0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN1
        '
        Me.LBN1.AutoSize = True
        Me.LBN1.Location = New System.Drawing.Point(12, 62)
        Me.LBN1.Name = "LBN1"
        Me.LBN1.TabIndex = 15
        Me.LBN1.Text = "No.2"
        '
        'TxtS1
        '
        Me.TxtS1.Location = New System.Drawing.Point(60, 58)
        Me.TxtS1.Name = "TxtS1"
        Me.TxtS1.Size = New System.Drawing.Size(50, 19)
        Me.TxtS1.TabIndex = 16
        Me.TxtS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS1.ReadOnly = True
        Me.TxtS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta1
        '
        Me.Txta1.Location = New System.Drawing.Point(116, 58)
        Me.Txta1.Name = "Txta1"
        Me.Txta1.Size = New System.Drawing.Size(50, 19)
        Me.Txta1.TabIndex = 17
        Me.Txta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta1.ReadOnly = True
        Me.Txta1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk1
        '
        Me.Txtk1.Location = New System.Drawing.Point(172, 58)
        Me.Txtk1.Name = "Txtk1"
        Me.Txtk1.Size = New System.Drawing.Size(70, 19)
        Me.Txtk1.TabIndex = 18
        Me.Txtk1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk1.ReadOnly = True
        Me.Txtk1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP1
        '
        Me.TxtP1.Location = New System.Drawing.Point(250, 58)
        Me.TxtP1.Name = "TxtP1"
        Me.TxtP1.Size = New System.Drawing.Size(74, 19)
        Me.TxtP1.TabIndex = 19
        Me.TxtP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC1
        '
        Me.TxtC1.Location = New System.Drawing.Point(330, 58)
        Me.TxtC1.Name = "TxtC1"
        Me.TxtC1.Size = New System.Drawing.Size(60, 19)
        Me.TxtC1.TabIndex = 20
        Me.TxtC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ1
        '
        Me.TxtQ1.Location = New System.Drawing.Point(410, 58)
        Me.TxtQ1.Name = "TxtQ1"
        Me.TxtQ1.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ1.TabIndex = 21
        Me.TxtQ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD1
        '
        Me.TxtD1.Location = New System.Drawing.Point(490, 58)
        Me.TxtD1.Name = "TxtD1"
        Me.TxtD1.Size = New System.Drawing.Size(60, 19)
        Me.TxtD1.TabIndex = 22
        Me.TxtD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN2
        '
        Me.LBN2.AutoSize = True
        Me.LBN2.Location = New System.Drawing.Point(12, 88)
        Me.LBN2.Name = "LBN2"
        Me.LBN2.TabIndex = 23
        Me.LBN2.Text = "No.3"
        '
        'TxtS2
        '
        Me.TxtS2.Location = New System.Drawing.Point(60, 84)
        Me.TxtS2.Name = "TxtS2"
        Me.TxtS2.Size = New System.Drawing.Size(50, 19)
        Me.TxtS2.TabIndex = 24
        Me.TxtS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS2.ReadOnly = True
        Me.TxtS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta2
        '
        Me.Txta2.Location = New System.Drawing.Point(116, 84)
        Me.Txta2.Name = "Txta2"
        Me.Txta2.Size = New System.Drawing.Size(50, 19)
        Me.Txta2.TabIndex = 25
        Me.Txta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta2.ReadOnly = True
        Me.Txta2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk2
        '
        Me.Txtk2.Location = New System.Drawing.Point(172, 84)
        Me.Txtk2.Name = "Txtk2"
        Me.Txtk2.Size = New System.Drawing.Size(70, 19)
        Me.Txtk2.TabIndex = 26
        Me.Txtk2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk2.ReadOnly = True
        Me.Txtk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP2
        '
        Me.TxtP2.Location = New System.Drawing.Point(250, 84)
        Me.TxtP2.Name = "TxtP2"
        Me.TxtP2.Size = New System.Drawing.Size(74, 19)
        Me.TxtP2.TabIndex = 27
        Me.TxtP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC2
        '
        Me.TxtC2.Location = New System.Drawing.Point(330, 84)
        Me.TxtC2.Name = "TxtC2"
        Me.TxtC2.Size = New System.Drawing.Size(60, 19)
        Me.TxtC2.TabIndex = 28
        Me.TxtC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ2
        '
        Me.TxtQ2.Location = New System.Drawing.Point(410, 84)
        Me.TxtQ2.Name = "TxtQ2"
        Me.TxtQ2.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ2.TabIndex = 29
        Me.TxtQ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD2
        '
        Me.TxtD2.Location = New System.Drawing.Point(490, 84)
        Me.TxtD2.Name = "TxtD2"
        Me.TxtD2.Size = New System.Drawing.Size(60, 19)
        Me.TxtD2.TabIndex = 30
        Me.TxtD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN3
        '
        Me.LBN3.AutoSize = True
        Me.LBN3.Location = New System.Drawing.Point(12, 114)
        Me.LBN3.Name = "LBN3"
        Me.LBN3.TabIndex = 31
        Me.LBN3.Text = "No.4"
        '
        'TxtS3
        '
        Me.TxtS3.Location = New System.Drawing.Point(60, 110)
        Me.TxtS3.Name = "TxtS3"
        Me.TxtS3.Size = New System.Drawing.Size(50, 19)
        Me.TxtS3.TabIndex = 32
        Me.TxtS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS3.ReadOnly = True
        Me.TxtS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta3
        '
        Me.Txta3.Location = New System.Drawing.Point(116, 110)
        Me.Txta3.Name = "Txta3"
        Me.Txta3.Size = New System.Drawing.Size(50, 19)
        Me.Txta3.TabIndex = 33
        Me.Txta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta3.ReadOnly = True
        Me.Txta3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk3
        '
        Me.Txtk3.Location = New System.Drawing.Point(172, 110)
        Me.Txtk3.Name = "Txtk3"
        Me.Txtk3.Size = New System.Drawing.Size(70, 19)
        Me.Txtk3.TabIndex = 34
        Me.Txtk3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk3.ReadOnly = True
        Me.Txtk3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP3
        '
        Me.TxtP3.Location = New System.Drawing.Point(250, 110)
        Me.TxtP3.Name = "TxtP3"
        Me.TxtP3.Size = New System.Drawing.Size(74, 19)
        Me.TxtP3.TabIndex = 35
        Me.TxtP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC3
        '
        Me.TxtC3.Location = New System.Drawing.Point(330, 110)
        Me.TxtC3.Name = "TxtC3"
        Me.TxtC3.Size = New System.Drawing.Size(60, 19)
        Me.TxtC3.TabIndex = 36
        Me.TxtC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ3
        '
        Me.TxtQ3.Location = New System.Drawing.Point(410, 110)
        Me.TxtQ3.Name = "TxtQ3"
        Me.TxtQ3.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ3.TabIndex = 37
        Me.TxtQ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD3
        '
        Me.TxtD3.Location = New System.Drawing.Point(490, 110)
        Me.TxtD3.Name = "TxtD3"
        Me.TxtD3.Size = New System.Drawing.Size(60, 19)
        Me.TxtD3.TabIndex = 38
        Me.TxtD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN4
        '
        Me.LBN4.AutoSize = True
        Me.LBN4.Location = New System.Drawing.Point(12, 140)
        Me.LBN4.Name = "LBN4"
        Me.LBN4.TabIndex = 39
        Me.LBN4.Text = "No.5"
        '
        'TxtS4
        '
        Me.TxtS4.Location = New System.Drawing.Point(60, 136)
        Me.TxtS4.Name = "TxtS4"
        Me.TxtS4.Size = New System.Drawing.Size(50, 19)
        Me.TxtS4.TabIndex = 40
        Me.TxtS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS4.ReadOnly = True
        Me.TxtS4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta4
        '
        Me.Txta4.Location = New System.Drawing.Point(116, 136)
        Me.Txta4.Name = "Txta4"
        Me.Txta4.Size = New System.Drawing.Size(50, 19)
        Me.Txta4.TabIndex = 41
        Me.Txta4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta4.ReadOnly = True
        Me.Txta4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk4
        '
        Me.Txtk4.Location = New System.Drawing.Point(172, 136)
        Me.Txtk4.Name = "Txtk4"
        Me.Txtk4.Size = New System.Drawing.Size(70, 19)
        Me.Txtk4.TabIndex = 42
        Me.Txtk4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk4.ReadOnly = True
        Me.Txtk4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP4
        '
        Me.TxtP4.Location = New System.Drawing.Point(250, 136)
        Me.TxtP4.Name = "TxtP4"
        Me.TxtP4.Size = New System.Drawing.Size(74, 19)
        Me.TxtP4.TabIndex = 43
        Me.TxtP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC4
        '
        Me.TxtC4.Location = New System.Drawing.Point(330, 136)
        Me.TxtC4.Name = "TxtC4"
        Me.TxtC4.Size = New System.Drawing.Size(60, 19)
        Me.TxtC4.TabIndex = 44
        Me.TxtC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ4
        '
        Me.TxtQ4.Location = New System.Drawing.Point(410, 136)
        Me.TxtQ4.Name = "TxtQ4"
        Me.TxtQ4.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ4.TabIndex = 45
        Me.TxtQ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD4
        '
        Me.TxtD4.Location = New System.Drawing.Point(490, 136)
        Me.TxtD4.Name = "TxtD4"
        Me.TxtD4.Size = New System.Drawing.Size(60, 19)
        Me.TxtD4.TabIndex = 46
        Me.TxtD4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN5
        '
        Me.LBN5.AutoSize = True
        Me.LBN5.Location = New System.Drawing.Point(12, 166)
        Me.LBN5.Name = "LBN5"
        Me.LBN5.TabIndex = 47
        Me.LBN5.Text = "No.6"
        '
        'TxtS5
        '
        Me.TxtS5.Location = New System.Drawing.Point(60, 162)
        Me.TxtS5.Name = "TxtS5"
        Me.TxtS5.Size = New System.Drawing.Size(50, 19)
        Me.TxtS5.TabIndex = 48
        Me.TxtS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS5.ReadOnly = True
        Me.TxtS5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta5
        '
        Me.Txta5.Location = New System.Drawing.Point(116, 162)
        Me.Txta5.Name = "Txta5"
        Me.Txta5.Size = New System.Drawing.Size(50, 19)
        Me.Txta5.TabIndex = 49
        Me.Txta5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta5.ReadOnly = True
        Me.Txta5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk5
        '
        Me.Txtk5.Location = New System.Drawing.Point(172, 162)
        Me.Txtk5.Name = "Txtk5"
        Me.Txtk5.Size = New System.Drawing.Size(70, 19)
        Me.Txtk5.TabIndex = 50
        Me.Txtk5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk5.ReadOnly = True
        Me.Txtk5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP5
        '
        Me.TxtP5.Location = New System.Drawing.Point(250, 162)
        Me.TxtP5.Name = "TxtP5"
        Me.TxtP5.Size = New System.Drawing.Size(74, 19)
        Me.TxtP5.TabIndex = 51
        Me.TxtP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC5
        '
        Me.TxtC5.Location = New System.Drawing.Point(330, 162)
        Me.TxtC5.Name = "TxtC5"
        Me.TxtC5.Size = New System.Drawing.Size(60, 19)
        Me.TxtC5.TabIndex = 52
        Me.TxtC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ5
        '
        Me.TxtQ5.Location = New System.Drawing.Point(410, 162)
        Me.TxtQ5.Name = "TxtQ5"
        Me.TxtQ5.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ5.TabIndex = 53
        Me.TxtQ5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD5
        '
        Me.TxtD5.Location = New System.Drawing.Point(490, 162)
        Me.TxtD5.Name = "TxtD5"
        Me.TxtD5.Size = New System.Drawing.Size(60, 19)
        Me.TxtD5.TabIndex = 54
        Me.TxtD5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN6
        '
        Me.LBN6.AutoSize = True
        Me.LBN6.Location = New System.Drawing.Point(12, 192)
        Me.LBN6.Name = "LBN6"
        Me.LBN6.TabIndex = 55
        Me.LBN6.Text = "No.7"
        '
        'TxtS6
        '
        Me.TxtS6.Location = New System.Drawing.Point(60, 188)
        Me.TxtS6.Name = "TxtS6"
        Me.TxtS6.Size = New System.Drawing.Size(50, 19)
        Me.TxtS6.TabIndex = 56
        Me.TxtS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS6.ReadOnly = True
        Me.TxtS6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta6
        '
        Me.Txta6.Location = New System.Drawing.Point(116, 188)
        Me.Txta6.Name = "Txta6"
        Me.Txta6.Size = New System.Drawing.Size(50, 19)
        Me.Txta6.TabIndex = 57
        Me.Txta6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta6.ReadOnly = True
        Me.Txta6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk6
        '
        Me.Txtk6.Location = New System.Drawing.Point(172, 188)
        Me.Txtk6.Name = "Txtk6"
        Me.Txtk6.Size = New System.Drawing.Size(70, 19)
        Me.Txtk6.TabIndex = 58
        Me.Txtk6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk6.ReadOnly = True
        Me.Txtk6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP6
        '
        Me.TxtP6.Location = New System.Drawing.Point(250, 188)
        Me.TxtP6.Name = "TxtP6"
        Me.TxtP6.Size = New System.Drawing.Size(74, 19)
        Me.TxtP6.TabIndex = 59
        Me.TxtP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC6
        '
        Me.TxtC6.Location = New System.Drawing.Point(330, 188)
        Me.TxtC6.Name = "TxtC6"
        Me.TxtC6.Size = New System.Drawing.Size(60, 19)
        Me.TxtC6.TabIndex = 60
        Me.TxtC6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ6
        '
        Me.TxtQ6.Location = New System.Drawing.Point(410, 188)
        Me.TxtQ6.Name = "TxtQ6"
        Me.TxtQ6.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ6.TabIndex = 61
        Me.TxtQ6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD6
        '
        Me.TxtD6.Location = New System.Drawing.Point(490, 188)
        Me.TxtD6.Name = "TxtD6"
        Me.TxtD6.Size = New System.Drawing.Size(60, 19)
        Me.TxtD6.TabIndex = 62
        Me.TxtD6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN7
        '
        Me.LBN7.AutoSize = True
        Me.LBN7.Location = New System.Drawing.Point(12, 218)
        Me.LBN7.Name = "LBN7"
        Me.LBN7.TabIndex = 63
        Me.LBN7.Text = "No.8"
        '
        'TxtS7
        '
        Me.TxtS7.Location = New System.Drawing.Point(60, 214)
        Me.TxtS7.Name = "TxtS7"
        Me.TxtS7.Size = New System.Drawing.Size(50, 19)
        Me.TxtS7.TabIndex = 64
        Me.TxtS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS7.ReadOnly = True
        Me.TxtS7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta7
        '
        Me.Txta7.Location = New System.Drawing.Point(116, 214)
        Me.Txta7.Name = "Txta7"
        Me.Txta7.Size = New System.Drawing.Size(50, 19)
        Me.Txta7.TabIndex = 65
        Me.Txta7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta7.ReadOnly = True
        Me.Txta7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk7
        '
        Me.Txtk7.Location = New System.Drawing.Point(172, 214)
        Me.Txtk7.Name = "Txtk7"
        Me.Txtk7.Size = New System.Drawing.Size(70, 19)
        Me.Txtk7.TabIndex = 66
        Me.Txtk7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk7.ReadOnly = True
        Me.Txtk7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP7
        '
        Me.TxtP7.Location = New System.Drawing.Point(250, 214)
        Me.TxtP7.Name = "TxtP7"
        Me.TxtP7.Size = New System.Drawing.Size(74, 19)
        Me.TxtP7.TabIndex = 67
        Me.TxtP7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC7
        '
        Me.TxtC7.Location = New System.Drawing.Point(330, 214)
        Me.TxtC7.Name = "TxtC7"
        Me.TxtC7.Size = New System.Drawing.Size(60, 19)
        Me.TxtC7.TabIndex = 68
        Me.TxtC7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ7
        '
        Me.TxtQ7.Location = New System.Drawing.Point(410, 214)
        Me.TxtQ7.Name = "TxtQ7"
        Me.TxtQ7.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ7.TabIndex = 69
        Me.TxtQ7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD7
        '
        Me.TxtD7.Location = New System.Drawing.Point(490, 214)
        Me.TxtD7.Name = "TxtD7"
        Me.TxtD7.Size = New System.Drawing.Size(60, 19)
        Me.TxtD7.TabIndex = 70
        Me.TxtD7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN8
        '
        Me.LBN8.AutoSize = True
        Me.LBN8.Location = New System.Drawing.Point(12, 244)
        Me.LBN8.Name = "LBN8"
        Me.LBN8.TabIndex = 71
        Me.LBN8.Text = "No.9"
        '
        'TxtS8
        '
        Me.TxtS8.Location = New System.Drawing.Point(60, 240)
        Me.TxtS8.Name = "TxtS8"
        Me.TxtS8.Size = New System.Drawing.Size(50, 19)
        Me.TxtS8.TabIndex = 72
        Me.TxtS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS8.ReadOnly = True
        Me.TxtS8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta8
        '
        Me.Txta8.Location = New System.Drawing.Point(116, 240)
        Me.Txta8.Name = "Txta8"
        Me.Txta8.Size = New System.Drawing.Size(50, 19)
        Me.Txta8.TabIndex = 73
        Me.Txta8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta8.ReadOnly = True
        Me.Txta8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk8
        '
        Me.Txtk8.Location = New System.Drawing.Point(172, 240)
        Me.Txtk8.Name = "Txtk8"
        Me.Txtk8.Size = New System.Drawing.Size(70, 19)
        Me.Txtk8.TabIndex = 74
        Me.Txtk8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk8.ReadOnly = True
        Me.Txtk8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP8
        '
        Me.TxtP8.Location = New System.Drawing.Point(250, 240)
        Me.TxtP8.Name = "TxtP8"
        Me.TxtP8.Size = New System.Drawing.Size(74, 19)
        Me.TxtP8.TabIndex = 75
        Me.TxtP8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC8
        '
        Me.TxtC8.Location = New System.Drawing.Point(330, 240)
        Me.TxtC8.Name = "TxtC8"
        Me.TxtC8.Size = New System.Drawing.Size(60, 19)
        Me.TxtC8.TabIndex = 76
        Me.TxtC8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ8
        '
        Me.TxtQ8.Location = New System.Drawing.Point(410, 240)
        Me.TxtQ8.Name = "TxtQ8"
        Me.TxtQ8.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ8.TabIndex = 77
        Me.TxtQ8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD8
        '
        Me.TxtD8.Location = New System.Drawing.Point(490, 240)
        Me.TxtD8.Name = "TxtD8"
        Me.TxtD8.Size = New System.Drawing.Size(60, 19)
        Me.TxtD8.TabIndex = 78
        Me.TxtD8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN9
        '
        Me.LBN9.AutoSize = True
        Me.LBN9.Location = New System.Drawing.Point(12, 270)
        Me.LBN9.Name = "LBN9"
        Me.LBN9.TabIndex = 79
        Me.LBN9.Text = "No.10"
        '
        'TxtS9
        '
        Me.TxtS9.Location = New System.Drawing.Point(60, 266)
        Me.TxtS9.Name = "TxtS9"
        Me.TxtS9.Size = New System.Drawing.Size(50, 19)
        Me.TxtS9.TabIndex = 80
        Me.TxtS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS9.ReadOnly = True
        Me.TxtS9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta9
        '
        Me.Txta9.Location = New System.Drawing.Point(116, 266)
        Me.Txta9.Name = "Txta9"
        Me.Txta9.Size = New System.Drawing.Size(50, 19)
        Me.Txta9.TabIndex = 81
        Me.Txta9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta9.ReadOnly = True
        Me.Txta9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk9
        '
        Me.Txtk9.Location = New System.Drawing.Point(172, 266)
        Me.Txtk9.Name = "Txtk9"
        Me.Txtk9.Size = New System.Drawing.Size(70, 19)
        Me.Txtk9.TabIndex = 82
        Me.Txtk9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk9.ReadOnly = True
        Me.Txtk9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP9
        '
        Me.TxtP9.Location = New System.Drawing.Point(250, 266)
        Me.TxtP9.Name = "TxtP9"
        Me.TxtP9.Size = New System.Drawing.Size(74, 19)
        Me.TxtP9.TabIndex = 83
        Me.TxtP9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC9
        '
        Me.TxtC9.Location = New System.Drawing.Point(330, 266)
        Me.TxtC9.Name = "TxtC9"
        Me.TxtC9.Size = New System.Drawing.Size(60, 19)
        Me.TxtC9.TabIndex = 84
        Me.TxtC9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ9
        '
        Me.TxtQ9.Location = New System.Drawing.Point(410, 266)
        Me.TxtQ9.Name = "TxtQ9"
        Me.TxtQ9.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ9.TabIndex = 85
        Me.TxtQ9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD9
        '
        Me.TxtD9.Location = New System.Drawing.Point(490, 266)
        Me.TxtD9.Name = "TxtD9"
        Me.TxtD9.Size = New System.Drawing.Size(60, 19)
        Me.TxtD9.TabIndex = 86
        Me.TxtD9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN10
        '
        Me.LBN10.AutoSize = True
        Me.LBN10.Location = New System.Drawing.Point(12, 296)
        Me.LBN10.Name = "LBN10"
        Me.LBN10.TabIndex = 87
        Me.LBN10.Text = "No.11"
        '
        'TxtS10
        '
        Me.TxtS10.Location = New System.Drawing.Point(60, 292)
        Me.TxtS10.Name = "TxtS10"
        Me.TxtS10.Size = New System.Drawing.Size(50, 19)
        Me.TxtS10.TabIndex = 88
        Me.TxtS10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS10.ReadOnly = True
        Me.TxtS10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta10
        '
        Me.Txta10.Location = New System.Drawing.Point(116, 292)
        Me.Txta10.Name = "Txta10"
        Me.Txta10.Size = New System.Drawing.Size(50, 19)
        Me.Txta10.TabIndex = 89
        Me.Txta10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta10.ReadOnly = True
        Me.Txta10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk10
        '
        Me.Txtk10.Location = New System.Drawing.Point(172, 292)
        Me.Txtk10.Name = "Txtk10"
        Me.Txtk10.Size = New System.Drawing.Size(70, 19)
        Me.Txtk10.TabIndex = 90
        Me.Txtk10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk10.ReadOnly = True
        Me.Txtk10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP10
        '
        Me.TxtP10.Location = New System.Drawing.Point(250, 292)
        Me.TxtP10.Name = "TxtP10"
        Me.TxtP10.Size = New System.Drawing.Size(74, 19)
        Me.TxtP10.TabIndex = 91
        Me.TxtP10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC10
        '
        Me.TxtC10.Location = New System.Drawing.Point(330, 292)
        Me.TxtC10.Name = "TxtC10"
        Me.TxtC10.Size = New System.Drawing.Size(60, 19)
        Me.TxtC10.TabIndex = 92
        Me.TxtC10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ10
        '
        Me.TxtQ10.Location = New System.Drawing.Point(410, 292)
        Me.TxtQ10.Name = "TxtQ10"
        Me.TxtQ10.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ10.TabIndex = 93
        Me.TxtQ10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD10
        '
        Me.TxtD10.Location = New System.Drawing.Point(490, 292)
        Me.TxtD10.Name = "TxtD10"
        Me.TxtD10.Size = New System.Drawing.Size(60, 19)
        Me.TxtD10.TabIndex = 94
        Me.TxtD10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN11
        '
        Me.LBN11.AutoSize = True
        Me.LBN11.Location = New System.Drawing.Point(12, 322)
        Me.LBN11.Name = "LBN11"
        Me.LBN11.TabIndex = 95
        Me.LBN11.Text = "No.12"
        '
        'TxtS11
        '
        Me.TxtS11.Location = New System.Drawing.Point(60, 318)
        Me.TxtS11.Name = "TxtS11"
        Me.TxtS11.Size = New System.Drawing.Size(50, 19)
        Me.TxtS11.TabIndex = 96
        Me.TxtS11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS11.ReadOnly = True
        Me.TxtS11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta11
        '
        Me.Txta11.Location = New System.Drawing.Point(116, 318)
        Me.Txta11.Name = "Txta11"
        Me.Txta11.Size = New System.Drawing.Size(50, 19)
        Me.Txta11.TabIndex = 97
        Me.Txta11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta11.ReadOnly = True
        Me.Txta11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk11
        '
        Me.Txtk11.Location = New System.Drawing.Point(172, 318)
        Me.Txtk11.Name = "Txtk11"
        Me.Txtk11.Size = New System.Drawing.Size(70, 19)
        Me.Txtk11.TabIndex = 98
        Me.Txtk11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk11.ReadOnly = True
        Me.Txtk11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP11
        '
        Me.TxtP11.Location = New System.Drawing.Point(250, 318)
        Me.TxtP11.Name = "TxtP11"
        Me.TxtP11.Size = New System.Drawing.Size(74, 19)
        Me.TxtP11.TabIndex = 99
        Me.TxtP11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC11
        '
        Me.TxtC11.Location = New System.Drawing.Point(330, 318)
        Me.TxtC11.Name = "TxtC11"
        Me.TxtC11.Size = New System.Drawing.Size(60, 19)
        Me.TxtC11.TabIndex = 100
        Me.TxtC11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ11
        '
        Me.TxtQ11.Location = New System.Drawing.Point(410, 318)
        Me.TxtQ11.Name = "TxtQ11"
        Me.TxtQ11.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ11.TabIndex = 101
        Me.TxtQ11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD11
        '
        Me.TxtD11.Location = New System.Drawing.Point(490, 318)
        Me.TxtD11.Name = "TxtD11"
        Me.TxtD11.Size = New System.Drawing.Size(60, 19)
        Me.TxtD11.TabIndex = 102
        Me.TxtD11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN12
        '
        Me.LBN12.AutoSize = True
        Me.LBN12.Location = New System.Drawing.Point(12, 348)
        Me.LBN12.Name = "LBN12"
        Me.LBN12.TabIndex = 103
        Me.LBN12.Text = "No.13"
        '
        'TxtS12
        '
        Me.TxtS12.Location = New System.Drawing.Point(60, 344)
        Me.TxtS12.Name = "TxtS12"
        Me.TxtS12.Size = New System.Drawing.Size(50, 19)
        Me.TxtS12.TabIndex = 104
        Me.TxtS12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS12.ReadOnly = True
        Me.TxtS12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta12
        '
        Me.Txta12.Location = New System.Drawing.Point(116, 344)
        Me.Txta12.Name = "Txta12"
        Me.Txta12.Size = New System.Drawing.Size(50, 19)
        Me.Txta12.TabIndex = 105
        Me.Txta12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta12.ReadOnly = True
        Me.Txta12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk12
        '
        Me.Txtk12.Location = New System.Drawing.Point(172, 344)
        Me.Txtk12.Name = "Txtk12"
        Me.Txtk12.Size = New System.Drawing.Size(70, 19)
        Me.Txtk12.TabIndex = 106
        Me.Txtk12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk12.ReadOnly = True
        Me.Txtk12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP12
        '
        Me.TxtP12.Location = New System.Drawing.Point(250, 344)
        Me.TxtP12.Name = "TxtP12"
        Me.TxtP12.Size = New System.Drawing.Size(74, 19)
        Me.TxtP12.TabIndex = 107
        Me.TxtP12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC12
        '
        Me.TxtC12.Location = New System.Drawing.Point(330, 344)
        Me.TxtC12.Name = "TxtC12"
        Me.TxtC12.Size = New System.Drawing.Size(60, 19)
        Me.TxtC12.TabIndex = 108
        Me.TxtC12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ12
        '
        Me.TxtQ12.Location = New System.Drawing.Point(410, 344)
        Me.TxtQ12.Name = "TxtQ12"
        Me.TxtQ12.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ12.TabIndex = 109
        Me.TxtQ12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD12
        '
        Me.TxtD12.Location = New System.Drawing.Point(490, 344)
        Me.TxtD12.Name = "TxtD12"
        Me.TxtD12.Size = New System.Drawing.Size(60, 19)
        Me.TxtD12.TabIndex = 110
        Me.TxtD12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN13
        '
        Me.LBN13.AutoSize = True
        Me.LBN13.Location = New System.Drawing.Point(12, 374)
        Me.LBN13.Name = "LBN13"
        Me.LBN13.TabIndex = 111
        Me.LBN13.Text = "No.14"
        '
        'TxtS13
        '
        Me.TxtS13.Location = New System.Drawing.Point(60, 370)
        Me.TxtS13.Name = "TxtS13"
        Me.TxtS13.Size = New System.Drawing.Size(50, 19)
        Me.TxtS13.TabIndex = 112
        Me.TxtS13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS13.ReadOnly = True
        Me.TxtS13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta13
        '
        Me.Txta13.Location = New System.Drawing.Point(116, 370)
        Me.Txta13.Name = "Txta13"
        Me.Txta13.Size = New System.Drawing.Size(50, 19)
        Me.Txta13.TabIndex = 113
        Me.Txta13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta13.ReadOnly = True
        Me.Txta13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk13
        '
        Me.Txtk13.Location = New System.Drawing.Point(172, 370)
        Me.Txtk13.Name = "Txtk13"
        Me.Txtk13.Size = New System.Drawing.Size(70, 19)
        Me.Txtk13.TabIndex = 114
        Me.Txtk13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk13.ReadOnly = True
        Me.Txtk13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP13
        '
        Me.TxtP13.Location = New System.Drawing.Point(250, 370)
        Me.TxtP13.Name = "TxtP13"
        Me.TxtP13.Size = New System.Drawing.Size(74, 19)
        Me.TxtP13.TabIndex = 115
        Me.TxtP13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC13
        '
        Me.TxtC13.Location = New System.Drawing.Point(330, 370)
        Me.TxtC13.Name = "TxtC13"
        Me.TxtC13.Size = New System.Drawing.Size(60, 19)
        Me.TxtC13.TabIndex = 116
        Me.TxtC13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ13
        '
        Me.TxtQ13.Location = New System.Drawing.Point(410, 370)
        Me.TxtQ13.Name = "TxtQ13"
        Me.TxtQ13.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ13.TabIndex = 117
        Me.TxtQ13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD13
        '
        Me.TxtD13.Location = New System.Drawing.Point(490, 370)
        Me.TxtD13.Name = "TxtD13"
        Me.TxtD13.Size = New System.Drawing.Size(60, 19)
        Me.TxtD13.TabIndex = 118
        Me.TxtD13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN14
        '
        Me.LBN14.AutoSize = True
        Me.LBN14.Location = New System.Drawing.Point(12, 400)
        Me.LBN14.Name = "LBN14"
        Me.LBN14.TabIndex = 119
        Me.LBN14.Text = "No.15"
        '
        'TxtS14
        '
        Me.TxtS14.Location = New System.Drawing.Point(60, 396)
        Me.TxtS14.Name = "TxtS14"
        Me.TxtS14.Size = New System.Drawing.Size(50, 19)
        Me.TxtS14.TabIndex = 120
        Me.TxtS14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS14.ReadOnly = True
        Me.TxtS14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta14
        '
        Me.Txta14.Location = New System.Drawing.Point(116, 396)
        Me.Txta14.Name = "Txta14"
        Me.Txta14.Size = New System.Drawing.Size(50, 19)
        Me.Txta14.TabIndex = 121
        Me.Txta14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta14.ReadOnly = True
        Me.Txta14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk14
        '
        Me.Txtk14.Location = New System.Drawing.Point(172, 396)
        Me.Txtk14.Name = "Txtk14"
        Me.Txtk14.Size = New System.Drawing.Size(70, 19)
        Me.Txtk14.TabIndex = 122
        Me.Txtk14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk14.ReadOnly = True
        Me.Txtk14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP14
        '
        Me.TxtP14.Location = New System.Drawing.Point(250, 396)
        Me.TxtP14.Name = "TxtP14"
        Me.TxtP14.Size = New System.Drawing.Size(74, 19)
        Me.TxtP14.TabIndex = 123
        Me.TxtP14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC14
        '
        Me.TxtC14.Location = New System.Drawing.Point(330, 396)
        Me.TxtC14.Name = "TxtC14"
        Me.TxtC14.Size = New System.Drawing.Size(60, 19)
        Me.TxtC14.TabIndex = 124
        Me.TxtC14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ14
        '
        Me.TxtQ14.Location = New System.Drawing.Point(410, 396)
        Me.TxtQ14.Name = "TxtQ14"
        Me.TxtQ14.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ14.TabIndex = 125
        Me.TxtQ14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD14
        '
        Me.TxtD14.Location = New System.Drawing.Point(490, 396)
        Me.TxtD14.Name = "TxtD14"
        Me.TxtD14.Size = New System.Drawing.Size(60, 19)
        Me.TxtD14.TabIndex = 126
        Me.TxtD14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBN15
        '
        Me.LBN15.AutoSize = True
        Me.LBN15.Location = New System.Drawing.Point(12, 426)
        Me.LBN15.Name = "LBN15"
        Me.LBN15.TabIndex = 127
        Me.LBN15.Text = "No.16"
        '
        'TxtS15
        '
        Me.TxtS15.Location = New System.Drawing.Point(60, 422)
        Me.TxtS15.Name = "TxtS15"
        Me.TxtS15.Size = New System.Drawing.Size(50, 19)
        Me.TxtS15.TabIndex = 128
        Me.TxtS15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtS15.ReadOnly = True
        Me.TxtS15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txta15
        '
        Me.Txta15.Location = New System.Drawing.Point(116, 422)
        Me.Txta15.Name = "Txta15"
        Me.Txta15.Size = New System.Drawing.Size(50, 19)
        Me.Txta15.TabIndex = 129
        Me.Txta15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txta15.ReadOnly = True
        Me.Txta15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Txtk15
        '
        Me.Txtk15.Location = New System.Drawing.Point(172, 422)
        Me.Txtk15.Name = "Txtk15"
        Me.Txtk15.Size = New System.Drawing.Size(70, 19)
        Me.Txtk15.TabIndex = 130
        Me.Txtk15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtk15.ReadOnly = True
        Me.Txtk15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtP15
        '
        Me.TxtP15.Location = New System.Drawing.Point(250, 422)
        Me.TxtP15.Name = "TxtP15"
        Me.TxtP15.Size = New System.Drawing.Size(74, 19)
        Me.TxtP15.TabIndex = 131
        Me.TxtP15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC15
        '
        Me.TxtC15.Location = New System.Drawing.Point(330, 422)
        Me.TxtC15.Name = "TxtC15"
        Me.TxtC15.Size = New System.Drawing.Size(60, 19)
        Me.TxtC15.TabIndex = 132
        Me.TxtC15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ15
        '
        Me.TxtQ15.Location = New System.Drawing.Point(410, 422)
        Me.TxtQ15.Name = "TxtQ15"
        Me.TxtQ15.Size = New System.Drawing.Size(74, 19)
        Me.TxtQ15.TabIndex = 133
        Me.TxtQ15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD15
        '
        Me.TxtD15.Location = New System.Drawing.Point(490, 422)
        Me.TxtD15.Name = "TxtD15"
        Me.TxtD15.Size = New System.Drawing.Size(60, 19)
        Me.TxtD15.TabIndex = 134
        Me.TxtD15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 460)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 135
        Me.Label8.Text = "ハズレ"
        '
        'TxtO1
        '
        Me.TxtO1.Location = New System.Drawing.Point(250, 456)
        Me.TxtO1.Name = "TxtO1"
        Me.TxtO1.Size = New System.Drawing.Size(74, 19)
        Me.TxtO1.TabIndex = 136
        Me.TxtO1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtO1.ReadOnly = True
        Me.TxtO1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'TxtO2
        '
        Me.TxtO2.Location = New System.Drawing.Point(410, 456)
        Me.TxtO2.Name = "TxtO2"
        Me.TxtO2.Size = New System.Drawing.Size(74, 19)
        Me.TxtO2.TabIndex = 137
        Me.TxtO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtO2.ReadOnly = True
        Me.TxtO2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'CK1
        '
        Me.CK1.AutoSize = True
        Me.CK1.Location = New System.Drawing.Point(12, 490)
        Me.CK1.Name = "CK1"
        Me.CK1.TabIndex = 138
        Me.CK1.Text = "任意設定確率１を使う"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(200, 494)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 139
        Me.Label9.Text = "開始番号"
        '
        'TxtST1
        '
        Me.TxtST1.Location = New System.Drawing.Point(250, 490)
        Me.TxtST1.Name = "TxtST1"
        Me.TxtST1.Size = New System.Drawing.Size(74, 19)
        Me.TxtST1.TabIndex = 140
        Me.TxtST1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(330, 494)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 141
        Me.Label10.Text = "終了番号"
        '
        'TxtET1
        '
        Me.TxtET1.Location = New System.Drawing.Point(380, 490)
        Me.TxtET1.Name = "TxtET1"
        Me.TxtET1.Size = New System.Drawing.Size(74, 19)
        Me.TxtET1.TabIndex = 142
        Me.TxtET1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CK2
        '
        Me.CK2.AutoSize = True
        Me.CK2.Location = New System.Drawing.Point(12, 518)
        Me.CK2.Name = "CK2"
        Me.CK2.TabIndex = 143
        Me.CK2.Text = "任意設定確率２を使う"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(200, 522)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 144
        Me.Label11.Text = "開始番号"
        '
        'TxtST2
        '
        Me.TxtST2.Location = New System.Drawing.Point(250, 518)
        Me.TxtST2.Name = "TxtST2"
        Me.TxtST2.Size = New System.Drawing.Size(74, 19)
        Me.TxtST2.TabIndex = 145
        Me.TxtST2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(330, 522)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 146
        Me.Label12.Text = "終了番号"
        '
        'TxtET2
        '
        Me.TxtET2.Location = New System.Drawing.Point(380, 518)
        Me.TxtET2.Name = "TxtET2"
        Me.TxtET2.Size = New System.Drawing.Size(74, 19)
        Me.TxtET2.TabIndex = 147
        Me.TxtET2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmdUpd
        '
        Me.CmdUpd.Location = New System.Drawing.Point(450, 554)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(100, 28)
        Me.CmdUpd.TabIndex = 148
        Me.CmdUpd.Text = "登録(&U)"
        '
        'S_rnd2_b
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(570, 594)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.TxtET2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxtST2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CK2)
        Me.Controls.Add(Me.TxtET1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtST1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.TxtO2)
        Me.Controls.Add(Me.TxtO1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtD15)
        Me.Controls.Add(Me.TxtQ15)
        Me.Controls.Add(Me.TxtC15)
        Me.Controls.Add(Me.TxtP15)
        Me.Controls.Add(Me.Txtk15)
        Me.Controls.Add(Me.Txta15)
        Me.Controls.Add(Me.TxtS15)
        Me.Controls.Add(Me.LBN15)
        Me.Controls.Add(Me.TxtD14)
        Me.Controls.Add(Me.TxtQ14)
        Me.Controls.Add(Me.TxtC14)
        Me.Controls.Add(Me.TxtP14)
        Me.Controls.Add(Me.Txtk14)
        Me.Controls.Add(Me.Txta14)
        Me.Controls.Add(Me.TxtS14)
        Me.Controls.Add(Me.LBN14)
        Me.Controls.Add(Me.TxtD13)
        Me.Controls.Add(Me.TxtQ13)
        Me.Controls.Add(Me.TxtC13)
        Me.Controls.Add(Me.TxtP13)
        Me.Controls.Add(Me.Txtk13)
        Me.Controls.Add(Me.Txta13)
        Me.Controls.Add(Me.TxtS13)
        Me.Controls.Add(Me.LBN13)
        Me.Controls.Add(Me.TxtD12)
        Me.Controls.Add(Me.TxtQ12)
        Me.Controls.Add(Me.TxtC12)
        Me.Controls.Add(Me.TxtP12)
        Me.Controls.Add(Me.Txtk12)
        Me.Controls.Add(Me.Txta12)
        Me.Controls.Add(Me.TxtS12)
        Me.Controls.Add(Me.LBN12)
        Me.Controls.Add(Me.TxtD11)
        Me.Controls.Add(Me.TxtQ11)
        Me.Controls.Add(Me.TxtC11)
        Me.Controls.Add(Me.TxtP11)
        Me.Controls.Add(Me.Txtk11)
        Me.Controls.Add(Me.Txta11)
        Me.Controls.Add(Me.TxtS11)
        Me.Controls.Add(Me.LBN11)
        Me.Controls.Add(Me.TxtD10)
        Me.Controls.Add(Me.TxtQ10)
        Me.Controls.Add(Me.TxtC10)
        Me.Controls.Add(Me.TxtP10)
        Me.Controls.Add(Me.Txtk10)
        Me.Controls.Add(Me.Txta10)
        Me.Controls.Add(Me.TxtS10)
        Me.Controls.Add(Me.LBN10)
        Me.Controls.Add(Me.TxtD9)
        Me.Controls.Add(Me.TxtQ9)
        Me.Controls.Add(Me.TxtC9)
        Me.Controls.Add(Me.TxtP9)
        Me.Controls.Add(Me.Txtk9)
        Me.Controls.Add(Me.Txta9)
        Me.Controls.Add(Me.TxtS9)
        Me.Controls.Add(Me.LBN9)
        Me.Controls.Add(Me.TxtD8)
        Me.Controls.Add(Me.TxtQ8)
        Me.Controls.Add(Me.TxtC8)
        Me.Controls.Add(Me.TxtP8)
        Me.Controls.Add(Me.Txtk8)
        Me.Controls.Add(Me.Txta8)
        Me.Controls.Add(Me.TxtS8)
        Me.Controls.Add(Me.LBN8)
        Me.Controls.Add(Me.TxtD7)
        Me.Controls.Add(Me.TxtQ7)
        Me.Controls.Add(Me.TxtC7)
        Me.Controls.Add(Me.TxtP7)
        Me.Controls.Add(Me.Txtk7)
        Me.Controls.Add(Me.Txta7)
        Me.Controls.Add(Me.TxtS7)
        Me.Controls.Add(Me.LBN7)
        Me.Controls.Add(Me.TxtD6)
        Me.Controls.Add(Me.TxtQ6)
        Me.Controls.Add(Me.TxtC6)
        Me.Controls.Add(Me.TxtP6)
        Me.Controls.Add(Me.Txtk6)
        Me.Controls.Add(Me.Txta6)
        Me.Controls.Add(Me.TxtS6)
        Me.Controls.Add(Me.LBN6)
        Me.Controls.Add(Me.TxtD5)
        Me.Controls.Add(Me.TxtQ5)
        Me.Controls.Add(Me.TxtC5)
        Me.Controls.Add(Me.TxtP5)
        Me.Controls.Add(Me.Txtk5)
        Me.Controls.Add(Me.Txta5)
        Me.Controls.Add(Me.TxtS5)
        Me.Controls.Add(Me.LBN5)
        Me.Controls.Add(Me.TxtD4)
        Me.Controls.Add(Me.TxtQ4)
        Me.Controls.Add(Me.TxtC4)
        Me.Controls.Add(Me.TxtP4)
        Me.Controls.Add(Me.Txtk4)
        Me.Controls.Add(Me.Txta4)
        Me.Controls.Add(Me.TxtS4)
        Me.Controls.Add(Me.LBN4)
        Me.Controls.Add(Me.TxtD3)
        Me.Controls.Add(Me.TxtQ3)
        Me.Controls.Add(Me.TxtC3)
        Me.Controls.Add(Me.TxtP3)
        Me.Controls.Add(Me.Txtk3)
        Me.Controls.Add(Me.Txta3)
        Me.Controls.Add(Me.TxtS3)
        Me.Controls.Add(Me.LBN3)
        Me.Controls.Add(Me.TxtD2)
        Me.Controls.Add(Me.TxtQ2)
        Me.Controls.Add(Me.TxtC2)
        Me.Controls.Add(Me.TxtP2)
        Me.Controls.Add(Me.Txtk2)
        Me.Controls.Add(Me.Txta2)
        Me.Controls.Add(Me.TxtS2)
        Me.Controls.Add(Me.LBN2)
        Me.Controls.Add(Me.TxtD1)
        Me.Controls.Add(Me.TxtQ1)
        Me.Controls.Add(Me.TxtC1)
        Me.Controls.Add(Me.TxtP1)
        Me.Controls.Add(Me.Txtk1)
        Me.Controls.Add(Me.Txta1)
        Me.Controls.Add(Me.TxtS1)
        Me.Controls.Add(Me.LBN1)
        Me.Controls.Add(Me.TxtD0)
        Me.Controls.Add(Me.TxtQ0)
        Me.Controls.Add(Me.TxtC0)
        Me.Controls.Add(Me.TxtP0)
        Me.Controls.Add(Me.Txtk0)
        Me.Controls.Add(Me.Txta0)
        Me.Controls.Add(Me.TxtS0)
        Me.Controls.Add(Me.LBN0)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "S_rnd2_b"
        Me.Text = "設定1－確率調整－本数帯"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LBN0 As System.Windows.Forms.Label
    Friend WithEvents TxtS0 As System.Windows.Forms.TextBox
    Friend WithEvents Txta0 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD0 As System.Windows.Forms.TextBox
    Friend WithEvents LBN1 As System.Windows.Forms.Label
    Friend WithEvents TxtS1 As System.Windows.Forms.TextBox
    Friend WithEvents Txta1 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD1 As System.Windows.Forms.TextBox
    Friend WithEvents LBN2 As System.Windows.Forms.Label
    Friend WithEvents TxtS2 As System.Windows.Forms.TextBox
    Friend WithEvents Txta2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD2 As System.Windows.Forms.TextBox
    Friend WithEvents LBN3 As System.Windows.Forms.Label
    Friend WithEvents TxtS3 As System.Windows.Forms.TextBox
    Friend WithEvents Txta3 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD3 As System.Windows.Forms.TextBox
    Friend WithEvents LBN4 As System.Windows.Forms.Label
    Friend WithEvents TxtS4 As System.Windows.Forms.TextBox
    Friend WithEvents Txta4 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD4 As System.Windows.Forms.TextBox
    Friend WithEvents LBN5 As System.Windows.Forms.Label
    Friend WithEvents TxtS5 As System.Windows.Forms.TextBox
    Friend WithEvents Txta5 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD5 As System.Windows.Forms.TextBox
    Friend WithEvents LBN6 As System.Windows.Forms.Label
    Friend WithEvents TxtS6 As System.Windows.Forms.TextBox
    Friend WithEvents Txta6 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD6 As System.Windows.Forms.TextBox
    Friend WithEvents LBN7 As System.Windows.Forms.Label
    Friend WithEvents TxtS7 As System.Windows.Forms.TextBox
    Friend WithEvents Txta7 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD7 As System.Windows.Forms.TextBox
    Friend WithEvents LBN8 As System.Windows.Forms.Label
    Friend WithEvents TxtS8 As System.Windows.Forms.TextBox
    Friend WithEvents Txta8 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD8 As System.Windows.Forms.TextBox
    Friend WithEvents LBN9 As System.Windows.Forms.Label
    Friend WithEvents TxtS9 As System.Windows.Forms.TextBox
    Friend WithEvents Txta9 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD9 As System.Windows.Forms.TextBox
    Friend WithEvents LBN10 As System.Windows.Forms.Label
    Friend WithEvents TxtS10 As System.Windows.Forms.TextBox
    Friend WithEvents Txta10 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD10 As System.Windows.Forms.TextBox
    Friend WithEvents LBN11 As System.Windows.Forms.Label
    Friend WithEvents TxtS11 As System.Windows.Forms.TextBox
    Friend WithEvents Txta11 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD11 As System.Windows.Forms.TextBox
    Friend WithEvents LBN12 As System.Windows.Forms.Label
    Friend WithEvents TxtS12 As System.Windows.Forms.TextBox
    Friend WithEvents Txta12 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD12 As System.Windows.Forms.TextBox
    Friend WithEvents LBN13 As System.Windows.Forms.Label
    Friend WithEvents TxtS13 As System.Windows.Forms.TextBox
    Friend WithEvents Txta13 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD13 As System.Windows.Forms.TextBox
    Friend WithEvents LBN14 As System.Windows.Forms.Label
    Friend WithEvents TxtS14 As System.Windows.Forms.TextBox
    Friend WithEvents Txta14 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD14 As System.Windows.Forms.TextBox
    Friend WithEvents LBN15 As System.Windows.Forms.Label
    Friend WithEvents TxtS15 As System.Windows.Forms.TextBox
    Friend WithEvents Txta15 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtD15 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtO1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO2 As System.Windows.Forms.TextBox
    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtST1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtET1 As System.Windows.Forms.TextBox
    Friend WithEvents CK2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtST2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtET2 As System.Windows.Forms.TextBox
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
