<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_f1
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
        Me.Cmdbkup = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Label14 = New System.Windows.Forms.Label
        Me.TXT1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TXT2 = New System.Windows.Forms.TextBox
        Me.CmdRes = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Cmdbkup
        '
        Me.Cmdbkup.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmdbkup.Location = New System.Drawing.Point(703, 13)
        Me.Cmdbkup.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmdbkup.Name = "Cmdbkup"
        Me.Cmdbkup.Size = New System.Drawing.Size(88, 25)
        Me.Cmdbkup.TabIndex = 144
        Me.Cmdbkup.Text = "保存(&S)"
        Me.Cmdbkup.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(13, 15)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 15)
        Me.Label14.TabIndex = 158
        Me.Label14.Text = "保存ファイル"
        '
        'TXT1
        '
        Me.TXT1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(131, 13)
        Me.TXT1.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(533, 22)
        Me.TXT1.TabIndex = 157
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 59)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 15)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "読込ファイル"
        '
        'TXT2
        '
        Me.TXT2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT2.Location = New System.Drawing.Point(131, 59)
        Me.TXT2.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(533, 22)
        Me.TXT2.TabIndex = 159
        '
        'CmdRes
        '
        Me.CmdRes.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdRes.Location = New System.Drawing.Point(703, 59)
        Me.CmdRes.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdRes.Name = "CmdRes"
        Me.CmdRes.Size = New System.Drawing.Size(88, 25)
        Me.CmdRes.TabIndex = 161
        Me.CmdRes.Text = "読込(&R)"
        Me.CmdRes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 107)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(476, 15)
        Me.Label2.TabIndex = 162
        Me.Label2.Text = "環境設定の保存/読込をします。画像とサウンドの保存場所に注意してください。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 134)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(296, 15)
        Me.Label3.TabIndex = 163
        Me.Label3.Text = "読込で保存時と違っていた場合は誤動作します。"
        '
        'S_f1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 171)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmdRes)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.Cmdbkup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_f1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "プレイ‐設定ファイル"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cmdbkup As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents CmdRes As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
