<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_tr5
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
        Me.NUM1 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CK2 = New System.Windows.Forms.CheckBox()
        Me.CmdX = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LN2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OP11 = New System.Windows.Forms.RadioButton()
        Me.OP4 = New System.Windows.Forms.RadioButton()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OP6 = New System.Windows.Forms.RadioButton()
        Me.CmdY = New System.Windows.Forms.Button()
        Me.CK3 = New System.Windows.Forms.CheckBox()
        Me.CmdS0 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OP7 = New System.Windows.Forms.RadioButton()
        Me.OP5 = New System.Windows.Forms.RadioButton()
        Me.Txt1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NUM2 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NUM1
        '
        Me.NUM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM1.Location = New System.Drawing.Point(111, 137)
        Me.NUM1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NUM1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUM1.Name = "NUM1"
        Me.NUM1.Size = New System.Drawing.Size(40, 22)
        Me.NUM1.TabIndex = 7
        Me.NUM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUM1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 15)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "当落表示"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(180, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 15)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "ディスプレイモード時の当り/ハズレの静止時間。"
        '
        'CK2
        '
        Me.CK2.AutoSize = True
        Me.CK2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK2.Location = New System.Drawing.Point(17, 218)
        Me.CK2.Name = "CK2"
        Me.CK2.Size = New System.Drawing.Size(86, 19)
        Me.CK2.TabIndex = 1
        Me.CK2.Text = "実行ロック"
        Me.ToolTip1.SetToolTip(Me.CK2, "動作モード設定の実行ロックを解除します。")
        Me.CK2.UseVisualStyleBackColor = True
        '
        'CmdX
        '
        Me.CmdX.Enabled = False
        Me.CmdX.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdX.Location = New System.Drawing.Point(769, 218)
        Me.CmdX.Name = "CmdX"
        Me.CmdX.Size = New System.Drawing.Size(88, 25)
        Me.CmdX.TabIndex = 3
        Me.CmdX.Text = "実行(&X)"
        Me.ToolTip1.SetToolTip(Me.CmdX, "動作モードの設定を登録します。")
        Me.CmdX.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LN2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(873, 413)
        Me.ShapeContainer1.TabIndex = 50
        Me.ShapeContainer1.TabStop = False
        '
        'LN2
        '
        Me.LN2.Name = "LN2"
        Me.LN2.X1 = 14
        Me.LN2.X2 = 852
        Me.LN2.Y1 = 255
        Me.LN2.Y2 = 253
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 15)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "動作モード設定"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OP11)
        Me.GroupBox1.Controls.Add(Me.OP4)
        Me.GroupBox1.Controls.Add(Me.OP3)
        Me.GroupBox1.Controls.Add(Me.OP2)
        Me.GroupBox1.Controls.Add(Me.OP1)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(840, 47)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        '
        'OP11
        '
        Me.OP11.AutoSize = True
        Me.OP11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP11.Location = New System.Drawing.Point(567, 16)
        Me.OP11.Name = "OP11"
        Me.OP11.Size = New System.Drawing.Size(248, 19)
        Me.OP11.TabIndex = 9
        Me.OP11.Text = "ディスプレイ-Auto(既存確率/リピート)"
        Me.ToolTip1.SetToolTip(Me.OP11, "既存確率でディスプレイモードをリピートします。")
        Me.OP11.UseVisualStyleBackColor = True
        '
        'OP4
        '
        Me.OP4.AutoSize = True
        Me.OP4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP4.Location = New System.Drawing.Point(371, 16)
        Me.OP4.Name = "OP4"
        Me.OP4.Size = New System.Drawing.Size(180, 19)
        Me.OP4.TabIndex = 8
        Me.OP4.Text = "ディスプレイ-Auto(リピート)"
        Me.ToolTip1.SetToolTip(Me.OP4, "ディスプレイモードをリピートします。")
        Me.OP4.UseVisualStyleBackColor = True
        '
        'OP3
        '
        Me.OP3.AutoSize = True
        Me.OP3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP3.Location = New System.Drawing.Point(226, 16)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(127, 19)
        Me.OP3.TabIndex = 6
        Me.OP3.Text = "ディスプレイ-Auto"
        Me.ToolTip1.SetToolTip(Me.OP3, "ディスプレイモードをリピートします。")
        Me.OP3.UseVisualStyleBackColor = True
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(116, 16)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(89, 19)
        Me.OP2.TabIndex = 5
        Me.OP2.Text = "ディスプレイ"
        Me.ToolTip1.SetToolTip(Me.OP2, "ディスプレイモードです。")
        Me.OP2.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP1.Location = New System.Drawing.Point(26, 16)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(55, 19)
        Me.OP1.TabIndex = 4
        Me.OP1.Text = "抽選"
        Me.ToolTip1.SetToolTip(Me.OP1, "通常の抽選モードです。")
        Me.OP1.UseVisualStyleBackColor = True
        '
        'OP6
        '
        Me.OP6.AutoSize = True
        Me.OP6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP6.Location = New System.Drawing.Point(116, 16)
        Me.OP6.Name = "OP6"
        Me.OP6.Size = New System.Drawing.Size(65, 19)
        Me.OP6.TabIndex = 5
        Me.OP6.TabStop = True
        Me.OP6.Text = "チェック"
        Me.ToolTip1.SetToolTip(Me.OP6, "ディスプレイモードです。")
        Me.OP6.UseVisualStyleBackColor = True
        '
        'CmdY
        '
        Me.CmdY.Enabled = False
        Me.CmdY.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdY.Location = New System.Drawing.Point(769, 376)
        Me.CmdY.Name = "CmdY"
        Me.CmdY.Size = New System.Drawing.Size(88, 25)
        Me.CmdY.TabIndex = 56
        Me.CmdY.Text = "実行(&Y)"
        Me.ToolTip1.SetToolTip(Me.CmdY, "カスタマイズモードの設定を登録します。")
        Me.CmdY.UseVisualStyleBackColor = True
        '
        'CK3
        '
        Me.CK3.AutoSize = True
        Me.CK3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK3.Location = New System.Drawing.Point(18, 382)
        Me.CK3.Name = "CK3"
        Me.CK3.Size = New System.Drawing.Size(86, 19)
        Me.CK3.TabIndex = 55
        Me.CK3.Text = "実行ロック"
        Me.ToolTip1.SetToolTip(Me.CK3, "動作モード設定の実行ロックを解除します。")
        Me.CK3.UseVisualStyleBackColor = True
        '
        'CmdS0
        '
        Me.CmdS0.Enabled = False
        Me.CmdS0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS0.Location = New System.Drawing.Point(769, 172)
        Me.CmdS0.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS0.Name = "CmdS0"
        Me.CmdS0.Size = New System.Drawing.Size(88, 25)
        Me.CmdS0.TabIndex = 190
        Me.CmdS0.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS0, "外部操作時の作業ファイルを設定します。")
        Me.CmdS0.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 274)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(346, 15)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "カスタマイズモード設定　(カスタマイズユーザ用の専用機能)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OP7)
        Me.GroupBox2.Controls.Add(Me.OP6)
        Me.GroupBox2.Controls.Add(Me.OP5)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 307)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 47)
        Me.GroupBox2.TabIndex = 54
        Me.GroupBox2.TabStop = False
        '
        'OP7
        '
        Me.OP7.AutoSize = True
        Me.OP7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP7.Location = New System.Drawing.Point(226, 16)
        Me.OP7.Name = "OP7"
        Me.OP7.Size = New System.Drawing.Size(46, 19)
        Me.OP7.TabIndex = 6
        Me.OP7.TabStop = True
        Me.OP7.Text = "あり"
        Me.OP7.UseVisualStyleBackColor = True
        '
        'OP5
        '
        Me.OP5.AutoSize = True
        Me.OP5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP5.Location = New System.Drawing.Point(26, 16)
        Me.OP5.Name = "OP5"
        Me.OP5.Size = New System.Drawing.Size(49, 19)
        Me.OP5.TabIndex = 4
        Me.OP5.TabStop = True
        Me.OP5.Text = "なし"
        Me.OP5.UseVisualStyleBackColor = True
        '
        'Txt1
        '
        Me.Txt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt1.Location = New System.Drawing.Point(108, 174)
        Me.Txt1.Name = "Txt1"
        Me.Txt1.ReadOnly = True
        Me.Txt1.Size = New System.Drawing.Size(654, 22)
        Me.Txt1.TabIndex = 189
        Me.Txt1.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 179)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 15)
        Me.Label11.TabIndex = 188
        Me.Label11.Text = "設定ファイル"
        '
        'NUM2
        '
        Me.NUM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM2.Location = New System.Drawing.Point(111, 104)
        Me.NUM2.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NUM2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUM2.Name = "NUM2"
        Me.NUM2.Size = New System.Drawing.Size(40, 22)
        Me.NUM2.TabIndex = 7
        Me.NUM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUM2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 106)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 15)
        Me.Label2.TabIndex = 196
        Me.Label2.Text = "開始待時間"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(180, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(258, 15)
        Me.Label3.TabIndex = 197
        Me.Label3.Text = "ディスプレイモード時の回転開始待ち時間。"
        '
        'S_tr5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 413)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NUM2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmdS0)
        Me.Controls.Add(Me.Txt1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CmdY)
        Me.Controls.Add(Me.CK3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmdX)
        Me.Controls.Add(Me.CK2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NUM1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_tr5"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ツール－動作"
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NUM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CK2 As System.Windows.Forms.CheckBox
    Friend WithEvents CmdX As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LN2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OP7 As System.Windows.Forms.RadioButton
    Friend WithEvents OP6 As System.Windows.Forms.RadioButton
    Friend WithEvents OP5 As System.Windows.Forms.RadioButton
    Friend WithEvents CmdY As System.Windows.Forms.Button
    Friend WithEvents CK3 As System.Windows.Forms.CheckBox
    Friend WithEvents CmdS0 As System.Windows.Forms.Button
    Friend WithEvents Txt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NUM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OP4 As System.Windows.Forms.RadioButton
    Friend WithEvents OP11 As System.Windows.Forms.RadioButton
End Class
