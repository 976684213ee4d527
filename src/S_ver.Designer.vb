<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_ver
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
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LBID = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.CmdOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Location = New System.Drawing.Point(12, 12)
        Me.LB1.Name = "LB1"
        Me.LB1.TabIndex = 0
        Me.LB1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Text = "スロット型抽選ソフト"
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(38, 48)
        Me.LB2.Name = "LB2"
        Me.LB2.TabIndex = 1
        Me.LB2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Text = "SLLOT Ver6.12 for Windows 11/10"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Location = New System.Drawing.Point(41, 70)
        Me.LB3.Name = "LB3"
        Me.LB3.TabIndex = 2
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.ForeColor = System.Drawing.Color.Green
        Me.LB3.Text = "すろろっと"
        '
        'LBID
        '
        Me.LBID.AutoSize = True
        Me.LBID.Location = New System.Drawing.Point(14, 140)
        Me.LBID.Name = "LBID"
        Me.LBID.TabIndex = 3
        Me.LBID.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBID.Text = ""
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.Location = New System.Drawing.Point(13, 170)
        Me.LB7.Name = "LB7"
        Me.LB7.TabIndex = 4
        Me.LB7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Text = "Copyright (C) Valrenex.Ltd 1997-2023"
        '
        'CmdOK
        '
        Me.CmdOK.Location = New System.Drawing.Point(222, 200)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(90, 28)
        Me.CmdOK.TabIndex = 5
        Me.CmdOK.Text = "OK"
        Me.AcceptButton = Me.CmdOK
        '
        'S_ver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 240)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LBID)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "S_ver"
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents LBID As System.Windows.Forms.Label
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents CmdOK As System.Windows.Forms.Button
End Class
