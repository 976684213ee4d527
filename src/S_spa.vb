' Edits a set of speed and interval parameters held in shared variables. On load, the values are
' copied into numeric controls, and each of the three top-speed boxes shows a DOT figure equal to
' 10 * DRM_H divided by the speed. The buttons copy the controls back through Up_Data and then
' call KanSetH. They then either register the settings or open SltDrmSp modally with DrmTstMode
' set to 1, 2 or 3. A top speed is refused while its DOT figure exceeds Int(0.5 + DRM_H / 2), and
' Gam_H shows the user the resulting minimum speed.
Imports System.ComponentModel

Public Class S_spa
    Private Sub S_spa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LB4.Text = ""
            LB5.Text = ""
            LB6.Text = ""

            ' KanReadH runs before Dl_Data, which reads the shared values into the controls.
            Call KanReadH()
            Call Dl_Data()
            Call Gam_H()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try

    End Sub
    Private Sub Gam_H()
        Dim A0 As Long
        Dim A3 As Long
        ' A0 is the smallest speed the validators accept. With DRM_H = 100, Int(50.5) = 50 and A0
        ' = Int(1000 / 50) = 20. A3 = Int(1000 / 20) = 50 is the DOT figure at that speed, the
        ' same as the validators' limit.
        A0 = Int(10 * DRM_H / Int(0.5 + DRM_H / 2))
        A3 = Int((10 * DRM_H) / A0)
        LB3.Text = A0 & "以上" & "   MAX " & A3 & "DOT"
    End Sub
    Private Sub Dl_Data()

        NUN1.Text = 回転間隔1
        NUN2.Text = 回転間隔2
        NUN3.Text = 回転間隔3

        NUN4.Text = 最高速度1
        NUN5.Text = 最高速度2
        NUN6.Text = 最高速度3
        NUN7.Text = 加速度
        NUN8.Text = 減速度
        NUN9.Text = 動作間隔
        ' Format "###" rounds to a whole number. For example, DRM_H = 100 with 最高速度1 = 41 gives
        ' 1000 / 41 ≈ 24.4, shown as "24 DOT".
        LB4.Text = Format(10 * DRM_H / 最高速度1, "###") & " DOT"
        LB5.Text = Format(10 * DRM_H / 最高速度2, "###") & " DOT"
        LB6.Text = Format(10 * DRM_H / 最高速度3, "###") & " DOT"

    End Sub
    ''' <summary>
    ''' Assigns each control's Text back to its shared variable with implicit conversion; every
    ''' button that calls KanSetH runs this first.
    ''' </summary>
    Private Sub Up_Data()

        回転間隔1 = NUN1.Text
        回転間隔2 = NUN2.Text
        回転間隔3 = NUN3.Text
        最高速度1 = NUN4.Text
        最高速度2 = NUN5.Text
        最高速度3 = NUN6.Text
        加速度 = NUN7.Text
        減速度 = NUN8.Text
        動作間隔 = NUN9.Text

    End Sub

    Private Sub CmdS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS.Click

        最高速度1 = 41
        最高速度2 = 47
        最高速度3 = 53

        回転間隔1 = 13
        回転間隔2 = 14
        回転間隔3 = 16

        加速度 = 2
        減速度 = 1

        ' The defaults go into both the variables and the controls, but 動作間隔 is set only in NUN9,
        ' so its variable changes only when a later Up_Data copies it.
        NUN1.Text = 13
        NUN2.Text = 14
        NUN3.Text = 16

        NUN4.Text = 41
        NUN5.Text = 47
        NUN6.Text = 53

        NUN7.Text = 2
        NUN8.Text = 1
        NUN9.Text = 30

        Const WW = "初期値は標準的なWindwos10/11のPCで想定される値です。"
        Const WW2 = "自動設定後に任意に調整されることをお勧めします。"
        Dim A0
        A0 = MsgBox(WW + vbCrLf + WW2, MsgBoxStyle.Information, "確認")

    End Sub

    Private Sub CmdA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdA.Click
        Call Up_Data()
        Call KanSetH()
        ' DrmTstMode is set before the dialog opens, and ShowDialog blocks this form until
        ' SltDrmSp closes.
        DrmTstMode = 1
        SltDrmSp.ShowDialog()
    End Sub

    Private Sub CmdTst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst.Click
        Call Up_Data()
        Call KanSetH()
        DrmTstMode = 3
        SltDrmSp.ShowDialog()
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' Any error from Up_Data's conversions or from KanSetH jumps to MUP. The form closes after
        ' success or failure; only a No answer keeps it open.
        On Error GoTo MUP
        Dim A0
        A0 = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If A0 <> vbYes Then
            Exit Sub
        End If
        Call Up_Data()
        Call KanSetH()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
MUP:
        A0 = MsgBox("データが不正です。(登録)", MsgBoxStyle.Exclamation)
        Me.Close()
    End Sub
    Private Sub NUN4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NUN4.Validating
        Dim A0 As Long
        Dim A1 As Double

        ' With DRM_H = 100 the limit is 50. A speed of 19 gives 1000 / 19 ≈ 52.6 and is refused,
        ' with e.Cancel keeping focus in the box; 20 gives exactly 50 and passes.
        A0 = Int(0.5 + DRM_H / 2)
        A1 = 10 * DRM_H / NUN4.Value

        If A1 > A0 Then
            A0 = MsgBox("制限を超えています。", MsgBoxStyle.Information, "制限")
            e.Cancel = True
        End If
    End Sub

    Private Sub NUN4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUN4.ValueChanged
        ' Refreshes the DOT label as the value changes, using the same formula as Dl_Data.
        LB4.Text = Format(10 * DRM_H / NUN4.Value, "###") & " DOT"
    End Sub

    Private Sub NUN5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NUN5.Validating
        Dim A0 As Long
        Dim A1 As Double

        ' Same limit as NUN4, applied to the second top speed.
        A0 = Int(0.5 + DRM_H / 2)
        A1 = 10 * DRM_H / NUN5.Value

        If A1 > A0 Then
            A0 = MsgBox("制限を超えています。", MsgBoxStyle.Information, "制限")
            e.Cancel = True
        End If
    End Sub

    Private Sub NUN5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUN5.ValueChanged
        LB5.Text = Format(10 * DRM_H / NUN5.Value, "###") & " DOT"
    End Sub

    Private Sub NUN6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NUN6.Validating
        Dim A0 As Long
        Dim A1 As Double

        ' Same limit as NUN4, applied to the third top speed.
        A0 = Int(0.5 + DRM_H / 2)
        A1 = 10 * DRM_H / NUN6.Value

        If A1 > A0 Then
            A0 = MsgBox("制限を超えています。", MsgBoxStyle.Information, "制限")
            e.Cancel = True
        End If
    End Sub

    Private Sub NUN6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUN6.ValueChanged
        LB6.Text = Format(10 * DRM_H / NUN6.Value, "###") & " DOT"
    End Sub

    Private Sub CmdTst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst2.Click
        Call Up_Data()
        Call KanSetH()
        ' Like the other test buttons, this hands the on-screen values to KanSetH before opening
        ' SltDrmSp, here in mode 2.
        DrmTstMode = 2
        SltDrmSp.ShowDialog()
    End Sub


End Class
