<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp6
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Picx8 = New System.Windows.Forms.PictureBox()
        Me.Picx6 = New System.Windows.Forms.PictureBox()
        Me.Picx2 = New System.Windows.Forms.PictureBox()
        Me.Picx7 = New System.Windows.Forms.PictureBox()
        Me.Picx1 = New System.Windows.Forms.PictureBox()
        Me.Picx3 = New System.Windows.Forms.PictureBox()
        Me.Picx4 = New System.Windows.Forms.PictureBox()
        Me.Picx5 = New System.Windows.Forms.PictureBox()
        Me.Picx0 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NUM1 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NUM2 = New System.Windows.Forms.NumericUpDown()
        Me.NUM3 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineS3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineS2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineS1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.CmdTst1 = New System.Windows.Forms.Button()
        Me.CmdTst2 = New System.Windows.Forms.Button()
        Me.CmdTst3 = New System.Windows.Forms.Button()
        Me.NUM4 = New System.Windows.Forms.NumericUpDown()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.CmdInit = New System.Windows.Forms.Button()
        Me.TM1 = New System.Windows.Forms.Timer(Me.components)
        Me.TM2 = New System.Windows.Forms.Timer(Me.components)
        Me.TM3 = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OP4 = New System.Windows.Forms.RadioButton()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NUM5 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Picx8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picx6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picx2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picx7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picx1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picx3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picx4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picx5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picx0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NUM5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OP2)
        Me.GroupBox1.Controls.Add(Me.OP1)
        Me.GroupBox1.Location = New System.Drawing.Point(110, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(191, 40)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(106, 15)
        Me.OP2.Margin = New System.Windows.Forms.Padding(4)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(61, 19)
        Me.OP2.TabIndex = 1
        Me.OP2.TabStop = True
        Me.OP2.Text = "しない"
        Me.ToolTip1.SetToolTip(Me.OP2, "ドラム枠を点滅させません。")
        Me.OP2.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP1.Location = New System.Drawing.Point(25, 15)
        Me.OP1.Margin = New System.Windows.Forms.Padding(4)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(49, 19)
        Me.OP1.TabIndex = 0
        Me.OP1.TabStop = True
        Me.OP1.Text = "する"
        Me.ToolTip1.SetToolTip(Me.OP1, "動作時にトラム枠を点滅します。")
        Me.OP1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 15)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "枠の点滅"
        '
        'Picx8
        '
        Me.Picx8.BackColor = System.Drawing.Color.Black
        Me.Picx8.Location = New System.Drawing.Point(256, 184)
        Me.Picx8.Name = "Picx8"
        Me.Picx8.Size = New System.Drawing.Size(32, 27)
        Me.Picx8.TabIndex = 43
        Me.Picx8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picx8, "左クリックで色指定ができます。")
        '
        'Picx6
        '
        Me.Picx6.BackColor = System.Drawing.Color.Black
        Me.Picx6.Location = New System.Drawing.Point(180, 184)
        Me.Picx6.Name = "Picx6"
        Me.Picx6.Size = New System.Drawing.Size(32, 27)
        Me.Picx6.TabIndex = 39
        Me.Picx6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picx6, "左クリックで色指定ができます。")
        '
        'Picx2
        '
        Me.Picx2.BackColor = System.Drawing.Color.Black
        Me.Picx2.Location = New System.Drawing.Point(256, 105)
        Me.Picx2.Name = "Picx2"
        Me.Picx2.Size = New System.Drawing.Size(32, 27)
        Me.Picx2.TabIndex = 37
        Me.Picx2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picx2, "左クリックで色指定ができます。")
        '
        'Picx7
        '
        Me.Picx7.BackColor = System.Drawing.Color.Black
        Me.Picx7.Location = New System.Drawing.Point(218, 184)
        Me.Picx7.Name = "Picx7"
        Me.Picx7.Size = New System.Drawing.Size(32, 27)
        Me.Picx7.TabIndex = 41
        Me.Picx7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picx7, "左クリックで色指定ができます。")
        '
        'Picx1
        '
        Me.Picx1.BackColor = System.Drawing.Color.Black
        Me.Picx1.Location = New System.Drawing.Point(218, 105)
        Me.Picx1.Name = "Picx1"
        Me.Picx1.Size = New System.Drawing.Size(32, 27)
        Me.Picx1.TabIndex = 36
        Me.Picx1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picx1, "左クリックで色指定ができます。")
        '
        'Picx3
        '
        Me.Picx3.BackColor = System.Drawing.Color.Black
        Me.Picx3.Location = New System.Drawing.Point(180, 145)
        Me.Picx3.Name = "Picx3"
        Me.Picx3.Size = New System.Drawing.Size(32, 27)
        Me.Picx3.TabIndex = 38
        Me.Picx3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picx3, "左クリックで色指定ができます。")
        '
        'Picx4
        '
        Me.Picx4.BackColor = System.Drawing.Color.Black
        Me.Picx4.Location = New System.Drawing.Point(218, 145)
        Me.Picx4.Name = "Picx4"
        Me.Picx4.Size = New System.Drawing.Size(32, 27)
        Me.Picx4.TabIndex = 40
        Me.Picx4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picx4, "左クリックで色指定ができます。")
        '
        'Picx5
        '
        Me.Picx5.BackColor = System.Drawing.Color.Black
        Me.Picx5.Location = New System.Drawing.Point(256, 145)
        Me.Picx5.Name = "Picx5"
        Me.Picx5.Size = New System.Drawing.Size(32, 27)
        Me.Picx5.TabIndex = 44
        Me.Picx5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picx5, "左クリックで色指定ができます。")
        '
        'Picx0
        '
        Me.Picx0.BackColor = System.Drawing.Color.Black
        Me.Picx0.Location = New System.Drawing.Point(180, 105)
        Me.Picx0.Name = "Picx0"
        Me.Picx0.Size = New System.Drawing.Size(32, 27)
        Me.Picx0.TabIndex = 42
        Me.Picx0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picx0, "左クリックで色指定ができます。")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(96, 76)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 12)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "間隔(1/100秒)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 234)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 15)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "枠の太さ"
        '
        'NUM1
        '
        Me.NUM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM1.Location = New System.Drawing.Point(110, 105)
        Me.NUM1.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUM1.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUM1.Name = "NUM1"
        Me.NUM1.Size = New System.Drawing.Size(47, 22)
        Me.NUM1.TabIndex = 48
        Me.NUM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM1, "色の変化の間隔を設定します。")
        Me.NUM1.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 107)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "動作時"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 147)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 15)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "リーチ動作時"
        '
        'NUM2
        '
        Me.NUM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM2.Location = New System.Drawing.Point(110, 145)
        Me.NUM2.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUM2.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUM2.Name = "NUM2"
        Me.NUM2.Size = New System.Drawing.Size(47, 22)
        Me.NUM2.TabIndex = 51
        Me.NUM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM2, "色の変化の間隔を設定します。")
        Me.NUM2.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'NUM3
        '
        Me.NUM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM3.Location = New System.Drawing.Point(110, 184)
        Me.NUM3.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUM3.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUM3.Name = "NUM3"
        Me.NUM3.Size = New System.Drawing.Size(47, 22)
        Me.NUM3.TabIndex = 52
        Me.NUM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM3, "色の変化の間隔を設定します。")
        Me.NUM3.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 186)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 15)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "フラッシュ時"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(206, 76)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "枠色設定"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineS3, Me.LineS2, Me.LineS1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(551, 445)
        Me.ShapeContainer1.TabIndex = 55
        Me.ShapeContainer1.TabStop = False
        '
        'LineS3
        '
        Me.LineS3.BorderWidth = 10
        Me.LineS3.Name = "LineS3"
        Me.LineS3.X1 = 320
        Me.LineS3.X2 = 420
        Me.LineS3.Y1 = 195
        Me.LineS3.Y2 = 195
        '
        'LineS2
        '
        Me.LineS2.BorderWidth = 10
        Me.LineS2.Name = "LineS2"
        Me.LineS2.X1 = 320
        Me.LineS2.X2 = 420
        Me.LineS2.Y1 = 155
        Me.LineS2.Y2 = 155
        '
        'LineS1
        '
        Me.LineS1.BorderWidth = 10
        Me.LineS1.Name = "LineS1"
        Me.LineS1.X1 = 320
        Me.LineS1.X2 = 420
        Me.LineS1.Y1 = 115
        Me.LineS1.Y2 = 115
        '
        'CmdTst1
        '
        Me.CmdTst1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst1.Location = New System.Drawing.Point(452, 107)
        Me.CmdTst1.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdTst1.Name = "CmdTst1"
        Me.CmdTst1.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst1.TabIndex = 138
        Me.CmdTst1.Text = "テスト"
        Me.ToolTip1.SetToolTip(Me.CmdTst1, "設定をテストします。(再度、クリックすると停止)")
        Me.CmdTst1.UseVisualStyleBackColor = True
        '
        'CmdTst2
        '
        Me.CmdTst2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst2.Location = New System.Drawing.Point(452, 147)
        Me.CmdTst2.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdTst2.Name = "CmdTst2"
        Me.CmdTst2.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst2.TabIndex = 139
        Me.CmdTst2.Text = "テスト"
        Me.ToolTip1.SetToolTip(Me.CmdTst2, "設定をテストします。(再度、クリックすると停止)")
        Me.CmdTst2.UseVisualStyleBackColor = True
        '
        'CmdTst3
        '
        Me.CmdTst3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst3.Location = New System.Drawing.Point(452, 186)
        Me.CmdTst3.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdTst3.Name = "CmdTst3"
        Me.CmdTst3.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst3.TabIndex = 140
        Me.CmdTst3.Text = "テスト"
        Me.ToolTip1.SetToolTip(Me.CmdTst3, "設定をテストします。(再度、クリックすると停止)")
        Me.CmdTst3.UseVisualStyleBackColor = True
        '
        'NUM4
        '
        Me.NUM4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM4.Location = New System.Drawing.Point(110, 232)
        Me.NUM4.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUM4.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUM4.Name = "NUM4"
        Me.NUM4.Size = New System.Drawing.Size(47, 22)
        Me.NUM4.TabIndex = 141
        Me.NUM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM4, "枠の太さを設定します。")
        Me.NUM4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(449, 406)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 142
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'CmdInit
        '
        Me.CmdInit.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdInit.Location = New System.Drawing.Point(16, 406)
        Me.CmdInit.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdInit.Name = "CmdInit"
        Me.CmdInit.Size = New System.Drawing.Size(88, 25)
        Me.CmdInit.TabIndex = 143
        Me.CmdInit.Text = "初期値(&K)"
        Me.ToolTip1.SetToolTip(Me.CmdInit, "設定を初期値にします。")
        Me.CmdInit.UseVisualStyleBackColor = True
        '
        'TM1
        '
        '
        'TM2
        '
        '
        'TM3
        '
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "動作時にドラム枠を点滅します。"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OP4)
        Me.GroupBox2.Controls.Add(Me.OP3)
        Me.GroupBox2.Location = New System.Drawing.Point(110, 289)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(191, 40)
        Me.GroupBox2.TabIndex = 145
        Me.GroupBox2.TabStop = False
        '
        'OP4
        '
        Me.OP4.AutoSize = True
        Me.OP4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP4.Location = New System.Drawing.Point(106, 15)
        Me.OP4.Margin = New System.Windows.Forms.Padding(4)
        Me.OP4.Name = "OP4"
        Me.OP4.Size = New System.Drawing.Size(61, 19)
        Me.OP4.TabIndex = 1
        Me.OP4.TabStop = True
        Me.OP4.Text = "しない"
        Me.OP4.UseVisualStyleBackColor = True
        '
        'OP3
        '
        Me.OP3.AutoSize = True
        Me.OP3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP3.Location = New System.Drawing.Point(25, 15)
        Me.OP3.Margin = New System.Windows.Forms.Padding(4)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(49, 19)
        Me.OP3.TabIndex = 0
        Me.OP3.TabStop = True
        Me.OP3.Text = "する"
        Me.ToolTip1.SetToolTip(Me.OP3, "当選時に画像を点滅します。")
        Me.OP3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 304)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 144
        Me.Label1.Text = "当選点滅"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 369)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 15)
        Me.Label9.TabIndex = 147
        Me.Label9.Text = "間隔"
        '
        'NUM5
        '
        Me.NUM5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM5.Location = New System.Drawing.Point(110, 367)
        Me.NUM5.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUM5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUM5.Name = "NUM5"
        Me.NUM5.Size = New System.Drawing.Size(47, 22)
        Me.NUM5.TabIndex = 146
        Me.NUM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM5, "当選点滅間隔を設定します。")
        Me.NUM5.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(96, 342)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 12)
        Me.Label10.TabIndex = 148
        Me.Label10.Text = "間隔(1/100秒)"
        '
        'S_sp6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 445)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.NUM5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmdInit)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.NUM4)
        Me.Controls.Add(Me.CmdTst3)
        Me.Controls.Add(Me.CmdTst2)
        Me.Controls.Add(Me.CmdTst1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.NUM3)
        Me.Controls.Add(Me.NUM2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NUM1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Picx8)
        Me.Controls.Add(Me.Picx6)
        Me.Controls.Add(Me.Picx2)
        Me.Controls.Add(Me.Picx7)
        Me.Controls.Add(Me.Picx1)
        Me.Controls.Add(Me.Picx3)
        Me.Controls.Add(Me.Picx4)
        Me.Controls.Add(Me.Picx5)
        Me.Controls.Add(Me.Picx0)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp6"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－効果"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Picx8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picx6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picx2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picx7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picx1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picx3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picx4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picx5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picx0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NUM5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Picx8 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx6 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx2 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx7 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx1 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx3 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx4 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx5 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx0 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NUM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NUM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUM3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineS3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineS2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineS1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents CmdTst1 As System.Windows.Forms.Button
    Friend WithEvents CmdTst2 As System.Windows.Forms.Button
    Friend WithEvents CmdTst3 As System.Windows.Forms.Button
    Friend WithEvents NUM4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents CmdInit As System.Windows.Forms.Button
    Friend WithEvents TM1 As System.Windows.Forms.Timer
    Friend WithEvents TM2 As System.Windows.Forms.Timer
    Friend WithEvents TM3 As System.Windows.Forms.Timer
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OP4 As System.Windows.Forms.RadioButton
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NUM5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
