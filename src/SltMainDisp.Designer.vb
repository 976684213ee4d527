<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SltMainDisp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SltMainDisp))
        Me.CmdSample = New System.Windows.Forms.Label()
        Me.Drmg2 = New System.Windows.Forms.PictureBox()
        Me.Drmg1 = New System.Windows.Forms.PictureBox()
        Me.Drmg0 = New System.Windows.Forms.PictureBox()
        Me.PicBack = New System.Windows.Forms.PictureBox()
        Me.DispTmr = New System.Windows.Forms.Timer(Me.components)
        Me.SndTmr = New System.Windows.Forms.Timer(Me.components)
        Me.WaitTmr = New System.Windows.Forms.Timer(Me.components)
        Me.WakuTmr = New System.Windows.Forms.Timer(Me.components)
        Me.LBCHECK = New System.Windows.Forms.Label()
        Me.LMASK2 = New System.Windows.Forms.Label()
        Me.LMASK1 = New System.Windows.Forms.Label()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.TMR_BK3 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Drmg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdSample
        '
        Me.CmdSample.BackColor = System.Drawing.Color.White
        Me.CmdSample.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CmdSample.ForeColor = System.Drawing.Color.Black
        Me.CmdSample.Location = New System.Drawing.Point(253, 352)
        Me.CmdSample.Name = "CmdSample"
        Me.CmdSample.Size = New System.Drawing.Size(365, 24)
        Me.CmdSample.TabIndex = 31
        Me.CmdSample.Text = "*** 試用版のテスト中 ***"
        Me.CmdSample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Drmg2
        '
        Me.Drmg2.Location = New System.Drawing.Point(784, 276)
        Me.Drmg2.Name = "Drmg2"
        Me.Drmg2.Size = New System.Drawing.Size(56, 48)
        Me.Drmg2.TabIndex = 26
        Me.Drmg2.TabStop = False
        '
        'Drmg1
        '
        Me.Drmg1.Location = New System.Drawing.Point(706, 276)
        Me.Drmg1.Name = "Drmg1"
        Me.Drmg1.Size = New System.Drawing.Size(56, 48)
        Me.Drmg1.TabIndex = 25
        Me.Drmg1.TabStop = False
        '
        'Drmg0
        '
        Me.Drmg0.Location = New System.Drawing.Point(633, 276)
        Me.Drmg0.Name = "Drmg0"
        Me.Drmg0.Size = New System.Drawing.Size(56, 48)
        Me.Drmg0.TabIndex = 24
        Me.Drmg0.TabStop = False
        '
        'PicBack
        '
        Me.PicBack.Location = New System.Drawing.Point(317, 105)
        Me.PicBack.Name = "PicBack"
        Me.PicBack.Size = New System.Drawing.Size(372, 127)
        Me.PicBack.TabIndex = 23
        Me.PicBack.TabStop = False
        '
        'WaitTmr
        '
        Me.WaitTmr.Interval = 1000
        '
        'LBCHECK
        '
        Me.LBCHECK.AutoSize = True
        Me.LBCHECK.BackColor = System.Drawing.Color.White
        Me.LBCHECK.Location = New System.Drawing.Point(36, 30)
        Me.LBCHECK.Name = "LBCHECK"
        Me.LBCHECK.Size = New System.Drawing.Size(76, 12)
        Me.LBCHECK.TabIndex = 32
        Me.LBCHECK.Text = "チェック用ラベル"
        Me.LBCHECK.Visible = False
        '
        'LMASK2
        '
        Me.LMASK2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LMASK2.Location = New System.Drawing.Point(631, 420)
        Me.LMASK2.Name = "LMASK2"
        Me.LMASK2.Size = New System.Drawing.Size(105, 38)
        Me.LMASK2.TabIndex = 34
        Me.LMASK2.Text = "LMASK2"
        '
        'LMASK1
        '
        Me.LMASK1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LMASK1.Location = New System.Drawing.Point(631, 358)
        Me.LMASK1.Name = "LMASK1"
        Me.LMASK1.Size = New System.Drawing.Size(105, 31)
        Me.LMASK1.TabIndex = 33
        Me.LMASK1.Text = "LMASK1"
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PIC1.Location = New System.Drawing.Point(380, 396)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(81, 61)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 35
        Me.PIC1.TabStop = False
        Me.PIC1.Visible = False
        '
        'TMR_BK3
        '
        '
        'SltMainDisp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(868, 497)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.LMASK2)
        Me.Controls.Add(Me.LMASK1)
        Me.Controls.Add(Me.LBCHECK)
        Me.Controls.Add(Me.CmdSample)
        Me.Controls.Add(Me.Drmg2)
        Me.Controls.Add(Me.Drmg1)
        Me.Controls.Add(Me.Drmg0)
        Me.Controls.Add(Me.PicBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SltMainDisp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.Drmg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdSample As System.Windows.Forms.Label
    Friend WithEvents Drmg2 As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg1 As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBack As System.Windows.Forms.PictureBox
    Friend WithEvents DispTmr As System.Windows.Forms.Timer
    Friend WithEvents SndTmr As System.Windows.Forms.Timer
    Friend WithEvents WaitTmr As System.Windows.Forms.Timer
    Friend WithEvents WakuTmr As System.Windows.Forms.Timer
    Friend WithEvents LBCHECK As System.Windows.Forms.Label
    Friend WithEvents LMASK2 As System.Windows.Forms.Label
    Friend WithEvents LMASK1 As System.Windows.Forms.Label
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents TMR_BK3 As System.Windows.Forms.Timer
End Class
