<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd7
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
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LBX2 = New System.Windows.Forms.Label()
        Me.FRM1 = New System.Windows.Forms.GroupBox()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OP4 = New System.Windows.Forms.RadioButton()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.CmdStp = New System.Windows.Forms.Button()
        Me.Cmdvol = New System.Windows.Forms.Button()
        Me.CmdTst = New System.Windows.Forms.Button()
        Me.HS1 = New System.Windows.Forms.HScrollBar()
        Me.HS2 = New System.Windows.Forms.HScrollBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LBX8 = New System.Windows.Forms.Label()
        Me.LBX9 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.SP1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.TM1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.White
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC1.Location = New System.Drawing.Point(12, 12)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(640, 260)
        Me.PIC1.TabIndex = 0
        Me.PIC1.TabStop = False
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.ItemHeight = 12
        Me.List1.Location = New System.Drawing.Point(473, 378)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(136, 16)
        Me.List1.TabIndex = 1
        Me.List1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 322)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "音声録音レベル"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 350)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "雑音カットレベル"
        '
        'LBX2
        '
        Me.LBX2.AutoSize = True
        Me.LBX2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX2.Location = New System.Drawing.Point(12, 382)
        Me.LBX2.Name = "LBX2"
        Me.LBX2.Size = New System.Drawing.Size(329, 12)
        Me.LBX2.TabIndex = 4
        Me.LBX2.Text = "テストでは波形がでます。連続では設定を超えるかSTOPで停止ます。"
        '
        'FRM1
        '
        Me.FRM1.Controls.Add(Me.OP2)
        Me.FRM1.Controls.Add(Me.OP1)
        Me.FRM1.Location = New System.Drawing.Point(112, 461)
        Me.FRM1.Name = "FRM1"
        Me.FRM1.Size = New System.Drawing.Size(197, 40)
        Me.FRM1.TabIndex = 47
        Me.FRM1.TabStop = False
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(104, 15)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(55, 19)
        Me.OP2.TabIndex = 2
        Me.OP2.TabStop = True
        Me.OP2.Text = "連続"
        Me.ToolTip1.SetToolTip(Me.OP2, "テストを連続で行います。")
        Me.OP2.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP1.Location = New System.Drawing.Point(26, 15)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(65, 19)
        Me.OP1.TabIndex = 1
        Me.OP1.TabStop = True
        Me.OP1.Text = "１回毎"
        Me.ToolTip1.SetToolTip(Me.OP1, "テストを１回毎行います。")
        Me.OP1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OP4)
        Me.GroupBox2.Controls.Add(Me.OP3)
        Me.GroupBox2.Location = New System.Drawing.Point(112, 407)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(197, 40)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        '
        'OP4
        '
        Me.OP4.AutoSize = True
        Me.OP4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP4.Location = New System.Drawing.Point(104, 15)
        Me.OP4.Name = "OP4"
        Me.OP4.Size = New System.Drawing.Size(70, 19)
        Me.OP4.TabIndex = 2
        Me.OP4.TabStop = True
        Me.OP4.Text = "非表示"
        Me.ToolTip1.SetToolTip(Me.OP4, "入力時のボイスモニタを非表示にします。")
        Me.OP4.UseVisualStyleBackColor = True
        '
        'OP3
        '
        Me.OP3.AutoSize = True
        Me.OP3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP3.Location = New System.Drawing.Point(26, 15)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(55, 19)
        Me.OP3.TabIndex = 1
        Me.OP3.TabStop = True
        Me.OP3.Text = "表示"
        Me.ToolTip1.SetToolTip(Me.OP3, "入力時のボイスモニタを表示します。")
        Me.OP3.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 476)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 15)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "テスト区分"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 422)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 15)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "ボイスモニタ"
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(564, 522)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 61
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'CmdStp
        '
        Me.CmdStp.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdStp.Location = New System.Drawing.Point(109, 522)
        Me.CmdStp.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdStp.Name = "CmdStp"
        Me.CmdStp.Size = New System.Drawing.Size(88, 25)
        Me.CmdStp.TabIndex = 78
        Me.CmdStp.Text = "STOP"
        Me.ToolTip1.SetToolTip(Me.CmdStp, "連続時のテストをストップします。")
        Me.CmdStp.UseVisualStyleBackColor = True
        '
        'Cmdvol
        '
        Me.Cmdvol.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmdvol.Location = New System.Drawing.Point(205, 522)
        Me.Cmdvol.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmdvol.Name = "Cmdvol"
        Me.Cmdvol.Size = New System.Drawing.Size(88, 25)
        Me.Cmdvol.TabIndex = 77
        Me.Cmdvol.Text = "ボリューム"
        Me.ToolTip1.SetToolTip(Me.Cmdvol, "マイクの録音レベルを調整します。")
        Me.Cmdvol.UseVisualStyleBackColor = True
        '
        'CmdTst
        '
        Me.CmdTst.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst.Location = New System.Drawing.Point(13, 522)
        Me.CmdTst.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdTst.Name = "CmdTst"
        Me.CmdTst.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst.TabIndex = 76
        Me.CmdTst.Text = "テスト"
        Me.ToolTip1.SetToolTip(Me.CmdTst, "ボイスのスキャンテストを行います。")
        Me.CmdTst.UseVisualStyleBackColor = True
        '
        'HS1
        '
        Me.HS1.LargeChange = 2000
        Me.HS1.Location = New System.Drawing.Point(157, 315)
        Me.HS1.Maximum = 30100
        Me.HS1.Minimum = 100
        Me.HS1.Name = "HS1"
        Me.HS1.Size = New System.Drawing.Size(303, 22)
        Me.HS1.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.HS1, "音声の録音レベルを調整します。")
        Me.HS1.Value = 100
        '
        'HS2
        '
        Me.HS2.Location = New System.Drawing.Point(157, 350)
        Me.HS2.Maximum = 109
        Me.HS2.Name = "HS2"
        Me.HS2.Size = New System.Drawing.Size(303, 22)
        Me.HS2.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.HS2, "雑音のカットレベルを調整します。")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(154, 291)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 15)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "低"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(438, 290)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 15)
        Me.Label5.TabIndex = 83
        Me.Label5.Text = "高"
        '
        'TXT1
        '
        Me.TXT1.BackColor = System.Drawing.Color.White
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(473, 315)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.ReadOnly = True
        Me.TXT1.Size = New System.Drawing.Size(72, 22)
        Me.TXT1.TabIndex = 84
        Me.TXT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT3
        '
        Me.TXT3.BackColor = System.Drawing.Color.White
        Me.TXT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT3.Location = New System.Drawing.Point(473, 350)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.ReadOnly = True
        Me.TXT3.Size = New System.Drawing.Size(52, 22)
        Me.TXT3.TabIndex = 85
        Me.TXT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT2
        '
        Me.TXT2.BackColor = System.Drawing.Color.White
        Me.TXT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT2.Location = New System.Drawing.Point(551, 315)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.ReadOnly = True
        Me.TXT2.Size = New System.Drawing.Size(69, 22)
        Me.TXT2.TabIndex = 86
        Me.TXT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(486, 290)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 15)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "設定"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(559, 290)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 15)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "実測"
        '
        'LBX8
        '
        Me.LBX8.BackColor = System.Drawing.Color.White
        Me.LBX8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBX8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX8.Location = New System.Drawing.Point(387, 527)
        Me.LBX8.Name = "LBX8"
        Me.LBX8.Size = New System.Drawing.Size(60, 20)
        Me.LBX8.TabIndex = 89
        Me.LBX8.Text = "[状態]"
        Me.LBX8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBX9
        '
        Me.LBX9.BackColor = System.Drawing.Color.White
        Me.LBX9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBX9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX9.Location = New System.Drawing.Point(453, 527)
        Me.LBX9.Name = "LBX9"
        Me.LBX9.Size = New System.Drawing.Size(60, 20)
        Me.LBX9.TabIndex = 90
        Me.LBX9.Text = "**"
        Me.LBX9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.SP1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(663, 557)
        Me.ShapeContainer1.TabIndex = 91
        Me.ShapeContainer1.TabStop = False
        '
        'SP1
        '
        Me.SP1.BackColor = System.Drawing.Color.Blue
        Me.SP1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SP1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SP1.BorderWidth = 7
        Me.SP1.FillColor = System.Drawing.Color.White
        Me.SP1.Location = New System.Drawing.Point(335, 523)
        Me.SP1.Name = "SP1"
        Me.SP1.Size = New System.Drawing.Size(25, 25)
        '
        'TM1
        '
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(531, 353)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 15)
        Me.Label3.TabIndex = 92
        Me.Label3.Text = "％"
        '
        'S_rnd7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(663, 557)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LBX9)
        Me.Controls.Add(Me.LBX8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.HS2)
        Me.Controls.Add(Me.HS1)
        Me.Controls.Add(Me.CmdStp)
        Me.Controls.Add(Me.Cmdvol)
        Me.Controls.Add(Me.CmdTst)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.FRM1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LBX2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd7"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定1－マイク"
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM1.ResumeLayout(False)
        Me.FRM1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LBX2 As System.Windows.Forms.Label
    Friend WithEvents FRM1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OP4 As System.Windows.Forms.RadioButton
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents CmdStp As System.Windows.Forms.Button
    Friend WithEvents Cmdvol As System.Windows.Forms.Button
    Friend WithEvents CmdTst As System.Windows.Forms.Button
    Friend WithEvents HS1 As System.Windows.Forms.HScrollBar
    Friend WithEvents HS2 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LBX8 As System.Windows.Forms.Label
    Friend WithEvents LBX9 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents SP1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents TM1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
