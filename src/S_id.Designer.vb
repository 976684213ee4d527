<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_id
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
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(234, 245)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 27)
        Me.CmdUpd.TabIndex = 4
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'TXT5
        '
        Me.TXT5.BackColor = System.Drawing.SystemColors.Window
        Me.TXT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT5.Location = New System.Drawing.Point(18, 92)
        Me.TXT5.Multiline = True
        Me.TXT5.Name = "TXT5"
        Me.TXT5.ReadOnly = True
        Me.TXT5.Size = New System.Drawing.Size(304, 57)
        Me.TXT5.TabIndex = 26
        Me.TXT5.TabStop = False
        '
        'TXT3
        '
        Me.TXT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT3.Location = New System.Drawing.Point(117, 54)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(205, 22)
        Me.TXT3.TabIndex = 1
        '
        'TXT1
        '
        Me.TXT1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(117, 14)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.ReadOnly = True
        Me.TXT1.Size = New System.Drawing.Size(205, 22)
        Me.TXT1.TabIndex = 24
        Me.TXT1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 15)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "ユーザーＩＤ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 15)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "識別コード"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(19, 185)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 15)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "サブマニュアル"
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB6.Location = New System.Drawing.Point(20, 210)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(255, 13)
        Me.LB6.TabIndex = 37
        Me.LB6.Text = "http://www.valrenex.example/xxxxx/xxxxxx.html"
        '
        'S_id
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 284)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.TXT5)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_id"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ユーザーＩＤ　(すろろっと Ver6)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents TXT5 As System.Windows.Forms.TextBox
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LB6 As System.Windows.Forms.Label
End Class
