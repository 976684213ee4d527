<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd4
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
        Me.LBN1 = New System.Windows.Forms.Label()
        Me.NUM1 = New System.Windows.Forms.NumericUpDown()
        Me.LBN2 = New System.Windows.Forms.Label()
        Me.NUM2 = New System.Windows.Forms.NumericUpDown()
        Me.LBN3 = New System.Windows.Forms.Label()
        Me.NUM3 = New System.Windows.Forms.NumericUpDown()
        Me.LBN4 = New System.Windows.Forms.Label()
        Me.NUM4 = New System.Windows.Forms.NumericUpDown()
        Me.LBN5 = New System.Windows.Forms.Label()
        Me.NUM5 = New System.Windows.Forms.NumericUpDown()
        Me.LBN6 = New System.Windows.Forms.Label()
        Me.NUM6 = New System.Windows.Forms.NumericUpDown()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.CK2 = New System.Windows.Forms.CheckBox()
        Me.CK3 = New System.Windows.Forms.CheckBox()
        Me.CK4 = New System.Windows.Forms.CheckBox()
        Me.CK5 = New System.Windows.Forms.CheckBox()
        Me.CK6 = New System.Windows.Forms.CheckBox()
        Me.CK7 = New System.Windows.Forms.CheckBox()
        Me.CK8 = New System.Windows.Forms.CheckBox()
        Me.CK9 = New System.Windows.Forms.CheckBox()
        Me.FR1 = New System.Windows.Forms.GroupBox()
        Me.OPS0 = New System.Windows.Forms.RadioButton()
        Me.OPS1 = New System.Windows.Forms.RadioButton()
        Me.OPS2 = New System.Windows.Forms.RadioButton()
        Me.FR2 = New System.Windows.Forms.GroupBox()
        Me.OPB0 = New System.Windows.Forms.RadioButton()
        Me.OPB1 = New System.Windows.Forms.RadioButton()
        Me.OPB2 = New System.Windows.Forms.RadioButton()
        Me.FR3 = New System.Windows.Forms.GroupBox()
        Me.OPR0 = New System.Windows.Forms.RadioButton()
        Me.OPR1 = New System.Windows.Forms.RadioButton()
        Me.OPR2 = New System.Windows.Forms.RadioButton()
        Me.OPR3 = New System.Windows.Forms.RadioButton()
        Me.FR4 = New System.Windows.Forms.GroupBox()
        Me.OPL0 = New System.Windows.Forms.RadioButton()
        Me.OPL1 = New System.Windows.Forms.RadioButton()
        Me.OPL2 = New System.Windows.Forms.RadioButton()
        Me.CmdUpd = New System.Windows.Forms.Button()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FR1.SuspendLayout()
        Me.FR2.SuspendLayout()
        Me.FR3.SuspendLayout()
        Me.FR4.SuspendLayout()
        Me.SuspendLayout()
        '
        'LBN1
        '
        Me.LBN1.AutoSize = True
        Me.LBN1.Location = New System.Drawing.Point(20, 24)
        Me.LBN1.Name = "LBN1"
        Me.LBN1.TabIndex = 0
        Me.LBN1.Text = "停止時間(秒)"
        '
        'NUM1
        '
        Me.NUM1.Location = New System.Drawing.Point(160, 20)
        Me.NUM1.Name = "NUM1"
        Me.NUM1.Size = New System.Drawing.Size(60, 22)
        Me.NUM1.TabIndex = 1
        Me.NUM1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'LBN2
        '
        Me.LBN2.AutoSize = True
        Me.LBN2.Location = New System.Drawing.Point(20, 54)
        Me.LBN2.Name = "LBN2"
        Me.LBN2.TabIndex = 2
        Me.LBN2.Text = "リーチ時間(秒)"
        '
        'NUM2
        '
        Me.NUM2.Location = New System.Drawing.Point(160, 50)
        Me.NUM2.Name = "NUM2"
        Me.NUM2.Size = New System.Drawing.Size(60, 22)
        Me.NUM2.TabIndex = 3
        Me.NUM2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'LBN3
        '
        Me.LBN3.AutoSize = True
        Me.LBN3.Location = New System.Drawing.Point(20, 84)
        Me.LBN3.Name = "LBN3"
        Me.LBN3.TabIndex = 4
        Me.LBN3.Text = "アタリ静止時間(秒)"
        '
        'NUM3
        '
        Me.NUM3.Location = New System.Drawing.Point(160, 80)
        Me.NUM3.Name = "NUM3"
        Me.NUM3.Size = New System.Drawing.Size(60, 22)
        Me.NUM3.TabIndex = 5
        Me.NUM3.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'LBN4
        '
        Me.LBN4.AutoSize = True
        Me.LBN4.Location = New System.Drawing.Point(20, 114)
        Me.LBN4.Name = "LBN4"
        Me.LBN4.TabIndex = 6
        Me.LBN4.Text = "ハズレ静止時間(秒)"
        '
        'NUM4
        '
        Me.NUM4.Location = New System.Drawing.Point(160, 110)
        Me.NUM4.Name = "NUM4"
        Me.NUM4.Size = New System.Drawing.Size(60, 22)
        Me.NUM4.TabIndex = 7
        Me.NUM4.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'LBN5
        '
        Me.LBN5.AutoSize = True
        Me.LBN5.Location = New System.Drawing.Point(20, 144)
        Me.LBN5.Name = "LBN5"
        Me.LBN5.TabIndex = 8
        Me.LBN5.Text = "特殊リーチ(%)"
        '
        'NUM5
        '
        Me.NUM5.Location = New System.Drawing.Point(160, 140)
        Me.NUM5.Name = "NUM5"
        Me.NUM5.Size = New System.Drawing.Size(60, 22)
        Me.NUM5.TabIndex = 9
        Me.NUM5.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'LBN6
        '
        Me.LBN6.AutoSize = True
        Me.LBN6.Location = New System.Drawing.Point(20, 174)
        Me.LBN6.Name = "LBN6"
        Me.LBN6.TabIndex = 10
        Me.LBN6.Text = "リーチ確率(%)"
        '
        'NUM6
        '
        Me.NUM6.Location = New System.Drawing.Point(160, 170)
        Me.NUM6.Name = "NUM6"
        Me.NUM6.Size = New System.Drawing.Size(60, 22)
        Me.NUM6.TabIndex = 11
        Me.NUM6.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'CK1
        '
        Me.CK1.AutoSize = True
        Me.CK1.Location = New System.Drawing.Point(20, 210)
        Me.CK1.Name = "CK1"
        Me.CK1.TabIndex = 12
        Me.CK1.Text = "ストップボタンを使う"
        '
        'CK2
        '
        Me.CK2.AutoSize = True
        Me.CK2.Location = New System.Drawing.Point(20, 234)
        Me.CK2.Name = "CK2"
        Me.CK2.TabIndex = 13
        Me.CK2.Text = "音を使う"
        '
        'CK3
        '
        Me.CK3.AutoSize = True
        Me.CK3.Location = New System.Drawing.Point(20, 258)
        Me.CK3.Name = "CK3"
        Me.CK3.TabIndex = 14
        Me.CK3.Text = "マウスを使う"
        '
        'CK4
        '
        Me.CK4.AutoSize = True
        Me.CK4.Location = New System.Drawing.Point(20, 282)
        Me.CK4.Name = "CK4"
        Me.CK4.TabIndex = 15
        Me.CK4.Text = "アタリを表示する"
        '
        'CK5
        '
        Me.CK5.AutoSize = True
        Me.CK5.Location = New System.Drawing.Point(20, 306)
        Me.CK5.Name = "CK5"
        Me.CK5.TabIndex = 16
        Me.CK5.Text = "ハズレを表示する"
        '
        'CK6
        '
        Me.CK6.AutoSize = True
        Me.CK6.Location = New System.Drawing.Point(20, 330)
        Me.CK6.Name = "CK6"
        Me.CK6.TabIndex = 17
        Me.CK6.Text = "終了を表示する"
        '
        'CK7
        '
        Me.CK7.AutoSize = True
        Me.CK7.Location = New System.Drawing.Point(20, 354)
        Me.CK7.Name = "CK7"
        Me.CK7.TabIndex = 18
        Me.CK7.Text = "本数を表示する"
        '
        'CK8
        '
        Me.CK8.AutoSize = True
        Me.CK8.Location = New System.Drawing.Point(20, 378)
        Me.CK8.Name = "CK8"
        Me.CK8.TabIndex = 19
        Me.CK8.Text = "3ドラムを独立させる"
        '
        'CK9
        '
        Me.CK9.AutoSize = True
        Me.CK9.Location = New System.Drawing.Point(20, 402)
        Me.CK9.Name = "CK9"
        Me.CK9.TabIndex = 20
        Me.CK9.Text = "マウスの範囲を制限する"
        '
        'FR1
        '
        Me.FR1.Controls.Add(Me.OPS0)
        Me.FR1.Controls.Add(Me.OPS1)
        Me.FR1.Controls.Add(Me.OPS2)
        Me.FR1.Location = New System.Drawing.Point(260, 20)
        Me.FR1.Name = "FR1"
        Me.FR1.Size = New System.Drawing.Size(220, 90)
        Me.FR1.TabIndex = 21
        Me.FR1.Text = "ストップの仕方"
        '
        'OPS0
        '
        Me.OPS0.AutoSize = True
        Me.OPS0.Location = New System.Drawing.Point(12, 20)
        Me.OPS0.Name = "OPS0"
        Me.OPS0.TabIndex = 22
        Me.OPS0.Text = "1ボタンで止める"
        '
        'OPS1
        '
        Me.OPS1.AutoSize = True
        Me.OPS1.Location = New System.Drawing.Point(12, 42)
        Me.OPS1.Name = "OPS1"
        Me.OPS1.TabIndex = 23
        Me.OPS1.Text = "ドラム毎に止める"
        '
        'OPS2
        '
        Me.OPS2.AutoSize = True
        Me.OPS2.Location = New System.Drawing.Point(12, 64)
        Me.OPS2.Name = "OPS2"
        Me.OPS2.TabIndex = 24
        Me.OPS2.Text = "マイクで止める"
        '
        'FR2
        '
        Me.FR2.Controls.Add(Me.OPB0)
        Me.FR2.Controls.Add(Me.OPB1)
        Me.FR2.Controls.Add(Me.OPB2)
        Me.FR2.Location = New System.Drawing.Point(260, 118)
        Me.FR2.Name = "FR2"
        Me.FR2.Size = New System.Drawing.Size(220, 90)
        Me.FR2.TabIndex = 25
        Me.FR2.Text = "結果画面から戻る"
        '
        'OPB0
        '
        Me.OPB0.AutoSize = True
        Me.OPB0.Location = New System.Drawing.Point(12, 20)
        Me.OPB0.Name = "OPB0"
        Me.OPB0.TabIndex = 26
        Me.OPB0.Text = "左クリック"
        '
        'OPB1
        '
        Me.OPB1.AutoSize = True
        Me.OPB1.Location = New System.Drawing.Point(12, 42)
        Me.OPB1.Name = "OPB1"
        Me.OPB1.TabIndex = 27
        Me.OPB1.Text = "右クリック"
        '
        'OPB2
        '
        Me.OPB2.AutoSize = True
        Me.OPB2.Location = New System.Drawing.Point(12, 64)
        Me.OPB2.Name = "OPB2"
        Me.OPB2.TabIndex = 28
        Me.OPB2.Text = "Enter/Space キー"
        '
        'FR3
        '
        Me.FR3.Controls.Add(Me.OPR0)
        Me.FR3.Controls.Add(Me.OPR1)
        Me.FR3.Controls.Add(Me.OPR2)
        Me.FR3.Controls.Add(Me.OPR3)
        Me.FR3.Location = New System.Drawing.Point(260, 216)
        Me.FR3.Name = "FR3"
        Me.FR3.Size = New System.Drawing.Size(220, 112)
        Me.FR3.TabIndex = 29
        Me.FR3.Text = "回転方向"
        '
        'OPR0
        '
        Me.OPR0.AutoSize = True
        Me.OPR0.Location = New System.Drawing.Point(12, 20)
        Me.OPR0.Name = "OPR0"
        Me.OPR0.TabIndex = 30
        Me.OPR0.Text = "下へ回す"
        '
        'OPR1
        '
        Me.OPR1.AutoSize = True
        Me.OPR1.Location = New System.Drawing.Point(12, 42)
        Me.OPR1.Name = "OPR1"
        Me.OPR1.TabIndex = 31
        Me.OPR1.Text = "上へ回す"
        '
        'OPR2
        '
        Me.OPR2.AutoSize = True
        Me.OPR2.Location = New System.Drawing.Point(12, 64)
        Me.OPR2.Name = "OPR2"
        Me.OPR2.TabIndex = 32
        Me.OPR2.Text = "交互に回す"
        '
        'OPR3
        '
        Me.OPR3.AutoSize = True
        Me.OPR3.Location = New System.Drawing.Point(12, 86)
        Me.OPR3.Name = "OPR3"
        Me.OPR3.TabIndex = 33
        Me.OPR3.Text = "ランダム"
        '
        'FR4
        '
        Me.FR4.Controls.Add(Me.OPL0)
        Me.FR4.Controls.Add(Me.OPL1)
        Me.FR4.Controls.Add(Me.OPL2)
        Me.FR4.Location = New System.Drawing.Point(260, 336)
        Me.FR4.Name = "FR4"
        Me.FR4.Size = New System.Drawing.Size(220, 90)
        Me.FR4.TabIndex = 34
        Me.FR4.Text = "スタートロック"
        '
        'OPL0
        '
        Me.OPL0.AutoSize = True
        Me.OPL0.Location = New System.Drawing.Point(12, 20)
        Me.OPL0.Name = "OPL0"
        Me.OPL0.TabIndex = 35
        Me.OPL0.Text = "使用しない"
        '
        'OPL1
        '
        Me.OPL1.AutoSize = True
        Me.OPL1.Location = New System.Drawing.Point(12, 42)
        Me.OPL1.Name = "OPL1"
        Me.OPL1.TabIndex = 36
        Me.OPL1.Text = "右クリックで解除"
        '
        'OPL2
        '
        Me.OPL2.AutoSize = True
        Me.OPL2.Location = New System.Drawing.Point(12, 64)
        Me.OPL2.Name = "OPL2"
        Me.OPL2.TabIndex = 37
        Me.OPL2.Text = "中クリックで解除"
        '
        'CmdUpd
        '
        Me.CmdUpd.Location = New System.Drawing.Point(380, 438)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(100, 28)
        Me.CmdUpd.TabIndex = 38
        Me.CmdUpd.Text = "登録(&U)"
        '
        'S_rnd4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 478)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.FR4)
        Me.Controls.Add(Me.FR3)
        Me.Controls.Add(Me.FR2)
        Me.Controls.Add(Me.FR1)
        Me.Controls.Add(Me.CK9)
        Me.Controls.Add(Me.CK8)
        Me.Controls.Add(Me.CK7)
        Me.Controls.Add(Me.CK6)
        Me.Controls.Add(Me.CK5)
        Me.Controls.Add(Me.CK4)
        Me.Controls.Add(Me.CK3)
        Me.Controls.Add(Me.CK2)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.NUM6)
        Me.Controls.Add(Me.LBN6)
        Me.Controls.Add(Me.NUM5)
        Me.Controls.Add(Me.LBN5)
        Me.Controls.Add(Me.NUM4)
        Me.Controls.Add(Me.LBN4)
        Me.Controls.Add(Me.NUM3)
        Me.Controls.Add(Me.LBN3)
        Me.Controls.Add(Me.NUM2)
        Me.Controls.Add(Me.LBN2)
        Me.Controls.Add(Me.NUM1)
        Me.Controls.Add(Me.LBN1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "S_rnd4"
        Me.Text = "設定1－動作"
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FR1.ResumeLayout(False)
        Me.FR1.PerformLayout()
        Me.FR2.ResumeLayout(False)
        Me.FR2.PerformLayout()
        Me.FR3.ResumeLayout(False)
        Me.FR3.PerformLayout()
        Me.FR4.ResumeLayout(False)
        Me.FR4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LBN1 As System.Windows.Forms.Label
    Friend WithEvents NUM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBN2 As System.Windows.Forms.Label
    Friend WithEvents NUM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBN3 As System.Windows.Forms.Label
    Friend WithEvents NUM3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBN4 As System.Windows.Forms.Label
    Friend WithEvents NUM4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBN5 As System.Windows.Forms.Label
    Friend WithEvents NUM5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBN6 As System.Windows.Forms.Label
    Friend WithEvents NUM6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents CK2 As System.Windows.Forms.CheckBox
    Friend WithEvents CK3 As System.Windows.Forms.CheckBox
    Friend WithEvents CK4 As System.Windows.Forms.CheckBox
    Friend WithEvents CK5 As System.Windows.Forms.CheckBox
    Friend WithEvents CK6 As System.Windows.Forms.CheckBox
    Friend WithEvents CK7 As System.Windows.Forms.CheckBox
    Friend WithEvents CK8 As System.Windows.Forms.CheckBox
    Friend WithEvents CK9 As System.Windows.Forms.CheckBox
    Friend WithEvents FR1 As System.Windows.Forms.GroupBox
    Friend WithEvents OPS0 As System.Windows.Forms.RadioButton
    Friend WithEvents OPS1 As System.Windows.Forms.RadioButton
    Friend WithEvents OPS2 As System.Windows.Forms.RadioButton
    Friend WithEvents FR2 As System.Windows.Forms.GroupBox
    Friend WithEvents OPB0 As System.Windows.Forms.RadioButton
    Friend WithEvents OPB1 As System.Windows.Forms.RadioButton
    Friend WithEvents OPB2 As System.Windows.Forms.RadioButton
    Friend WithEvents FR3 As System.Windows.Forms.GroupBox
    Friend WithEvents OPR0 As System.Windows.Forms.RadioButton
    Friend WithEvents OPR1 As System.Windows.Forms.RadioButton
    Friend WithEvents OPR2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPR3 As System.Windows.Forms.RadioButton
    Friend WithEvents FR4 As System.Windows.Forms.GroupBox
    Friend WithEvents OPL0 As System.Windows.Forms.RadioButton
    Friend WithEvents OPL1 As System.Windows.Forms.RadioButton
    Friend WithEvents OPL2 As System.Windows.Forms.RadioButton
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
