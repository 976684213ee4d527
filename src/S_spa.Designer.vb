<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_spa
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
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CmdA = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NUN3 = New System.Windows.Forms.NumericUpDown()
        Me.NUN2 = New System.Windows.Forms.NumericUpDown()
        Me.NUN1 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NUN6 = New System.Windows.Forms.NumericUpDown()
        Me.NUN5 = New System.Windows.Forms.NumericUpDown()
        Me.NUN4 = New System.Windows.Forms.NumericUpDown()
        Me.CmdS = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmdTst = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdTst2 = New System.Windows.Forms.Button()
        Me.NUN7 = New System.Windows.Forms.NumericUpDown()
        Me.NUN8 = New System.Windows.Forms.NumericUpDown()
        Me.NUN9 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        CType(Me.NUN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(12, 129)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(55, 15)
        Me.Label28.TabIndex = 46
        Me.Label28.Text = "右ドラム"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(12, 94)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(78, 15)
        Me.Label27.TabIndex = 45
        Me.Label27.Text = "中+右ドラム"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(11, 52)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(101, 15)
        Me.Label26.TabIndex = 44
        Me.Label26.Text = "左+中+右ドラム"
        '
        'CmdA
        '
        Me.CmdA.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdA.Location = New System.Drawing.Point(14, 295)
        Me.CmdA.Name = "CmdA"
        Me.CmdA.Size = New System.Drawing.Size(88, 25)
        Me.CmdA.TabIndex = 43
        Me.CmdA.TabStop = False
        Me.CmdA.Text = "自動(&A)"
        Me.ToolTip1.SetToolTip(Me.CmdA, "回転間隔を自動で設定します。")
        Me.CmdA.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(122, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(125, 15)
        Me.Label25.TabIndex = 42
        Me.Label25.Text = "小さいほど早くなる。"
        '
        'NUN3
        '
        Me.NUN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN3.Location = New System.Drawing.Point(124, 130)
        Me.NUN3.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUN3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN3.Name = "NUN3"
        Me.NUN3.Size = New System.Drawing.Size(40, 22)
        Me.NUN3.TabIndex = 2
        Me.NUN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN3, "1ドラム動作時の回転間隔です。")
        Me.NUN3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUN2
        '
        Me.NUN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN2.Location = New System.Drawing.Point(124, 90)
        Me.NUN2.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUN2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN2.Name = "NUN2"
        Me.NUN2.Size = New System.Drawing.Size(40, 22)
        Me.NUN2.TabIndex = 1
        Me.NUN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN2, "2ドラム動作時の回転間隔です。")
        Me.NUN2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUN1
        '
        Me.NUN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN1.Location = New System.Drawing.Point(125, 50)
        Me.NUN1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUN1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN1.Name = "NUN1"
        Me.NUN1.Size = New System.Drawing.Size(40, 22)
        Me.NUN1.TabIndex = 0
        Me.NUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN1, "3ドラム動作時の回転間隔です。")
        Me.NUN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "回転間隔"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(334, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 15)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "トップスピード"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(335, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 15)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "右ドラム"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(335, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 15)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "中ドラム"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(334, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 15)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "左ドラム"
        '
        'NUN6
        '
        Me.NUN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN6.Location = New System.Drawing.Point(445, 128)
        Me.NUN6.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUN6.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN6.Name = "NUN6"
        Me.NUN6.Size = New System.Drawing.Size(52, 22)
        Me.NUN6.TabIndex = 5
        Me.NUN6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN6, "右ドラムのトップスピードを設定します。")
        Me.NUN6.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NUN5
        '
        Me.NUN5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN5.Location = New System.Drawing.Point(445, 90)
        Me.NUN5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUN5.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN5.Name = "NUN5"
        Me.NUN5.Size = New System.Drawing.Size(52, 22)
        Me.NUN5.TabIndex = 4
        Me.NUN5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN5, "中ドラムのトップスピードを設定します。")
        Me.NUN5.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NUN4
        '
        Me.NUN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN4.Location = New System.Drawing.Point(445, 53)
        Me.NUN4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUN4.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN4.Name = "NUN4"
        Me.NUN4.Size = New System.Drawing.Size(52, 22)
        Me.NUN4.TabIndex = 3
        Me.NUN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN4, "左ドラムのトップスピードを設定します。")
        Me.NUN4.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'CmdS
        '
        Me.CmdS.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS.Location = New System.Drawing.Point(408, 295)
        Me.CmdS.Name = "CmdS"
        Me.CmdS.Size = New System.Drawing.Size(88, 25)
        Me.CmdS.TabIndex = 54
        Me.CmdS.TabStop = False
        Me.CmdS.Text = "初期値(&S)"
        Me.ToolTip1.SetToolTip(Me.CmdS, "設定を初期値にします。")
        Me.CmdS.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(187, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 15)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "(3ドラム動作時)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(187, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 15)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "(2ドラム動作時)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(187, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 15)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "(1ドラム動作時)"
        '
        'CmdTst
        '
        Me.CmdTst.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst.Location = New System.Drawing.Point(206, 295)
        Me.CmdTst.Name = "CmdTst"
        Me.CmdTst.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst.TabIndex = 58
        Me.CmdTst.TabStop = False
        Me.CmdTst.Text = "テスト2(&E)"
        Me.ToolTip1.SetToolTip(Me.CmdTst, "設定をテストします。")
        Me.CmdTst.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(504, 295)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 151
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'LB4
        '
        Me.LB4.BackColor = System.Drawing.Color.White
        Me.LB4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB4.Location = New System.Drawing.Point(512, 51)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(80, 22)
        Me.LB4.TabIndex = 152
        Me.LB4.Text = "Label9"
        Me.LB4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB5
        '
        Me.LB5.BackColor = System.Drawing.Color.White
        Me.LB5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(512, 88)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(80, 22)
        Me.LB5.TabIndex = 153
        Me.LB5.Text = "Label9"
        Me.LB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB6
        '
        Me.LB6.BackColor = System.Drawing.Color.White
        Me.LB6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(512, 128)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(80, 22)
        Me.LB6.TabIndex = 154
        Me.LB6.Text = "Label9"
        Me.LB6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdTst2
        '
        Me.CmdTst2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst2.Location = New System.Drawing.Point(112, 295)
        Me.CmdTst2.Name = "CmdTst2"
        Me.CmdTst2.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst2.TabIndex = 155
        Me.CmdTst2.TabStop = False
        Me.CmdTst2.Text = "テスト1(&T)"
        Me.ToolTip1.SetToolTip(Me.CmdTst2, "設定をテストします。")
        Me.CmdTst2.UseVisualStyleBackColor = True
        '
        'NUN7
        '
        Me.NUN7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN7.Location = New System.Drawing.Point(124, 213)
        Me.NUN7.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN7.Name = "NUN7"
        Me.NUN7.Size = New System.Drawing.Size(52, 22)
        Me.NUN7.TabIndex = 6
        Me.NUN7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN7, "スタート時の加速を設定します。")
        Me.NUN7.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NUN8
        '
        Me.NUN8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN8.Location = New System.Drawing.Point(124, 250)
        Me.NUN8.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN8.Name = "NUN8"
        Me.NUN8.Size = New System.Drawing.Size(52, 22)
        Me.NUN8.TabIndex = 7
        Me.NUN8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN8, "停止時の減速を設定します。")
        Me.NUN8.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NUN9
        '
        Me.NUN9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN9.Location = New System.Drawing.Point(445, 213)
        Me.NUN9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN9.Name = "NUN9"
        Me.NUN9.Size = New System.Drawing.Size(52, 22)
        Me.NUN9.TabIndex = 160
        Me.NUN9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN9, "ドラムの動作間隔を設定します。小さいほど次のドラムがすぐ動く。")
        Me.NUN9.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 182)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 15)
        Me.Label9.TabIndex = 156
        Me.Label9.Text = "加速・減速"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 215)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 15)
        Me.Label10.TabIndex = 157
        Me.Label10.Text = "加速"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 252)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 15)
        Me.Label11.TabIndex = 158
        Me.Label11.Text = "減速"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(335, 182)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 15)
        Me.Label12.TabIndex = 159
        Me.Label12.Text = "ドラム動作間隔"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(335, 215)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 15)
        Me.Label13.TabIndex = 161
        Me.Label13.Text = "動作数"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(442, 19)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(53, 15)
        Me.LB3.TabIndex = 162
        Me.LB3.Text = "**以上"
        '
        'S_spa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 329)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.NUN9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.NUN8)
        Me.Controls.Add(Me.NUN7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CmdTst2)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdTst)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CmdS)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NUN6)
        Me.Controls.Add(Me.NUN5)
        Me.Controls.Add(Me.NUN4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.CmdA)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.NUN3)
        Me.Controls.Add(Me.NUN2)
        Me.Controls.Add(Me.NUN1)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_spa"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－ドラムスピード"
        CType(Me.NUN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents CmdA As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents NUN3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NUN6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmdS As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmdTst As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CmdTst2 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NUN7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NUN9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
End Class
