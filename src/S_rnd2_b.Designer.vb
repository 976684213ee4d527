<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd2_b
    Inherits S_rnd2_a

    'S_rnd2_a の画面に、本数帯の見出しを付けます。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Label9.Text = "開始番号"
        Me.Label10.Text = "終了番号"
        Me.Label11.Text = "開始番号"
        Me.Label12.Text = "終了番号"
        Me.Name = "S_rnd2_b"
        Me.Text = "設定1－確率調整－本数帯"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
