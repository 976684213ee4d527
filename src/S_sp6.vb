''' <summary>
''' Lets the user edit the settings for three flashing borders. Each border has three colours, a
''' flash interval, and a shared width, plus on/off options and one more numeric value. On load, the
''' shared settings are copied into nine colour boxes and the numeric and option controls by
''' DL_DATA. Each test button runs a timer that cycles its border's preview line through its three
''' colours. The register button copies the controls back through up_data before calling KanSet9.
''' The reset button rewrites the shared settings with fixed values and redisplays them, but saves
''' nothing until registration.
''' </summary>
Public Class S_sp6
    ''' <summary>
    ''' Per-border frame counters. Each stays in 0..2 and selects which of its group's three colours
    ''' the preview line shows.
    ''' </summary>
    Dim CNT1 As Short
    Dim CNT2 As Short
    Dim CNT3 As Short
    ''' <summary>
    ''' True while the matching test timer is running, so the same button alternates between start
    ''' and stop.
    ''' </summary>
    Dim TstR1 As Boolean
    Dim TstR2 As Boolean
    Dim TstR3 As Boolean
    Dim PicNM(8) As String
    ''' <summary>
    ''' Colour boxes in groups of three: 0..2 for border 1, 3..5 for border 2, 6..8 for border 3.
    ''' </summary>
    Dim PicBk(8) As PictureBox

    Private Sub S_sp6_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub S_sp6_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Dim i As Short

            For i = 0 To 8
                ' Names Picx0 to Picx8 must exist on the form, because the lookup below finds the
                ' boxes by name.
                PicNM(i) = "Picx" & i        'PictureBoxの設定
            Next

            For i = 0 To 8
                PicBk(i) = Controls.Item(PicNM(i))
            Next

            For i = 0 To 8
                AddHandler PicBk(i).Click, AddressOf PicBk_Click
            Next


            ' Stored settings must be read before DL_DATA copies them onto the controls.
            Call KanRead9()
            Call DL_DATA()
            '作業領域設定
            TM1.Enabled = False
            TM2.Enabled = False
            TM3.Enabled = False
            TstR1 = False
            TstR2 = False
            TstR3 = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub PicBk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Finds the position of the clicked box within PicBk, so a single handler serves all nine
        ' boxes.
        Dim Idx As Integer = CtrlArr.GetIndex(sender, PicBk)

        With Me.ColorDialog1
            .AllowFullOpen = True
            ' Seeds the dialog with the current colour, so cancelling leaves the box unchanged.
            .Color = Me.PicBk(Idx).BackColor
            If .ShowDialog() = DialogResult.OK Then
                Me.PicBk(Idx).BackColor = .Color
            End If
        End With
        ' Only the first colour of each group is mirrored to its preview line, which matches what
        ' DL_DATA shows while no test is running.
        Select Case Idx
            Case 0
                LineS1.BorderColor = PicBk(0).BackColor
            Case 3
                LineS2.BorderColor = PicBk(3).BackColor
            Case 6
                LineS3.BorderColor = PicBk(6).BackColor
        End Select

    End Sub

    Public Sub DL_DATA()
        Dim i As Integer

        '画面表示データセット
        For i = 0 To 8
            ' Stored colours use the Win32 format, and up_data writes them back with ToOle, so
            ' they round-trip.
            PicBk(i).BackColor = ColorTranslator.FromWin32(WakuCol(i))
        Next

        NUM1.Value = WakuInt1
        NUM2.Value = WakuInt2
        NUM3.Value = WakuInt3

        LineS1.BorderColor = PicBk(0).BackColor
        LineS2.BorderColor = PicBk(3).BackColor
        LineS3.BorderColor = PicBk(6).BackColor

        LineS1.BorderWidth = WakuW
        LineS2.BorderWidth = WakuW
        LineS3.BorderWidth = WakuW
        NUM4.Value = WakuW

        ' Setting OP1 here raises OP1_CheckedChanged. Because WakuUse is already True, no warning
        ' is shown.
        If WakuUse = True Then
            OP1.Checked = True
        Else
            OP2.Checked = True
        End If

        If StpFrsh = True Then
            OP3.Checked = True
        Else
            OP4.Checked = True
        End If

        NUM5.Value = DINT9

    End Sub

    Private Sub OP1_CheckedChanged(sender As Object, e As EventArgs) Handles OP1.CheckedChanged
        ' The warning appears only when switching from off to on. Setting WakuUse afterwards stops
        ' it repeating; OP2 clears the flag again.
        If WakuUse = False Then
            Dim ts1 As String = "点滅はＣＰＵのパワーを必要とします。"
            Dim ts2 As String = "間隔が短い場合は特に注意してください。"
            Dim ts3 As String = "点滅中にフリーズするようでしたら、間隔をあける、ドラムを小さくするなどの対処が必要です。"
            Dim ts4 As String = "(不具合ではありません)"
            Dim res As Long

            res = MsgBox(ts1 & vbNewLine & ts2 & vbNewLine & ts3 & vbNewLine & ts4, MsgBoxStyle.Information, "注意事項")
            WakuUse = True
        End If
    End Sub

    Private Sub OP2_CheckedChanged(sender As Object, e As EventArgs) Handles OP2.CheckedChanged
        WakuUse = False
    End Sub

    Private Sub TM1_Tick(sender As Object, e As EventArgs) Handles TM1.Tick


        ' Cycles 0,1,2,0,… For example, when CNT1 is 2 the next tick sets it to 0 and shows
        ' PicBk(0).
        If CNT1 < 2 Then
            CNT1 = CShort(CNT1 + 1)
        Else
            CNT1 = 0
        End If
        LineS1.BorderColor = PicBk(CNT1).BackColor

    End Sub

    Private Sub TM2_Tick(sender As Object, e As EventArgs) Handles TM2.Tick

        If CNT2 < 2 Then
            CNT2 = CShort(CNT2 + 1)
        Else
            CNT2 = 0
        End If

        ' The offset of 3 keeps border 2 on boxes 3..5.
        LineS2.BorderColor = PicBk(CNT2 + 3).BackColor

    End Sub

    Private Sub TM3_Tick(sender As Object, e As EventArgs) Handles TM3.Tick

        If CNT3 < 2 Then
            CNT3 = CShort(CNT3 + 1)
        Else
            CNT3 = 0
        End If

        ' The offset of 6 keeps border 3 on boxes 6..8.
        LineS3.BorderColor = PicBk(CNT3 + 6).BackColor

    End Sub

    Private Sub NUM4_ValueChanged(sender As Object, e As EventArgs) Handles NUM4.ValueChanged
        ' Applies the width live to the previews; the stored width changes only in up_data.
        LineS1.BorderWidth = NUM4.Value
        LineS2.BorderWidth = NUM4.Value
        LineS3.BorderWidth = NUM4.Value
    End Sub

    Private Sub CmdTst1_Click(sender As Object, e As EventArgs) Handles CmdTst1.Click
        If (TstR1 = False) Then
            TstR1 = True
            ' The interval is the control value times 10 ms, so a value of 20 gives a 200 ms flash
            ' step.
            TM1.Interval = NUM1.Value * 10           'タイマの間隔を設定
            TM1.Enabled = True     'タイマを有効にする
            CmdTst1.Text = "STOP"
        Else
            CmdTst1.Text = "テスト"
            TstR1 = False
            TM1.Enabled = False     'タイマを無効にする
        End If
    End Sub

    Private Sub CmdTst2_Click(sender As Object, e As EventArgs) Handles CmdTst2.Click
        If (TstR2 = False) Then
            TstR2 = True
            TM2.Interval = NUM2.Value * 10           'タイマの間隔を設定
            TM2.Enabled = True     'タイマを有効にする
            CmdTst2.Text = "STOP"
        Else
            CmdTst2.Text = "テスト"
            TstR2 = False
            TM2.Enabled = False     'タイマを無効にする
        End If
    End Sub

    Private Sub CmdTst3_Click(sender As Object, e As EventArgs) Handles CmdTst3.Click
        If (TstR3 = False) Then
            TstR3 = True
            TM3.Interval = NUM3.Value * 10           'タイマの間隔を設定
            TM3.Enabled = True     'タイマを有効にする
            CmdTst3.Text = "STOP"
        Else
            CmdTst3.Text = "テスト"
            TstR3 = False
            TM3.Enabled = False     'タイマを無効にする
        End If
    End Sub

    ''' <summary>
    ''' Restores fixed defaults into the shared settings and redisplays them. Nothing is saved
    ''' unless registration follows.
    ''' </summary>
    Private Sub CmdInit_Click(sender As Object, e As EventArgs) Handles CmdInit.Click
        WakuInt1 = 20
        WakuInt2 = 10
        WakuInt3 = 5

        WakuCol(0) = &H800000
        WakuCol(1) = &HA20000
        WakuCol(2) = &HFF0000
        WakuCol(3) = &HFF&
        WakuCol(4) = &H804000
        WakuCol(5) = &H4080
        WakuCol(6) = &HFF00&
        WakuCol(7) = &HFFFF&
        WakuCol(8) = &HFF&

        WakuW = 16
        WakuUse = False
        DINT9 = 10
        StpFrsh = False
        DINT9 = 10

        Call DL_DATA()

    End Sub

    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
        '更新処理
        On Error GoTo L0


        Dim res As Long
        res = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information)

        ' Answering No leaves the stored settings untouched and keeps the form open.
        If res = vbNo Then
            Exit Sub
        End If

        ' The controls must be copied into the shared settings before KanSet9 runs.
        Call up_data()
        Call KanSet9()
        MsgBox("登録しました！")

        Me.Close()
        Exit Sub

' Any error during the update or save lands here; the form then closes without retrying.
L0:
        '終了
        res = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()


    End Sub
    Private Sub up_data()
        Dim i As Integer

        ' WakuUse is re-derived from the option button, overriding any value left by the change
        ' handlers.
        If OP1.Checked = True Then
            WakuUse = True
        Else
            WakuUse = False
        End If

        For i = 0 To 8
            WakuCol(i) = ColorTranslator.ToOle(PicBk(i).BackColor)
        Next

        WakuInt1 = NUM1.Value
        WakuInt2 = NUM2.Value
        WakuInt3 = NUM3.Value
        WakuW = NUM4.Value

        If OP3.Checked = True Then
            StpFrsh = True
        Else
            StpFrsh = False
        End If

        DINT9 = NUM5.Value

    End Sub

End Class
