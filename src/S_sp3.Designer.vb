<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp3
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LB8 = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB0 = New System.Windows.Forms.Label()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.LB10 = New System.Windows.Forms.Label()
        Me.LB9 = New System.Windows.Forms.Label()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.TXT4 = New System.Windows.Forms.TextBox()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.TXT0 = New System.Windows.Forms.TextBox()
        Me.TXT11 = New System.Windows.Forms.TextBox()
        Me.TXT10 = New System.Windows.Forms.TextBox()
        Me.TXT9 = New System.Windows.Forms.TextBox()
        Me.TXT8 = New System.Windows.Forms.TextBox()
        Me.TXT7 = New System.Windows.Forms.TextBox()
        Me.TXT6 = New System.Windows.Forms.TextBox()
        Me.TXT15 = New System.Windows.Forms.TextBox()
        Me.TXT14 = New System.Windows.Forms.TextBox()
        Me.TXT13 = New System.Windows.Forms.TextBox()
        Me.TXT12 = New System.Windows.Forms.TextBox()
        Me.CB8 = New System.Windows.Forms.CheckBox()
        Me.CB7 = New System.Windows.Forms.CheckBox()
        Me.CB6 = New System.Windows.Forms.CheckBox()
        Me.CB5 = New System.Windows.Forms.CheckBox()
        Me.CB4 = New System.Windows.Forms.CheckBox()
        Me.CB3 = New System.Windows.Forms.CheckBox()
        Me.CB2 = New System.Windows.Forms.CheckBox()
        Me.CB1 = New System.Windows.Forms.CheckBox()
        Me.CB0 = New System.Windows.Forms.CheckBox()
        Me.CB15 = New System.Windows.Forms.CheckBox()
        Me.CB14 = New System.Windows.Forms.CheckBox()
        Me.CB13 = New System.Windows.Forms.CheckBox()
        Me.CB12 = New System.Windows.Forms.CheckBox()
        Me.CB11 = New System.Windows.Forms.CheckBox()
        Me.CB10 = New System.Windows.Forms.CheckBox()
        Me.CB9 = New System.Windows.Forms.CheckBox()
        Me.CmdS5 = New System.Windows.Forms.Button()
        Me.CmdS4 = New System.Windows.Forms.Button()
        Me.CmdS3 = New System.Windows.Forms.Button()
        Me.CmdS2 = New System.Windows.Forms.Button()
        Me.CmdS1 = New System.Windows.Forms.Button()
        Me.CmdS0 = New System.Windows.Forms.Button()
        Me.CmdS11 = New System.Windows.Forms.Button()
        Me.CmdS10 = New System.Windows.Forms.Button()
        Me.CmdS9 = New System.Windows.Forms.Button()
        Me.CmdS8 = New System.Windows.Forms.Button()
        Me.CmdS7 = New System.Windows.Forms.Button()
        Me.CmdS6 = New System.Windows.Forms.Button()
        Me.CmdS15 = New System.Windows.Forms.Button()
        Me.CmdS14 = New System.Windows.Forms.Button()
        Me.CmdS13 = New System.Windows.Forms.Button()
        Me.CmdS12 = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.CmdTst = New System.Windows.Forms.Button()
        Me.LBX1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cmdvol = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TM1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'LB8
        '
        Me.LB8.AutoSize = True
        Me.LB8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB8.Location = New System.Drawing.Point(12, 293)
        Me.LB8.Name = "LB8"
        Me.LB8.Size = New System.Drawing.Size(30, 15)
        Me.LB8.TabIndex = 44
        Me.LB8.Text = "№9"
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Location = New System.Drawing.Point(12, 260)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(30, 15)
        Me.LB7.TabIndex = 43
        Me.LB7.Text = "№8"
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(12, 224)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(30, 15)
        Me.LB6.TabIndex = 42
        Me.LB6.Text = "№7"
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(12, 194)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(30, 15)
        Me.LB5.TabIndex = 41
        Me.LB5.Text = "№6"
        '
        'LB4
        '
        Me.LB4.AutoSize = True
        Me.LB4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB4.Location = New System.Drawing.Point(12, 161)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(30, 15)
        Me.LB4.TabIndex = 40
        Me.LB4.Text = "№5"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(12, 128)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(30, 15)
        Me.LB3.TabIndex = 39
        Me.LB3.Text = "№4"
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(12, 95)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(30, 15)
        Me.LB2.TabIndex = 38
        Me.LB2.Text = "№3"
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(12, 62)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(30, 15)
        Me.LB1.TabIndex = 37
        Me.LB1.Text = "№2"
        '
        'LB0
        '
        Me.LB0.AutoSize = True
        Me.LB0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB0.Location = New System.Drawing.Point(12, 29)
        Me.LB0.Name = "LB0"
        Me.LB0.Size = New System.Drawing.Size(30, 15)
        Me.LB0.TabIndex = 36
        Me.LB0.Text = "№1"
        '
        'LB15
        '
        Me.LB15.AutoSize = True
        Me.LB15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB15.Location = New System.Drawing.Point(12, 525)
        Me.LB15.Name = "LB15"
        Me.LB15.Size = New System.Drawing.Size(38, 15)
        Me.LB15.TabIndex = 71
        Me.LB15.Text = "№16"
        '
        'LB14
        '
        Me.LB14.AutoSize = True
        Me.LB14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB14.Location = New System.Drawing.Point(12, 492)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(38, 15)
        Me.LB14.TabIndex = 70
        Me.LB14.Text = "№15"
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB13.Location = New System.Drawing.Point(12, 459)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(38, 15)
        Me.LB13.TabIndex = 69
        Me.LB13.Text = "№14"
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB12.Location = New System.Drawing.Point(12, 426)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(38, 15)
        Me.LB12.TabIndex = 68
        Me.LB12.Text = "№13"
        '
        'LB11
        '
        Me.LB11.AutoSize = True
        Me.LB11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB11.Location = New System.Drawing.Point(12, 393)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(38, 15)
        Me.LB11.TabIndex = 67
        Me.LB11.Text = "№12"
        '
        'LB10
        '
        Me.LB10.AutoSize = True
        Me.LB10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB10.Location = New System.Drawing.Point(12, 360)
        Me.LB10.Name = "LB10"
        Me.LB10.Size = New System.Drawing.Size(38, 15)
        Me.LB10.TabIndex = 66
        Me.LB10.Text = "№11"
        '
        'LB9
        '
        Me.LB9.AutoSize = True
        Me.LB9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB9.Location = New System.Drawing.Point(12, 327)
        Me.LB9.Name = "LB9"
        Me.LB9.Size = New System.Drawing.Size(38, 15)
        Me.LB9.TabIndex = 65
        Me.LB9.Text = "№10"
        '
        'TXT5
        '
        Me.TXT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT5.Location = New System.Drawing.Point(61, 191)
        Me.TXT5.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT5.Name = "TXT5"
        Me.TXT5.Size = New System.Drawing.Size(670, 22)
        Me.TXT5.TabIndex = 77
        Me.ToolTip1.SetToolTip(Me.TXT5, "サウンドファイルを指定します。")
        '
        'TXT4
        '
        Me.TXT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT4.Location = New System.Drawing.Point(61, 158)
        Me.TXT4.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT4.Name = "TXT4"
        Me.TXT4.Size = New System.Drawing.Size(670, 22)
        Me.TXT4.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.TXT4, "サウンドファイルを指定します。")
        '
        'TXT3
        '
        Me.TXT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT3.Location = New System.Drawing.Point(61, 125)
        Me.TXT3.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(670, 22)
        Me.TXT3.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.TXT3, "サウンドファイルを指定します。")
        '
        'TXT2
        '
        Me.TXT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT2.Location = New System.Drawing.Point(61, 92)
        Me.TXT2.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(670, 22)
        Me.TXT2.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.TXT2, "サウンドファイルを指定します。")
        '
        'TXT1
        '
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(61, 59)
        Me.TXT1.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(670, 22)
        Me.TXT1.TabIndex = 73
        Me.ToolTip1.SetToolTip(Me.TXT1, "サウンドファイルを指定します。")
        '
        'TXT0
        '
        Me.TXT0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT0.Location = New System.Drawing.Point(61, 26)
        Me.TXT0.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT0.Name = "TXT0"
        Me.TXT0.Size = New System.Drawing.Size(670, 22)
        Me.TXT0.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.TXT0, "サウンドファイルを指定します。")
        '
        'TXT11
        '
        Me.TXT11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT11.Location = New System.Drawing.Point(61, 389)
        Me.TXT11.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT11.Name = "TXT11"
        Me.TXT11.Size = New System.Drawing.Size(670, 22)
        Me.TXT11.TabIndex = 83
        Me.ToolTip1.SetToolTip(Me.TXT11, "サウンドファイルを指定します。")
        '
        'TXT10
        '
        Me.TXT10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT10.Location = New System.Drawing.Point(61, 356)
        Me.TXT10.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT10.Name = "TXT10"
        Me.TXT10.Size = New System.Drawing.Size(670, 22)
        Me.TXT10.TabIndex = 82
        Me.ToolTip1.SetToolTip(Me.TXT10, "サウンドファイルを指定します。")
        '
        'TXT9
        '
        Me.TXT9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT9.Location = New System.Drawing.Point(61, 323)
        Me.TXT9.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT9.Name = "TXT9"
        Me.TXT9.Size = New System.Drawing.Size(670, 22)
        Me.TXT9.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.TXT9, "サウンドファイルを指定します。")
        '
        'TXT8
        '
        Me.TXT8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT8.Location = New System.Drawing.Point(61, 290)
        Me.TXT8.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT8.Name = "TXT8"
        Me.TXT8.Size = New System.Drawing.Size(670, 22)
        Me.TXT8.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.TXT8, "サウンドファイルを指定します。")
        '
        'TXT7
        '
        Me.TXT7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT7.Location = New System.Drawing.Point(61, 257)
        Me.TXT7.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT7.Name = "TXT7"
        Me.TXT7.Size = New System.Drawing.Size(670, 22)
        Me.TXT7.TabIndex = 79
        Me.ToolTip1.SetToolTip(Me.TXT7, "サウンドファイルを指定します。")
        '
        'TXT6
        '
        Me.TXT6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT6.Location = New System.Drawing.Point(61, 224)
        Me.TXT6.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT6.Name = "TXT6"
        Me.TXT6.Size = New System.Drawing.Size(670, 22)
        Me.TXT6.TabIndex = 78
        Me.ToolTip1.SetToolTip(Me.TXT6, "サウンドファイルを指定します。")
        '
        'TXT15
        '
        Me.TXT15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT15.Location = New System.Drawing.Point(61, 521)
        Me.TXT15.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT15.Name = "TXT15"
        Me.TXT15.Size = New System.Drawing.Size(670, 22)
        Me.TXT15.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.TXT15, "サウンドファイルを指定します。")
        '
        'TXT14
        '
        Me.TXT14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT14.Location = New System.Drawing.Point(61, 488)
        Me.TXT14.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT14.Name = "TXT14"
        Me.TXT14.Size = New System.Drawing.Size(670, 22)
        Me.TXT14.TabIndex = 86
        Me.ToolTip1.SetToolTip(Me.TXT14, "サウンドファイルを指定します。")
        '
        'TXT13
        '
        Me.TXT13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT13.Location = New System.Drawing.Point(61, 455)
        Me.TXT13.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT13.Name = "TXT13"
        Me.TXT13.Size = New System.Drawing.Size(670, 22)
        Me.TXT13.TabIndex = 85
        Me.ToolTip1.SetToolTip(Me.TXT13, "サウンドファイルを指定します。")
        '
        'TXT12
        '
        Me.TXT12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT12.Location = New System.Drawing.Point(61, 422)
        Me.TXT12.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT12.Name = "TXT12"
        Me.TXT12.Size = New System.Drawing.Size(670, 22)
        Me.TXT12.TabIndex = 84
        Me.ToolTip1.SetToolTip(Me.TXT12, "サウンドファイルを指定します。")
        '
        'CB8
        '
        Me.CB8.AutoSize = True
        Me.CB8.Location = New System.Drawing.Point(750, 289)
        Me.CB8.Name = "CB8"
        Me.CB8.Size = New System.Drawing.Size(15, 14)
        Me.CB8.TabIndex = 96
        Me.ToolTip1.SetToolTip(Me.CB8, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB8.UseVisualStyleBackColor = True
        '
        'CB7
        '
        Me.CB7.AutoSize = True
        Me.CB7.Location = New System.Drawing.Point(750, 256)
        Me.CB7.Name = "CB7"
        Me.CB7.Size = New System.Drawing.Size(15, 14)
        Me.CB7.TabIndex = 95
        Me.ToolTip1.SetToolTip(Me.CB7, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB7.UseVisualStyleBackColor = True
        '
        'CB6
        '
        Me.CB6.AutoSize = True
        Me.CB6.Location = New System.Drawing.Point(750, 223)
        Me.CB6.Name = "CB6"
        Me.CB6.Size = New System.Drawing.Size(15, 14)
        Me.CB6.TabIndex = 94
        Me.ToolTip1.SetToolTip(Me.CB6, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB6.UseVisualStyleBackColor = True
        '
        'CB5
        '
        Me.CB5.AutoSize = True
        Me.CB5.Location = New System.Drawing.Point(750, 190)
        Me.CB5.Name = "CB5"
        Me.CB5.Size = New System.Drawing.Size(15, 14)
        Me.CB5.TabIndex = 93
        Me.ToolTip1.SetToolTip(Me.CB5, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB5.UseVisualStyleBackColor = True
        '
        'CB4
        '
        Me.CB4.AutoSize = True
        Me.CB4.Location = New System.Drawing.Point(750, 157)
        Me.CB4.Name = "CB4"
        Me.CB4.Size = New System.Drawing.Size(15, 14)
        Me.CB4.TabIndex = 92
        Me.ToolTip1.SetToolTip(Me.CB4, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB4.UseVisualStyleBackColor = True
        '
        'CB3
        '
        Me.CB3.AutoSize = True
        Me.CB3.Location = New System.Drawing.Point(750, 124)
        Me.CB3.Name = "CB3"
        Me.CB3.Size = New System.Drawing.Size(15, 14)
        Me.CB3.TabIndex = 91
        Me.ToolTip1.SetToolTip(Me.CB3, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB3.UseVisualStyleBackColor = True
        '
        'CB2
        '
        Me.CB2.AutoSize = True
        Me.CB2.Location = New System.Drawing.Point(750, 90)
        Me.CB2.Name = "CB2"
        Me.CB2.Size = New System.Drawing.Size(15, 14)
        Me.CB2.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.CB2, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB2.UseVisualStyleBackColor = True
        '
        'CB1
        '
        Me.CB1.AutoSize = True
        Me.CB1.Location = New System.Drawing.Point(750, 58)
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(15, 14)
        Me.CB1.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.CB1, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB1.UseVisualStyleBackColor = True
        '
        'CB0
        '
        Me.CB0.AutoSize = True
        Me.CB0.Location = New System.Drawing.Point(750, 25)
        Me.CB0.Name = "CB0"
        Me.CB0.Size = New System.Drawing.Size(15, 14)
        Me.CB0.TabIndex = 88
        Me.ToolTip1.SetToolTip(Me.CB0, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB0.UseVisualStyleBackColor = True
        '
        'CB15
        '
        Me.CB15.AutoSize = True
        Me.CB15.Location = New System.Drawing.Point(750, 520)
        Me.CB15.Name = "CB15"
        Me.CB15.Size = New System.Drawing.Size(15, 14)
        Me.CB15.TabIndex = 103
        Me.ToolTip1.SetToolTip(Me.CB15, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB15.UseVisualStyleBackColor = True
        '
        'CB14
        '
        Me.CB14.AutoSize = True
        Me.CB14.Location = New System.Drawing.Point(750, 487)
        Me.CB14.Name = "CB14"
        Me.CB14.Size = New System.Drawing.Size(15, 14)
        Me.CB14.TabIndex = 102
        Me.ToolTip1.SetToolTip(Me.CB14, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB14.UseVisualStyleBackColor = True
        '
        'CB13
        '
        Me.CB13.AutoSize = True
        Me.CB13.Location = New System.Drawing.Point(750, 454)
        Me.CB13.Name = "CB13"
        Me.CB13.Size = New System.Drawing.Size(15, 14)
        Me.CB13.TabIndex = 101
        Me.ToolTip1.SetToolTip(Me.CB13, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB13.UseVisualStyleBackColor = True
        '
        'CB12
        '
        Me.CB12.AutoSize = True
        Me.CB12.Location = New System.Drawing.Point(750, 421)
        Me.CB12.Name = "CB12"
        Me.CB12.Size = New System.Drawing.Size(15, 14)
        Me.CB12.TabIndex = 100
        Me.ToolTip1.SetToolTip(Me.CB12, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB12.UseVisualStyleBackColor = True
        '
        'CB11
        '
        Me.CB11.AutoSize = True
        Me.CB11.Location = New System.Drawing.Point(750, 388)
        Me.CB11.Name = "CB11"
        Me.CB11.Size = New System.Drawing.Size(15, 14)
        Me.CB11.TabIndex = 99
        Me.ToolTip1.SetToolTip(Me.CB11, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB11.UseVisualStyleBackColor = True
        '
        'CB10
        '
        Me.CB10.AutoSize = True
        Me.CB10.Location = New System.Drawing.Point(750, 354)
        Me.CB10.Name = "CB10"
        Me.CB10.Size = New System.Drawing.Size(15, 14)
        Me.CB10.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.CB10, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB10.UseVisualStyleBackColor = True
        '
        'CB9
        '
        Me.CB9.AutoSize = True
        Me.CB9.Location = New System.Drawing.Point(750, 322)
        Me.CB9.Name = "CB9"
        Me.CB9.Size = New System.Drawing.Size(15, 14)
        Me.CB9.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.CB9, "個別のサウンド　チェック：使用　/　未チェック:不使用")
        Me.CB9.UseVisualStyleBackColor = True
        '
        'CmdS5
        '
        Me.CmdS5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS5.Location = New System.Drawing.Point(787, 186)
        Me.CmdS5.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS5.Name = "CmdS5"
        Me.CmdS5.Size = New System.Drawing.Size(88, 25)
        Me.CmdS5.TabIndex = 109
        Me.CmdS5.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS5, "サウンドファイルを参照します。")
        Me.CmdS5.UseVisualStyleBackColor = True
        '
        'CmdS4
        '
        Me.CmdS4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS4.Location = New System.Drawing.Point(787, 153)
        Me.CmdS4.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS4.Name = "CmdS4"
        Me.CmdS4.Size = New System.Drawing.Size(88, 25)
        Me.CmdS4.TabIndex = 108
        Me.CmdS4.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS4, "サウンドファイルを参照します。")
        Me.CmdS4.UseVisualStyleBackColor = True
        '
        'CmdS3
        '
        Me.CmdS3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS3.Location = New System.Drawing.Point(787, 120)
        Me.CmdS3.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS3.Name = "CmdS3"
        Me.CmdS3.Size = New System.Drawing.Size(88, 25)
        Me.CmdS3.TabIndex = 107
        Me.CmdS3.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS3, "サウンドファイルを参照します。")
        Me.CmdS3.UseVisualStyleBackColor = True
        '
        'CmdS2
        '
        Me.CmdS2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS2.Location = New System.Drawing.Point(787, 87)
        Me.CmdS2.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS2.Name = "CmdS2"
        Me.CmdS2.Size = New System.Drawing.Size(88, 25)
        Me.CmdS2.TabIndex = 106
        Me.CmdS2.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS2, "サウンドファイルを参照します。")
        Me.CmdS2.UseVisualStyleBackColor = True
        '
        'CmdS1
        '
        Me.CmdS1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS1.Location = New System.Drawing.Point(787, 54)
        Me.CmdS1.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS1.Name = "CmdS1"
        Me.CmdS1.Size = New System.Drawing.Size(88, 25)
        Me.CmdS1.TabIndex = 105
        Me.CmdS1.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS1, "サウンドファイルを参照します。")
        Me.CmdS1.UseVisualStyleBackColor = True
        '
        'CmdS0
        '
        Me.CmdS0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS0.Location = New System.Drawing.Point(787, 21)
        Me.CmdS0.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS0.Name = "CmdS0"
        Me.CmdS0.Size = New System.Drawing.Size(88, 25)
        Me.CmdS0.TabIndex = 104
        Me.CmdS0.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS0, "サウンドファイルを参照します。")
        Me.CmdS0.UseVisualStyleBackColor = True
        '
        'CmdS11
        '
        Me.CmdS11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS11.Location = New System.Drawing.Point(787, 384)
        Me.CmdS11.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS11.Name = "CmdS11"
        Me.CmdS11.Size = New System.Drawing.Size(88, 25)
        Me.CmdS11.TabIndex = 115
        Me.CmdS11.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS11, "サウンドファイルを参照します。")
        Me.CmdS11.UseVisualStyleBackColor = True
        '
        'CmdS10
        '
        Me.CmdS10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS10.Location = New System.Drawing.Point(787, 351)
        Me.CmdS10.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS10.Name = "CmdS10"
        Me.CmdS10.Size = New System.Drawing.Size(88, 25)
        Me.CmdS10.TabIndex = 114
        Me.CmdS10.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS10, "サウンドファイルを参照します。")
        Me.CmdS10.UseVisualStyleBackColor = True
        '
        'CmdS9
        '
        Me.CmdS9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS9.Location = New System.Drawing.Point(787, 318)
        Me.CmdS9.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS9.Name = "CmdS9"
        Me.CmdS9.Size = New System.Drawing.Size(88, 25)
        Me.CmdS9.TabIndex = 113
        Me.CmdS9.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS9, "サウンドファイルを参照します。")
        Me.CmdS9.UseVisualStyleBackColor = True
        '
        'CmdS8
        '
        Me.CmdS8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS8.Location = New System.Drawing.Point(787, 285)
        Me.CmdS8.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS8.Name = "CmdS8"
        Me.CmdS8.Size = New System.Drawing.Size(88, 25)
        Me.CmdS8.TabIndex = 112
        Me.CmdS8.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS8, "サウンドファイルを参照します。")
        Me.CmdS8.UseVisualStyleBackColor = True
        '
        'CmdS7
        '
        Me.CmdS7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS7.Location = New System.Drawing.Point(787, 252)
        Me.CmdS7.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS7.Name = "CmdS7"
        Me.CmdS7.Size = New System.Drawing.Size(88, 25)
        Me.CmdS7.TabIndex = 111
        Me.CmdS7.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS7, "サウンドファイルを参照します。")
        Me.CmdS7.UseVisualStyleBackColor = True
        '
        'CmdS6
        '
        Me.CmdS6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS6.Location = New System.Drawing.Point(787, 219)
        Me.CmdS6.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS6.Name = "CmdS6"
        Me.CmdS6.Size = New System.Drawing.Size(88, 25)
        Me.CmdS6.TabIndex = 110
        Me.CmdS6.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS6, "サウンドファイルを参照します。")
        Me.CmdS6.UseVisualStyleBackColor = True
        '
        'CmdS15
        '
        Me.CmdS15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS15.Location = New System.Drawing.Point(787, 516)
        Me.CmdS15.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS15.Name = "CmdS15"
        Me.CmdS15.Size = New System.Drawing.Size(88, 25)
        Me.CmdS15.TabIndex = 119
        Me.CmdS15.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS15, "サウンドファイルを参照します。")
        Me.CmdS15.UseVisualStyleBackColor = True
        '
        'CmdS14
        '
        Me.CmdS14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS14.Location = New System.Drawing.Point(787, 483)
        Me.CmdS14.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS14.Name = "CmdS14"
        Me.CmdS14.Size = New System.Drawing.Size(88, 25)
        Me.CmdS14.TabIndex = 118
        Me.CmdS14.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS14, "サウンドファイルを参照します。")
        Me.CmdS14.UseVisualStyleBackColor = True
        '
        'CmdS13
        '
        Me.CmdS13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS13.Location = New System.Drawing.Point(787, 450)
        Me.CmdS13.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS13.Name = "CmdS13"
        Me.CmdS13.Size = New System.Drawing.Size(88, 25)
        Me.CmdS13.TabIndex = 117
        Me.CmdS13.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS13, "サウンドファイルを参照します。")
        Me.CmdS13.UseVisualStyleBackColor = True
        '
        'CmdS12
        '
        Me.CmdS12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS12.Location = New System.Drawing.Point(787, 417)
        Me.CmdS12.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS12.Name = "CmdS12"
        Me.CmdS12.Size = New System.Drawing.Size(88, 25)
        Me.CmdS12.TabIndex = 116
        Me.CmdS12.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS12, "サウンドファイルを参照します。")
        Me.CmdS12.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(787, 581)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 123
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'CmdTst
        '
        Me.CmdTst.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst.Location = New System.Drawing.Point(17, 581)
        Me.CmdTst.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdTst.Name = "CmdTst"
        Me.CmdTst.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst.TabIndex = 122
        Me.CmdTst.Text = "テスト"
        Me.ToolTip1.SetToolTip(Me.CmdTst, " 選択されいている音をテストします。(テスト中はストップボタンになります。)")
        Me.CmdTst.UseVisualStyleBackColor = True
        '
        'LBX1
        '
        Me.LBX1.AutoSize = True
        Me.LBX1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX1.Location = New System.Drawing.Point(221, 586)
        Me.LBX1.Name = "LBX1"
        Me.LBX1.Size = New System.Drawing.Size(62, 15)
        Me.LBX1.TabIndex = 121
        Me.LBX1.Text = "(大当音)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 555)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(323, 12)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "サウンドはWAVを指定します。　環境設定の指定より優先されます。"
        '
        'Cmdvol
        '
        Me.Cmdvol.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmdvol.Location = New System.Drawing.Point(113, 581)
        Me.Cmdvol.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmdvol.Name = "Cmdvol"
        Me.Cmdvol.Size = New System.Drawing.Size(88, 25)
        Me.Cmdvol.TabIndex = 124
        Me.Cmdvol.Text = "ボリューム"
        Me.ToolTip1.SetToolTip(Me.Cmdvol, "サウンドのボリュームを設定します。")
        Me.Cmdvol.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(730, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 12)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "使用/不使用"
        '
        'S_sp3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 619)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Cmdvol)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdTst)
        Me.Controls.Add(Me.LBX1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmdS15)
        Me.Controls.Add(Me.CmdS14)
        Me.Controls.Add(Me.CmdS13)
        Me.Controls.Add(Me.CmdS12)
        Me.Controls.Add(Me.CmdS11)
        Me.Controls.Add(Me.CmdS10)
        Me.Controls.Add(Me.CmdS9)
        Me.Controls.Add(Me.CmdS8)
        Me.Controls.Add(Me.CmdS7)
        Me.Controls.Add(Me.CmdS6)
        Me.Controls.Add(Me.CmdS5)
        Me.Controls.Add(Me.CmdS4)
        Me.Controls.Add(Me.CmdS3)
        Me.Controls.Add(Me.CmdS2)
        Me.Controls.Add(Me.CmdS1)
        Me.Controls.Add(Me.CmdS0)
        Me.Controls.Add(Me.CB15)
        Me.Controls.Add(Me.CB14)
        Me.Controls.Add(Me.CB13)
        Me.Controls.Add(Me.CB12)
        Me.Controls.Add(Me.CB11)
        Me.Controls.Add(Me.CB10)
        Me.Controls.Add(Me.CB9)
        Me.Controls.Add(Me.CB8)
        Me.Controls.Add(Me.CB7)
        Me.Controls.Add(Me.CB6)
        Me.Controls.Add(Me.CB5)
        Me.Controls.Add(Me.CB4)
        Me.Controls.Add(Me.CB3)
        Me.Controls.Add(Me.CB2)
        Me.Controls.Add(Me.CB1)
        Me.Controls.Add(Me.CB0)
        Me.Controls.Add(Me.TXT15)
        Me.Controls.Add(Me.TXT14)
        Me.Controls.Add(Me.TXT13)
        Me.Controls.Add(Me.TXT12)
        Me.Controls.Add(Me.TXT11)
        Me.Controls.Add(Me.TXT10)
        Me.Controls.Add(Me.TXT9)
        Me.Controls.Add(Me.TXT8)
        Me.Controls.Add(Me.TXT7)
        Me.Controls.Add(Me.TXT6)
        Me.Controls.Add(Me.TXT5)
        Me.Controls.Add(Me.TXT4)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.TXT0)
        Me.Controls.Add(Me.LB15)
        Me.Controls.Add(Me.LB14)
        Me.Controls.Add(Me.LB13)
        Me.Controls.Add(Me.LB12)
        Me.Controls.Add(Me.LB11)
        Me.Controls.Add(Me.LB10)
        Me.Controls.Add(Me.LB9)
        Me.Controls.Add(Me.LB8)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.LB0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp3"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－当選音"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB8 As System.Windows.Forms.Label
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB0 As System.Windows.Forms.Label
    Friend WithEvents LB15 As System.Windows.Forms.Label
    Friend WithEvents LB14 As System.Windows.Forms.Label
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Friend WithEvents LB11 As System.Windows.Forms.Label
    Friend WithEvents LB10 As System.Windows.Forms.Label
    Friend WithEvents LB9 As System.Windows.Forms.Label
    Friend WithEvents TXT5 As System.Windows.Forms.TextBox
    Friend WithEvents TXT4 As System.Windows.Forms.TextBox
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents TXT0 As System.Windows.Forms.TextBox
    Friend WithEvents TXT11 As System.Windows.Forms.TextBox
    Friend WithEvents TXT10 As System.Windows.Forms.TextBox
    Friend WithEvents TXT9 As System.Windows.Forms.TextBox
    Friend WithEvents TXT8 As System.Windows.Forms.TextBox
    Friend WithEvents TXT7 As System.Windows.Forms.TextBox
    Friend WithEvents TXT6 As System.Windows.Forms.TextBox
    Friend WithEvents TXT15 As System.Windows.Forms.TextBox
    Friend WithEvents TXT14 As System.Windows.Forms.TextBox
    Friend WithEvents TXT13 As System.Windows.Forms.TextBox
    Friend WithEvents TXT12 As System.Windows.Forms.TextBox
    Friend WithEvents CB8 As System.Windows.Forms.CheckBox
    Friend WithEvents CB7 As System.Windows.Forms.CheckBox
    Friend WithEvents CB6 As System.Windows.Forms.CheckBox
    Friend WithEvents CB5 As System.Windows.Forms.CheckBox
    Friend WithEvents CB4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB0 As System.Windows.Forms.CheckBox
    Friend WithEvents CB15 As System.Windows.Forms.CheckBox
    Friend WithEvents CB14 As System.Windows.Forms.CheckBox
    Friend WithEvents CB13 As System.Windows.Forms.CheckBox
    Friend WithEvents CB12 As System.Windows.Forms.CheckBox
    Friend WithEvents CB11 As System.Windows.Forms.CheckBox
    Friend WithEvents CB10 As System.Windows.Forms.CheckBox
    Friend WithEvents CB9 As System.Windows.Forms.CheckBox
    Friend WithEvents CmdS5 As System.Windows.Forms.Button
    Friend WithEvents CmdS4 As System.Windows.Forms.Button
    Friend WithEvents CmdS3 As System.Windows.Forms.Button
    Friend WithEvents CmdS2 As System.Windows.Forms.Button
    Friend WithEvents CmdS1 As System.Windows.Forms.Button
    Friend WithEvents CmdS0 As System.Windows.Forms.Button
    Friend WithEvents CmdS11 As System.Windows.Forms.Button
    Friend WithEvents CmdS10 As System.Windows.Forms.Button
    Friend WithEvents CmdS9 As System.Windows.Forms.Button
    Friend WithEvents CmdS8 As System.Windows.Forms.Button
    Friend WithEvents CmdS7 As System.Windows.Forms.Button
    Friend WithEvents CmdS6 As System.Windows.Forms.Button
    Friend WithEvents CmdS15 As System.Windows.Forms.Button
    Friend WithEvents CmdS14 As System.Windows.Forms.Button
    Friend WithEvents CmdS13 As System.Windows.Forms.Button
    Friend WithEvents CmdS12 As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents CmdTst As System.Windows.Forms.Button
    Friend WithEvents LBX1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cmdvol As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TM1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
