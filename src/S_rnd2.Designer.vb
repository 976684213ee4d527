<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd2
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TxtS7 = New System.Windows.Forms.TextBox()
        Me.TxtS6 = New System.Windows.Forms.TextBox()
        Me.TxtS5 = New System.Windows.Forms.TextBox()
        Me.TxtS4 = New System.Windows.Forms.TextBox()
        Me.TxtS3 = New System.Windows.Forms.TextBox()
        Me.TxtS2 = New System.Windows.Forms.TextBox()
        Me.TxtS1 = New System.Windows.Forms.TextBox()
        Me.TxtS0 = New System.Windows.Forms.TextBox()
        Me.TxtO1 = New System.Windows.Forms.TextBox()
        Me.TxtS15 = New System.Windows.Forms.TextBox()
        Me.TxtS14 = New System.Windows.Forms.TextBox()
        Me.TxtS13 = New System.Windows.Forms.TextBox()
        Me.TxtS12 = New System.Windows.Forms.TextBox()
        Me.TxtS11 = New System.Windows.Forms.TextBox()
        Me.TxtS10 = New System.Windows.Forms.TextBox()
        Me.TxtS9 = New System.Windows.Forms.TextBox()
        Me.TxtS8 = New System.Windows.Forms.TextBox()
        Me.Txta7 = New System.Windows.Forms.TextBox()
        Me.Txta6 = New System.Windows.Forms.TextBox()
        Me.Txta5 = New System.Windows.Forms.TextBox()
        Me.Txta4 = New System.Windows.Forms.TextBox()
        Me.Txta3 = New System.Windows.Forms.TextBox()
        Me.Txta2 = New System.Windows.Forms.TextBox()
        Me.Txta1 = New System.Windows.Forms.TextBox()
        Me.Txta0 = New System.Windows.Forms.TextBox()
        Me.Txta15 = New System.Windows.Forms.TextBox()
        Me.Txta14 = New System.Windows.Forms.TextBox()
        Me.Txta13 = New System.Windows.Forms.TextBox()
        Me.Txta12 = New System.Windows.Forms.TextBox()
        Me.Txta11 = New System.Windows.Forms.TextBox()
        Me.Txta10 = New System.Windows.Forms.TextBox()
        Me.Txta9 = New System.Windows.Forms.TextBox()
        Me.Txta8 = New System.Windows.Forms.TextBox()
        Me.TxtO2 = New System.Windows.Forms.TextBox()
        Me.Txtk7 = New System.Windows.Forms.TextBox()
        Me.Txtk6 = New System.Windows.Forms.TextBox()
        Me.Txtk5 = New System.Windows.Forms.TextBox()
        Me.Txtk4 = New System.Windows.Forms.TextBox()
        Me.Txtk3 = New System.Windows.Forms.TextBox()
        Me.Txtk2 = New System.Windows.Forms.TextBox()
        Me.Txtk1 = New System.Windows.Forms.TextBox()
        Me.Txtk0 = New System.Windows.Forms.TextBox()
        Me.Txtk15 = New System.Windows.Forms.TextBox()
        Me.Txtk14 = New System.Windows.Forms.TextBox()
        Me.Txtk13 = New System.Windows.Forms.TextBox()
        Me.Txtk12 = New System.Windows.Forms.TextBox()
        Me.Txtk11 = New System.Windows.Forms.TextBox()
        Me.Txtk10 = New System.Windows.Forms.TextBox()
        Me.Txtk9 = New System.Windows.Forms.TextBox()
        Me.Txtk8 = New System.Windows.Forms.TextBox()
        Me.TxtO3 = New System.Windows.Forms.TextBox()
        Me.TxtM15 = New System.Windows.Forms.TextBox()
        Me.TxtM14 = New System.Windows.Forms.TextBox()
        Me.TxtM13 = New System.Windows.Forms.TextBox()
        Me.TxtM12 = New System.Windows.Forms.TextBox()
        Me.TxtM11 = New System.Windows.Forms.TextBox()
        Me.TxtM10 = New System.Windows.Forms.TextBox()
        Me.TxtM9 = New System.Windows.Forms.TextBox()
        Me.TxtM8 = New System.Windows.Forms.TextBox()
        Me.TxtO4 = New System.Windows.Forms.TextBox()
        Me.TxtM7 = New System.Windows.Forms.TextBox()
        Me.TxtM6 = New System.Windows.Forms.TextBox()
        Me.TxtM5 = New System.Windows.Forms.TextBox()
        Me.TxtM4 = New System.Windows.Forms.TextBox()
        Me.TxtM3 = New System.Windows.Forms.TextBox()
        Me.TxtM2 = New System.Windows.Forms.TextBox()
        Me.TxtM1 = New System.Windows.Forms.TextBox()
        Me.TxtM0 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ZANZAN = New System.Windows.Forms.TextBox()
        Me.TOTAL = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmdS = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.LBX1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtS7
        '
        Me.TxtS7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS7.Location = New System.Drawing.Point(62, 240)
        Me.TxtS7.Name = "TxtS7"
        Me.TxtS7.ReadOnly = True
        Me.TxtS7.Size = New System.Drawing.Size(50, 22)
        Me.TxtS7.TabIndex = 9
        Me.TxtS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS6
        '
        Me.TxtS6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS6.Location = New System.Drawing.Point(62, 215)
        Me.TxtS6.Name = "TxtS6"
        Me.TxtS6.ReadOnly = True
        Me.TxtS6.Size = New System.Drawing.Size(50, 22)
        Me.TxtS6.TabIndex = 8
        Me.TxtS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS5
        '
        Me.TxtS5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS5.Location = New System.Drawing.Point(62, 190)
        Me.TxtS5.Name = "TxtS5"
        Me.TxtS5.ReadOnly = True
        Me.TxtS5.Size = New System.Drawing.Size(50, 22)
        Me.TxtS5.TabIndex = 7
        Me.TxtS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS4
        '
        Me.TxtS4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS4.Location = New System.Drawing.Point(62, 165)
        Me.TxtS4.Name = "TxtS4"
        Me.TxtS4.ReadOnly = True
        Me.TxtS4.Size = New System.Drawing.Size(50, 22)
        Me.TxtS4.TabIndex = 6
        Me.TxtS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS3
        '
        Me.TxtS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS3.Location = New System.Drawing.Point(62, 139)
        Me.TxtS3.Name = "TxtS3"
        Me.TxtS3.ReadOnly = True
        Me.TxtS3.Size = New System.Drawing.Size(50, 22)
        Me.TxtS3.TabIndex = 5
        Me.TxtS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS2
        '
        Me.TxtS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS2.Location = New System.Drawing.Point(62, 114)
        Me.TxtS2.Name = "TxtS2"
        Me.TxtS2.ReadOnly = True
        Me.TxtS2.Size = New System.Drawing.Size(50, 22)
        Me.TxtS2.TabIndex = 4
        Me.TxtS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS1
        '
        Me.TxtS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS1.Location = New System.Drawing.Point(62, 89)
        Me.TxtS1.Name = "TxtS1"
        Me.TxtS1.ReadOnly = True
        Me.TxtS1.Size = New System.Drawing.Size(50, 22)
        Me.TxtS1.TabIndex = 3
        Me.TxtS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS0
        '
        Me.TxtS0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS0.Location = New System.Drawing.Point(62, 63)
        Me.TxtS0.Name = "TxtS0"
        Me.TxtS0.ReadOnly = True
        Me.TxtS0.Size = New System.Drawing.Size(50, 22)
        Me.TxtS0.TabIndex = 2
        Me.TxtS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO1
        '
        Me.TxtO1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtO1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO1.Location = New System.Drawing.Point(62, 473)
        Me.TxtO1.Name = "TxtO1"
        Me.TxtO1.ReadOnly = True
        Me.TxtO1.Size = New System.Drawing.Size(50, 22)
        Me.TxtO1.TabIndex = 100
        Me.TxtO1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS15
        '
        Me.TxtS15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS15.Location = New System.Drawing.Point(62, 445)
        Me.TxtS15.Name = "TxtS15"
        Me.TxtS15.ReadOnly = True
        Me.TxtS15.Size = New System.Drawing.Size(50, 22)
        Me.TxtS15.TabIndex = 17
        Me.TxtS15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS14
        '
        Me.TxtS14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS14.Location = New System.Drawing.Point(62, 420)
        Me.TxtS14.Name = "TxtS14"
        Me.TxtS14.ReadOnly = True
        Me.TxtS14.Size = New System.Drawing.Size(50, 22)
        Me.TxtS14.TabIndex = 16
        Me.TxtS14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS13
        '
        Me.TxtS13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS13.Location = New System.Drawing.Point(62, 395)
        Me.TxtS13.Name = "TxtS13"
        Me.TxtS13.ReadOnly = True
        Me.TxtS13.Size = New System.Drawing.Size(50, 22)
        Me.TxtS13.TabIndex = 15
        Me.TxtS13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS12
        '
        Me.TxtS12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS12.Location = New System.Drawing.Point(62, 370)
        Me.TxtS12.Name = "TxtS12"
        Me.TxtS12.ReadOnly = True
        Me.TxtS12.Size = New System.Drawing.Size(50, 22)
        Me.TxtS12.TabIndex = 14
        Me.TxtS12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS11
        '
        Me.TxtS11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS11.Location = New System.Drawing.Point(62, 344)
        Me.TxtS11.Name = "TxtS11"
        Me.TxtS11.ReadOnly = True
        Me.TxtS11.Size = New System.Drawing.Size(50, 22)
        Me.TxtS11.TabIndex = 13
        Me.TxtS11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS10
        '
        Me.TxtS10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS10.Location = New System.Drawing.Point(62, 319)
        Me.TxtS10.Name = "TxtS10"
        Me.TxtS10.ReadOnly = True
        Me.TxtS10.Size = New System.Drawing.Size(50, 22)
        Me.TxtS10.TabIndex = 12
        Me.TxtS10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS9
        '
        Me.TxtS9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS9.Location = New System.Drawing.Point(62, 294)
        Me.TxtS9.Name = "TxtS9"
        Me.TxtS9.ReadOnly = True
        Me.TxtS9.Size = New System.Drawing.Size(50, 22)
        Me.TxtS9.TabIndex = 11
        Me.TxtS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS8
        '
        Me.TxtS8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS8.Location = New System.Drawing.Point(62, 268)
        Me.TxtS8.Name = "TxtS8"
        Me.TxtS8.ReadOnly = True
        Me.TxtS8.Size = New System.Drawing.Size(50, 22)
        Me.TxtS8.TabIndex = 10
        Me.TxtS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta7
        '
        Me.Txta7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta7.Location = New System.Drawing.Point(118, 241)
        Me.Txta7.Name = "Txta7"
        Me.Txta7.ReadOnly = True
        Me.Txta7.Size = New System.Drawing.Size(50, 22)
        Me.Txta7.TabIndex = 25
        Me.Txta7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta6
        '
        Me.Txta6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta6.Location = New System.Drawing.Point(118, 216)
        Me.Txta6.Name = "Txta6"
        Me.Txta6.ReadOnly = True
        Me.Txta6.Size = New System.Drawing.Size(50, 22)
        Me.Txta6.TabIndex = 24
        Me.Txta6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta5
        '
        Me.Txta5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta5.Location = New System.Drawing.Point(118, 191)
        Me.Txta5.Name = "Txta5"
        Me.Txta5.ReadOnly = True
        Me.Txta5.Size = New System.Drawing.Size(50, 22)
        Me.Txta5.TabIndex = 23
        Me.Txta5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta4
        '
        Me.Txta4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta4.Location = New System.Drawing.Point(118, 165)
        Me.Txta4.Name = "Txta4"
        Me.Txta4.ReadOnly = True
        Me.Txta4.Size = New System.Drawing.Size(50, 22)
        Me.Txta4.TabIndex = 22
        Me.Txta4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta3
        '
        Me.Txta3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta3.Location = New System.Drawing.Point(118, 139)
        Me.Txta3.Name = "Txta3"
        Me.Txta3.ReadOnly = True
        Me.Txta3.Size = New System.Drawing.Size(50, 22)
        Me.Txta3.TabIndex = 21
        Me.Txta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta2
        '
        Me.Txta2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta2.Location = New System.Drawing.Point(118, 114)
        Me.Txta2.Name = "Txta2"
        Me.Txta2.ReadOnly = True
        Me.Txta2.Size = New System.Drawing.Size(50, 22)
        Me.Txta2.TabIndex = 20
        Me.Txta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta1
        '
        Me.Txta1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta1.Location = New System.Drawing.Point(118, 89)
        Me.Txta1.Name = "Txta1"
        Me.Txta1.ReadOnly = True
        Me.Txta1.Size = New System.Drawing.Size(50, 22)
        Me.Txta1.TabIndex = 19
        Me.Txta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta0
        '
        Me.Txta0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta0.Location = New System.Drawing.Point(118, 63)
        Me.Txta0.Name = "Txta0"
        Me.Txta0.ReadOnly = True
        Me.Txta0.Size = New System.Drawing.Size(50, 22)
        Me.Txta0.TabIndex = 18
        Me.Txta0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta15
        '
        Me.Txta15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta15.Location = New System.Drawing.Point(118, 447)
        Me.Txta15.Name = "Txta15"
        Me.Txta15.ReadOnly = True
        Me.Txta15.Size = New System.Drawing.Size(50, 22)
        Me.Txta15.TabIndex = 33
        Me.Txta15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta14
        '
        Me.Txta14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta14.Location = New System.Drawing.Point(118, 422)
        Me.Txta14.Name = "Txta14"
        Me.Txta14.ReadOnly = True
        Me.Txta14.Size = New System.Drawing.Size(50, 22)
        Me.Txta14.TabIndex = 32
        Me.Txta14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta13
        '
        Me.Txta13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta13.Location = New System.Drawing.Point(118, 397)
        Me.Txta13.Name = "Txta13"
        Me.Txta13.ReadOnly = True
        Me.Txta13.Size = New System.Drawing.Size(50, 22)
        Me.Txta13.TabIndex = 31
        Me.Txta13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta12
        '
        Me.Txta12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta12.Location = New System.Drawing.Point(118, 371)
        Me.Txta12.Name = "Txta12"
        Me.Txta12.ReadOnly = True
        Me.Txta12.Size = New System.Drawing.Size(50, 22)
        Me.Txta12.TabIndex = 30
        Me.Txta12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta11
        '
        Me.Txta11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta11.Location = New System.Drawing.Point(118, 345)
        Me.Txta11.Name = "Txta11"
        Me.Txta11.ReadOnly = True
        Me.Txta11.Size = New System.Drawing.Size(50, 22)
        Me.Txta11.TabIndex = 29
        Me.Txta11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta10
        '
        Me.Txta10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta10.Location = New System.Drawing.Point(118, 320)
        Me.Txta10.Name = "Txta10"
        Me.Txta10.ReadOnly = True
        Me.Txta10.Size = New System.Drawing.Size(50, 22)
        Me.Txta10.TabIndex = 28
        Me.Txta10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta9
        '
        Me.Txta9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta9.Location = New System.Drawing.Point(118, 295)
        Me.Txta9.Name = "Txta9"
        Me.Txta9.ReadOnly = True
        Me.Txta9.Size = New System.Drawing.Size(50, 22)
        Me.Txta9.TabIndex = 27
        Me.Txta9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta8
        '
        Me.Txta8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta8.Location = New System.Drawing.Point(118, 269)
        Me.Txta8.Name = "Txta8"
        Me.Txta8.ReadOnly = True
        Me.Txta8.Size = New System.Drawing.Size(50, 22)
        Me.Txta8.TabIndex = 26
        Me.Txta8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO2
        '
        Me.TxtO2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO2.Location = New System.Drawing.Point(118, 474)
        Me.TxtO2.Name = "TxtO2"
        Me.TxtO2.ReadOnly = True
        Me.TxtO2.Size = New System.Drawing.Size(50, 22)
        Me.TxtO2.TabIndex = 81
        Me.TxtO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk7
        '
        Me.Txtk7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk7.Location = New System.Drawing.Point(174, 241)
        Me.Txtk7.Name = "Txtk7"
        Me.Txtk7.ReadOnly = True
        Me.Txtk7.Size = New System.Drawing.Size(65, 22)
        Me.Txtk7.TabIndex = 41
        Me.Txtk7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk6
        '
        Me.Txtk6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk6.Location = New System.Drawing.Point(174, 216)
        Me.Txtk6.Name = "Txtk6"
        Me.Txtk6.ReadOnly = True
        Me.Txtk6.Size = New System.Drawing.Size(65, 22)
        Me.Txtk6.TabIndex = 40
        Me.Txtk6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk5
        '
        Me.Txtk5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk5.Location = New System.Drawing.Point(174, 191)
        Me.Txtk5.Name = "Txtk5"
        Me.Txtk5.ReadOnly = True
        Me.Txtk5.Size = New System.Drawing.Size(65, 22)
        Me.Txtk5.TabIndex = 39
        Me.Txtk5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk4
        '
        Me.Txtk4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk4.Location = New System.Drawing.Point(174, 165)
        Me.Txtk4.Name = "Txtk4"
        Me.Txtk4.ReadOnly = True
        Me.Txtk4.Size = New System.Drawing.Size(65, 22)
        Me.Txtk4.TabIndex = 38
        Me.Txtk4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk3
        '
        Me.Txtk3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk3.Location = New System.Drawing.Point(174, 139)
        Me.Txtk3.Name = "Txtk3"
        Me.Txtk3.ReadOnly = True
        Me.Txtk3.Size = New System.Drawing.Size(65, 22)
        Me.Txtk3.TabIndex = 37
        Me.Txtk3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk2
        '
        Me.Txtk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk2.Location = New System.Drawing.Point(174, 114)
        Me.Txtk2.Name = "Txtk2"
        Me.Txtk2.ReadOnly = True
        Me.Txtk2.Size = New System.Drawing.Size(65, 22)
        Me.Txtk2.TabIndex = 36
        Me.Txtk2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk1
        '
        Me.Txtk1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk1.Location = New System.Drawing.Point(174, 89)
        Me.Txtk1.Name = "Txtk1"
        Me.Txtk1.ReadOnly = True
        Me.Txtk1.Size = New System.Drawing.Size(65, 22)
        Me.Txtk1.TabIndex = 35
        Me.Txtk1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk0
        '
        Me.Txtk0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk0.Location = New System.Drawing.Point(174, 63)
        Me.Txtk0.Name = "Txtk0"
        Me.Txtk0.ReadOnly = True
        Me.Txtk0.Size = New System.Drawing.Size(65, 22)
        Me.Txtk0.TabIndex = 34
        Me.Txtk0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk15
        '
        Me.Txtk15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk15.Location = New System.Drawing.Point(174, 446)
        Me.Txtk15.Name = "Txtk15"
        Me.Txtk15.ReadOnly = True
        Me.Txtk15.Size = New System.Drawing.Size(65, 22)
        Me.Txtk15.TabIndex = 49
        Me.Txtk15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk14
        '
        Me.Txtk14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk14.Location = New System.Drawing.Point(174, 421)
        Me.Txtk14.Name = "Txtk14"
        Me.Txtk14.ReadOnly = True
        Me.Txtk14.Size = New System.Drawing.Size(65, 22)
        Me.Txtk14.TabIndex = 48
        Me.Txtk14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk13
        '
        Me.Txtk13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk13.Location = New System.Drawing.Point(174, 396)
        Me.Txtk13.Name = "Txtk13"
        Me.Txtk13.ReadOnly = True
        Me.Txtk13.Size = New System.Drawing.Size(65, 22)
        Me.Txtk13.TabIndex = 47
        Me.Txtk13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk12
        '
        Me.Txtk12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk12.Location = New System.Drawing.Point(174, 370)
        Me.Txtk12.Name = "Txtk12"
        Me.Txtk12.ReadOnly = True
        Me.Txtk12.Size = New System.Drawing.Size(65, 22)
        Me.Txtk12.TabIndex = 46
        Me.Txtk12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk11
        '
        Me.Txtk11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk11.Location = New System.Drawing.Point(174, 344)
        Me.Txtk11.Name = "Txtk11"
        Me.Txtk11.ReadOnly = True
        Me.Txtk11.Size = New System.Drawing.Size(65, 22)
        Me.Txtk11.TabIndex = 45
        Me.Txtk11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk10
        '
        Me.Txtk10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk10.Location = New System.Drawing.Point(174, 319)
        Me.Txtk10.Name = "Txtk10"
        Me.Txtk10.ReadOnly = True
        Me.Txtk10.Size = New System.Drawing.Size(65, 22)
        Me.Txtk10.TabIndex = 44
        Me.Txtk10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk9
        '
        Me.Txtk9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk9.Location = New System.Drawing.Point(174, 294)
        Me.Txtk9.Name = "Txtk9"
        Me.Txtk9.ReadOnly = True
        Me.Txtk9.Size = New System.Drawing.Size(65, 22)
        Me.Txtk9.TabIndex = 43
        Me.Txtk9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk8
        '
        Me.Txtk8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk8.Location = New System.Drawing.Point(174, 268)
        Me.Txtk8.Name = "Txtk8"
        Me.Txtk8.ReadOnly = True
        Me.Txtk8.Size = New System.Drawing.Size(65, 22)
        Me.Txtk8.TabIndex = 42
        Me.Txtk8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO3
        '
        Me.TxtO3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO3.Location = New System.Drawing.Point(174, 473)
        Me.TxtO3.Name = "TxtO3"
        Me.TxtO3.ReadOnly = True
        Me.TxtO3.Size = New System.Drawing.Size(65, 22)
        Me.TxtO3.TabIndex = 98
        Me.TxtO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM15
        '
        Me.TxtM15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM15.Location = New System.Drawing.Point(245, 446)
        Me.TxtM15.Name = "TxtM15"
        Me.TxtM15.ReadOnly = True
        Me.TxtM15.Size = New System.Drawing.Size(65, 22)
        Me.TxtM15.TabIndex = 65
        Me.TxtM15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM14
        '
        Me.TxtM14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM14.Location = New System.Drawing.Point(245, 421)
        Me.TxtM14.Name = "TxtM14"
        Me.TxtM14.ReadOnly = True
        Me.TxtM14.Size = New System.Drawing.Size(65, 22)
        Me.TxtM14.TabIndex = 64
        Me.TxtM14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM13
        '
        Me.TxtM13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM13.Location = New System.Drawing.Point(245, 396)
        Me.TxtM13.Name = "TxtM13"
        Me.TxtM13.ReadOnly = True
        Me.TxtM13.Size = New System.Drawing.Size(65, 22)
        Me.TxtM13.TabIndex = 63
        Me.TxtM13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM12
        '
        Me.TxtM12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM12.Location = New System.Drawing.Point(245, 370)
        Me.TxtM12.Name = "TxtM12"
        Me.TxtM12.ReadOnly = True
        Me.TxtM12.Size = New System.Drawing.Size(65, 22)
        Me.TxtM12.TabIndex = 62
        Me.TxtM12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM11
        '
        Me.TxtM11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM11.Location = New System.Drawing.Point(245, 344)
        Me.TxtM11.Name = "TxtM11"
        Me.TxtM11.ReadOnly = True
        Me.TxtM11.Size = New System.Drawing.Size(65, 22)
        Me.TxtM11.TabIndex = 61
        Me.TxtM11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM10
        '
        Me.TxtM10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM10.Location = New System.Drawing.Point(245, 319)
        Me.TxtM10.Name = "TxtM10"
        Me.TxtM10.ReadOnly = True
        Me.TxtM10.Size = New System.Drawing.Size(65, 22)
        Me.TxtM10.TabIndex = 60
        Me.TxtM10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM9
        '
        Me.TxtM9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM9.Location = New System.Drawing.Point(245, 294)
        Me.TxtM9.Name = "TxtM9"
        Me.TxtM9.ReadOnly = True
        Me.TxtM9.Size = New System.Drawing.Size(65, 22)
        Me.TxtM9.TabIndex = 59
        Me.TxtM9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM8
        '
        Me.TxtM8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM8.Location = New System.Drawing.Point(245, 268)
        Me.TxtM8.Name = "TxtM8"
        Me.TxtM8.ReadOnly = True
        Me.TxtM8.Size = New System.Drawing.Size(65, 22)
        Me.TxtM8.TabIndex = 58
        Me.TxtM8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO4
        '
        Me.TxtO4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtO4.Location = New System.Drawing.Point(245, 473)
        Me.TxtO4.Name = "TxtO4"
        Me.TxtO4.ReadOnly = True
        Me.TxtO4.Size = New System.Drawing.Size(65, 22)
        Me.TxtO4.TabIndex = 115
        Me.TxtO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM7
        '
        Me.TxtM7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM7.Location = New System.Drawing.Point(245, 241)
        Me.TxtM7.Name = "TxtM7"
        Me.TxtM7.ReadOnly = True
        Me.TxtM7.Size = New System.Drawing.Size(65, 22)
        Me.TxtM7.TabIndex = 57
        Me.TxtM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM6
        '
        Me.TxtM6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM6.Location = New System.Drawing.Point(245, 216)
        Me.TxtM6.Name = "TxtM6"
        Me.TxtM6.ReadOnly = True
        Me.TxtM6.Size = New System.Drawing.Size(65, 22)
        Me.TxtM6.TabIndex = 56
        Me.TxtM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM5
        '
        Me.TxtM5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM5.Location = New System.Drawing.Point(245, 191)
        Me.TxtM5.Name = "TxtM5"
        Me.TxtM5.ReadOnly = True
        Me.TxtM5.Size = New System.Drawing.Size(65, 22)
        Me.TxtM5.TabIndex = 55
        Me.TxtM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM4
        '
        Me.TxtM4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM4.Location = New System.Drawing.Point(245, 165)
        Me.TxtM4.Name = "TxtM4"
        Me.TxtM4.ReadOnly = True
        Me.TxtM4.Size = New System.Drawing.Size(65, 22)
        Me.TxtM4.TabIndex = 54
        Me.TxtM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM3
        '
        Me.TxtM3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM3.Location = New System.Drawing.Point(245, 139)
        Me.TxtM3.Name = "TxtM3"
        Me.TxtM3.ReadOnly = True
        Me.TxtM3.Size = New System.Drawing.Size(65, 22)
        Me.TxtM3.TabIndex = 53
        Me.TxtM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM2
        '
        Me.TxtM2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM2.Location = New System.Drawing.Point(245, 114)
        Me.TxtM2.Name = "TxtM2"
        Me.TxtM2.ReadOnly = True
        Me.TxtM2.Size = New System.Drawing.Size(65, 22)
        Me.TxtM2.TabIndex = 52
        Me.TxtM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM1
        '
        Me.TxtM1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM1.Location = New System.Drawing.Point(245, 89)
        Me.TxtM1.Name = "TxtM1"
        Me.TxtM1.ReadOnly = True
        Me.TxtM1.Size = New System.Drawing.Size(65, 22)
        Me.TxtM1.TabIndex = 51
        Me.TxtM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM0
        '
        Me.TxtM0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM0.Location = New System.Drawing.Point(245, 63)
        Me.TxtM0.Name = "TxtM0"
        Me.TxtM0.ReadOnly = True
        Me.TxtM0.Size = New System.Drawing.Size(65, 22)
        Me.TxtM0.TabIndex = 50
        Me.TxtM0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 244)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 15)
        Me.Label13.TabIndex = 131
        Me.Label13.Text = "№8"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 221)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 15)
        Me.Label14.TabIndex = 130
        Me.Label14.Text = "№7"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 196)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 15)
        Me.Label15.TabIndex = 129
        Me.Label15.Text = "№6"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 171)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 15)
        Me.Label16.TabIndex = 128
        Me.Label16.Text = "№5"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 15)
        Me.Label11.TabIndex = 127
        Me.Label11.Text = "№4"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 15)
        Me.Label12.TabIndex = 126
        Me.Label12.Text = "№3"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 125
        Me.Label10.Text = "№2"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 15)
        Me.Label9.TabIndex = 124
        Me.Label9.Text = "№1"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(11, 481)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(43, 15)
        Me.Label25.TabIndex = 140
        Me.Label25.Text = "ハズレ"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 454)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 15)
        Me.Label17.TabIndex = 139
        Me.Label17.Text = "№16"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(11, 429)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 15)
        Me.Label18.TabIndex = 138
        Me.Label18.Text = "№15"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(11, 404)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 15)
        Me.Label19.TabIndex = 137
        Me.Label19.Text = "№14"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(11, 378)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 15)
        Me.Label20.TabIndex = 136
        Me.Label20.Text = "№13"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(11, 352)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 15)
        Me.Label21.TabIndex = 135
        Me.Label21.Text = "№12"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(11, 327)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 15)
        Me.Label22.TabIndex = 134
        Me.Label22.Text = "№11"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(11, 299)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 15)
        Me.Label23.TabIndex = 133
        Me.Label23.Text = "№10"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(12, 271)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 15)
        Me.Label24.TabIndex = 132
        Me.Label24.Text = "№9"
        '
        'ZANZAN
        '
        Me.ZANZAN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ZANZAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZANZAN.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ZANZAN.Location = New System.Drawing.Point(222, 6)
        Me.ZANZAN.Name = "ZANZAN"
        Me.ZANZAN.ReadOnly = True
        Me.ZANZAN.Size = New System.Drawing.Size(50, 22)
        Me.ZANZAN.TabIndex = 1
        Me.ZANZAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TOTAL
        '
        Me.TOTAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TOTAL.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TOTAL.Location = New System.Drawing.Point(85, 6)
        Me.TOTAL.Name = "TOTAL"
        Me.TOTAL.ReadOnly = True
        Me.TOTAL.Size = New System.Drawing.Size(50, 22)
        Me.TOTAL.TabIndex = 0
        Me.TOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(146, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 15)
        Me.Label2.TabIndex = 143
        Me.Label2.Text = "残り本数"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 141
        Me.Label1.Text = "合計本数"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(70, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 15)
        Me.Label3.TabIndex = 145
        Me.Label3.Text = "本数"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(125, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 15)
        Me.Label4.TabIndex = 146
        Me.Label4.Text = "残り"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(187, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 15)
        Me.Label5.TabIndex = 147
        Me.Label5.Text = "確率"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(257, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 15)
        Me.Label6.TabIndex = 148
        Me.Label6.Text = "任意"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OP3)
        Me.GroupBox1.Controls.Add(Me.OP2)
        Me.GroupBox1.Controls.Add(Me.OP1)
        Me.GroupBox1.Location = New System.Drawing.Point(336, 34)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(111, 127)
        Me.GroupBox1.TabIndex = 149
        Me.GroupBox1.TabStop = False
        '
        'OP3
        '
        Me.OP3.AutoSize = True
        Me.OP3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP3.Location = New System.Drawing.Point(22, 86)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(70, 19)
        Me.OP3.TabIndex = 2
        Me.OP3.TabStop = True
        Me.OP3.Text = "本数帯"
        Me.ToolTip1.SetToolTip(Me.OP3, "本数帯確率を使用します。")
        Me.OP3.UseVisualStyleBackColor = True
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(22, 54)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(70, 19)
        Me.OP2.TabIndex = 1
        Me.OP2.TabStop = True
        Me.OP2.Text = "時間帯"
        Me.ToolTip1.SetToolTip(Me.OP2, "時間帯確率を使用します。")
        Me.OP2.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP1.Location = New System.Drawing.Point(22, 21)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(61, 19)
        Me.OP1.TabIndex = 0
        Me.OP1.TabStop = True
        Me.OP1.Text = "しない"
        Me.OP1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(355, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 15)
        Me.Label7.TabIndex = 150
        Me.Label7.Text = "特殊設定"
        '
        'CmdS
        '
        Me.CmdS.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS.Location = New System.Drawing.Point(358, 171)
        Me.CmdS.Name = "CmdS"
        Me.CmdS.Size = New System.Drawing.Size(88, 25)
        Me.CmdS.TabIndex = 151
        Me.CmdS.Text = "特殊(&S)"
        Me.ToolTip1.SetToolTip(Me.CmdS, "時間帯・本数帯の設定をします。")
        Me.CmdS.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(358, 512)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 152
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'CK1
        '
        Me.CK1.AutoSize = True
        Me.CK1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK1.Location = New System.Drawing.Point(21, 516)
        Me.CK1.Name = "CK1"
        Me.CK1.Size = New System.Drawing.Size(128, 19)
        Me.CK1.TabIndex = 153
        Me.CK1.Text = "任意確率の使用"
        Me.ToolTip1.SetToolTip(Me.CK1, "任意確率の入力ロックを解除します。")
        Me.CK1.UseVisualStyleBackColor = True
        '
        'LBX1
        '
        Me.LBX1.AutoSize = True
        Me.LBX1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX1.Location = New System.Drawing.Point(171, 517)
        Me.LBX1.Name = "LBX1"
        Me.LBX1.Size = New System.Drawing.Size(53, 15)
        Me.LBX1.TabIndex = 154
        Me.LBX1.Text = "(しない)"
        '
        'S_rnd2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 547)
        Me.Controls.Add(Me.TxtM0)
        Me.Controls.Add(Me.Txtk0)
        Me.Controls.Add(Me.Txta0)
        Me.Controls.Add(Me.TxtS0)
        Me.Controls.Add(Me.LBX1)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdS)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ZANZAN)
        Me.Controls.Add(Me.TOTAL)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtM15)
        Me.Controls.Add(Me.TxtM14)
        Me.Controls.Add(Me.TxtM13)
        Me.Controls.Add(Me.TxtM12)
        Me.Controls.Add(Me.TxtM11)
        Me.Controls.Add(Me.TxtM10)
        Me.Controls.Add(Me.TxtM9)
        Me.Controls.Add(Me.TxtM8)
        Me.Controls.Add(Me.TxtO4)
        Me.Controls.Add(Me.TxtM7)
        Me.Controls.Add(Me.TxtM6)
        Me.Controls.Add(Me.TxtM5)
        Me.Controls.Add(Me.TxtM4)
        Me.Controls.Add(Me.TxtM3)
        Me.Controls.Add(Me.TxtM2)
        Me.Controls.Add(Me.TxtM1)
        Me.Controls.Add(Me.Txtk15)
        Me.Controls.Add(Me.Txtk14)
        Me.Controls.Add(Me.Txtk13)
        Me.Controls.Add(Me.Txtk12)
        Me.Controls.Add(Me.Txtk11)
        Me.Controls.Add(Me.Txtk10)
        Me.Controls.Add(Me.Txtk9)
        Me.Controls.Add(Me.Txtk8)
        Me.Controls.Add(Me.TxtO3)
        Me.Controls.Add(Me.Txtk7)
        Me.Controls.Add(Me.Txtk6)
        Me.Controls.Add(Me.Txtk5)
        Me.Controls.Add(Me.Txtk4)
        Me.Controls.Add(Me.Txtk3)
        Me.Controls.Add(Me.Txtk2)
        Me.Controls.Add(Me.Txtk1)
        Me.Controls.Add(Me.Txta15)
        Me.Controls.Add(Me.Txta14)
        Me.Controls.Add(Me.Txta13)
        Me.Controls.Add(Me.Txta12)
        Me.Controls.Add(Me.Txta11)
        Me.Controls.Add(Me.Txta10)
        Me.Controls.Add(Me.Txta9)
        Me.Controls.Add(Me.Txta8)
        Me.Controls.Add(Me.TxtO2)
        Me.Controls.Add(Me.Txta7)
        Me.Controls.Add(Me.Txta6)
        Me.Controls.Add(Me.Txta5)
        Me.Controls.Add(Me.Txta4)
        Me.Controls.Add(Me.Txta3)
        Me.Controls.Add(Me.Txta2)
        Me.Controls.Add(Me.Txta1)
        Me.Controls.Add(Me.TxtO1)
        Me.Controls.Add(Me.TxtS15)
        Me.Controls.Add(Me.TxtS14)
        Me.Controls.Add(Me.TxtS13)
        Me.Controls.Add(Me.TxtS12)
        Me.Controls.Add(Me.TxtS11)
        Me.Controls.Add(Me.TxtS10)
        Me.Controls.Add(Me.TxtS9)
        Me.Controls.Add(Me.TxtS8)
        Me.Controls.Add(Me.TxtS7)
        Me.Controls.Add(Me.TxtS6)
        Me.Controls.Add(Me.TxtS5)
        Me.Controls.Add(Me.TxtS4)
        Me.Controls.Add(Me.TxtS3)
        Me.Controls.Add(Me.TxtS2)
        Me.Controls.Add(Me.TxtS1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定1－確率調整"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtS7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS8 As System.Windows.Forms.TextBox
    Friend WithEvents Txta7 As System.Windows.Forms.TextBox
    Friend WithEvents Txta6 As System.Windows.Forms.TextBox
    Friend WithEvents Txta5 As System.Windows.Forms.TextBox
    Friend WithEvents Txta4 As System.Windows.Forms.TextBox
    Friend WithEvents Txta3 As System.Windows.Forms.TextBox
    Friend WithEvents Txta2 As System.Windows.Forms.TextBox
    Friend WithEvents Txta1 As System.Windows.Forms.TextBox
    Friend WithEvents Txta0 As System.Windows.Forms.TextBox
    Friend WithEvents Txta15 As System.Windows.Forms.TextBox
    Friend WithEvents Txta14 As System.Windows.Forms.TextBox
    Friend WithEvents Txta13 As System.Windows.Forms.TextBox
    Friend WithEvents Txta12 As System.Windows.Forms.TextBox
    Friend WithEvents Txta11 As System.Windows.Forms.TextBox
    Friend WithEvents Txta10 As System.Windows.Forms.TextBox
    Friend WithEvents Txta9 As System.Windows.Forms.TextBox
    Friend WithEvents Txta8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk7 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk6 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk5 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk4 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk3 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk1 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk0 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk15 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk14 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk13 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk12 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk11 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk10 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk9 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM0 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ZANZAN As System.Windows.Forms.TextBox
    Friend WithEvents TOTAL As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmdS As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents LBX1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
