''' <summary>
''' Form for editing ten integer weights (SpKaku) and a ReachCut value, and for showing each
''' weight's percentage share within its group. Load binds the NUM0–NUM9 spinners and LB0–LB9 labels
''' by name, reads settings through KanReadA and fills the controls. When focus leaves a spinner,
''' its value is written to SpKaku and KEISAN recomputes the shares. The update button copies every
''' spinner and NUMEX into the stored values and writes settings with KanSetA, while the init button
''' only restores defaults on screen.
''' </summary>
Public Class S_sp7

    Dim prenum As Integer
    ''' <summary>
    ''' Spinners in index order, filled in Load; position N edits weight slot N, and Lbxx(N) shows
    ''' that slot's share.
    ''' </summary>
    Dim Numx(9) As NumericUpDown
    Dim Lbxx(9) As Label

    '**********************************************************************
    '   更新処理
    '**********************************************************************
    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click

        ' Any runtime error during the update, whether in copying values or in writing settings,
        ' jumps to L0, which shows the error and closes the form.
        On Error GoTo L0

        Dim li_intMsgBox As Long

        li_intMsgBox = MsgBox("設定を登録しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo)
        If li_intMsgBox <> MsgBoxResult.Yes Then Exit Sub

        ' The screen values are stored before KanSetA runs, so the written settings include the
        ' current edits.
        Call up_data()
        '　環境設定書出し
        Call KanSetA()
        MsgBox("登録しました！")
        Me.Close()
        Exit Sub
    L0:
        li_intMsgBox = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

    '**********************************************************************
    '   データ表示
    '**********************************************************************
    Private Sub DL_DATA()


        For I = 0 To 9
            Numx(I).Value = A_main.SpKaku(I)
        Next
        NUMEX.Value = ReachCut

        For I = 0 To 9
            ' The labels show the stored SpKakuRL shares, which hold the result of the last KEISAN
            ' run.
            Lbxx(I).Text = Format(SpKakuRL(I), "##0.00") & "%"
        Next


    End Sub

    '**********************************************************************
    '   データ格納
    '**********************************************************************
    Private Sub up_data()
        For I = 0 To 9
            A_main.SpKaku(I) = Numx(I).Value
        Next
        ReachCut = NUMEX.Value
    End Sub

    '**********************************************************************
    '   初期化
    '**********************************************************************
    Private Sub CmdInit_Click(sender As Object, e As EventArgs) Handles CmdInit.Click
        SpKaku(0) = 20
        SpKaku(1) = 20
        SpKaku(2) = 20
        SpKaku(3) = 20
        SpKaku(4) = 10
        SpKaku(5) = 10
        SpKaku(6) = 25
        SpKaku(7) = 25
        SpKaku(8) = 25
        SpKaku(9) = 25

        For I = 0 To 9
            Numx(I).Value = A_main.SpKaku(I)
        Next
        ' Default ReachCut is 17; it is set on both the control and the variable, but nothing is
        ' saved until the update button is used.
        NUMEX.Value = 17
        ReachCut = 17

        ' With the defaults, slots 0–5 sum to 100, giving 20,20,20,20,10,10%; slots 6–9 sum to
        ' 100, giving 25% each.
        Call KEISAN()

    End Sub

    '**********************************************************************
    '   前画面表示に戻る
    '**********************************************************************
    Private Sub S_sp7_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp7_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim mn(9) As String
        Dim Lbn(9) As String
        Dim N As Short

        Try

            '       カスタムコントロール名を作成
            For N = 0 To 9
                mn(N) = "NUM" & N
                Lbn(N) = "LB" & N
            Next


            '     カスタムコントロールを読込
            For N = 0 To 9
                ' Lookup is by control name in the form's own Controls collection; an unfound name
                ' leaves Nothing, so AddHandler below throws and the Catch shows the message.
                Numx(N) = CType(Controls.Item(mn(N)), NumericUpDown)
                Lbxx(N) = CType(Controls.Item(Lbn(N)), Label)
            Next

            For N = 0 To 9
                AddHandler Numx(N).Enter, AddressOf Numx_Enter
                AddHandler Numx(N).KeyDown, AddressOf Numx_KeyDown
                AddHandler Numx(N).Validating, AddressOf Numx_Validating
            Next

            '　環境設定読込み

            Call KanReadA()


            ' Display runs after KanReadA, so the controls show the loaded settings.
            Call DL_DATA()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try


    End Sub


    '**********************************************************************
    '   再計算
    '**********************************************************************
    Private Sub KEISAN()
        Dim GokeiSp0 As Integer
        Dim GokeiSp1 As Integer
        Dim RWT(9) As Single
        'リーチ別割合計算
        GokeiSp0 = A_main.SpKaku(0) + A_main.SpKaku(1) + A_main.SpKaku(2) + A_main.SpKaku(3) + A_main.SpKaku(4) + A_main.SpKaku(5)
        ' Slots 0–5 and 6–9 form two groups, and each share is taken within its own group.
        GokeiSp1 = A_main.SpKaku(6) + A_main.SpKaku(7) + A_main.SpKaku(8) + A_main.SpKaku(9)
        For N = 0 To 5
            ' A group total of zero or less leaves that group's shares at 0, so no division by
            ' zero occurs and its labels show 0.00%.
            If GokeiSp0 <= 0 Then Exit For
            ' VB "/" gives a fractional result, e.g. weight 7 of total 30 gives 23.33%.
            RWT(N) = 100 * A_main.SpKaku(N) / GokeiSp0
        Next
        For N = 6 To 9
            If GokeiSp1 <= 0 Then Exit For
            RWT(N) = 100 * A_main.SpKaku(N) / GokeiSp1
        Next

        '              リーチ配分表示
        For N = 0 To 9
            Lbxx(N).Text = Format(RWT(N), "##0.00") & "%"
            SpKakuRL(N) = RWT(N)
        Next

    End Sub

    '******************************************************************************
    '       数値入力イベント
    '******************************************************************************
    Private Sub Numx_Enter(sender As Object, e As EventArgs)

        Dim IX As Integer

        IX = CtrlArr.GetIndex(sender, Numx)
        prenum = Numx(IX).Value
    End Sub

    '******************************************************************************
    '       キーが押された時の処理
    '******************************************************************************
    Private Sub Numx_KeyDown(sender As Object, e As KeyEventArgs)
        Dim IX As Integer


        IX = CtrlArr.GetIndex(sender, Numx)

        ' Enter or Down moves to the next spinner and from the last one to NUMEX; Up moves back
        ' and stops at the first.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then

            e.Handled = True
            If IX < 9 Then
                Numx(IX + 1).Focus()
            Else
                NUMEX.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True
            If IX > 0 Then
                Numx(IX - 1).Focus()
            End If
        End If

    End Sub


    Private Sub Numx_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)

        Dim IX As Integer

        IX = CtrlArr.GetIndex(sender, Numx)

        ' Validating fires as focus leaves, so shares refresh after each edit, but nothing is
        ' saved until update.
        SpKaku(IX) = Numx(IX).Value
        Call KEISAN()


    End Sub

End Class
