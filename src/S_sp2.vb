''' <summary>
''' Edits a table of 18 picture slots whose file paths and in-use flags live in the A_main.AtaGam
''' and A_main.Atause arrays, indexed 0 to 17 in step with the PicBk boxes. On load, settings are
''' read through A_main and A_kankyou, the boxes are bound and a slot counts as used only if its
''' file exists. Clicking a box selects it in Gindex: a middle click opens Ut01 full-screen, a left
''' click picks a new file and a right click shows file details. The clear buttons change only the
''' in-memory arrays, and only CmdUpd writes them back through A_kankyou.KanSet5.
''' </summary>
Public Class S_sp2

    ''' <summary>
    ''' Holds -99 until a box is clicked, and CmdClr1 uses that value to detect that nothing is
    ''' selected.
    ''' </summary>
    Dim Gindex As Int16                     '現在選択中のpictureBOXのインデックスを入れておく
    ''' <summary>
    ''' Bounds 0 to 17 give 18 elements, and each position matches the same index in A_main.AtaGam
    ''' and A_main.Atause.
    ''' </summary>
    Dim PicBk(17) As PictureBox             '画像表示枠のピクチャーボックスオブジェクトを押し込んでおく

    '閉じる
    Private Sub S_sp2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        '開放
        Me.Dispose()

    End Sub

    'フォーム ロード
    Private Sub S_sp2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '２．処理
        Try

            '管理ファイル読込
            Call A_main.KanriRead()

            '設定開始
            '環境ファイル読込(管理のインデックスを使用)
            Call A_kankyou.KanRead4()
            Call A_kankyou.KanRead5()                                       'ゲーム内背景画像

            '表示枠オブジェクト(ピクチャボックス）
            Dim Buf As String
            ' Controls are looked up by the names PIC0 to PIC17, so a missing name leaves Nothing
            ' here and the AddHandler below throws into the Catch.
            For UConndort1 As Int16 = 0 To 17
                Buf = "PIC" & UConndort1
                PicBk(UConndort1) = Me.Controls(Buf)
            Next

            '表示枠オブジェクト(ピクチャボックス）にマウスイベントを登録しておく
            For UConndort1 As Int16 = 0 To 17
                ' All 18 boxes share one handler, which works out the clicked box from sender.
                AddHandler PicBk(UConndort1).MouseClick, AddressOf PicBk_MouseClick
            Next

            LB101.Text = "画面解像度 " & A_main.GAM_W & "×" & A_main.GAM_H
            ' Sentinel meaning no selection yet.
            Gindex = -99                                    'クリア

            '使用当りデータ数の表示
            '　環境ファイルの
            LBH1.Text = A_main.Drm_suu

            '表示項目の設定
            Call GamSet()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try

    End Sub

    '画像編集に必要なデータの設定
    Private Sub GamSet()

        ' Any failure below, such as a file that exists but cannot be read as an image, shows the
        ' message at ErrorHandler and closes the form.
        On Error GoTo ErrorHandler

        '使用するデータの選別
        For UConndort1 As Int16 = 0 To 17

            'ファイルがあればOKにしておく
            If System.IO.File.Exists(A_main.AtaGam(UConndort1)) = True Then
                ' A slot is marked used only if its path exists now, so a stale path stays in
                ' AtaGam but the slot shows no image.
                A_main.Atause(UConndort1) = 1
            Else
                A_main.Atause(UConndort1) = 0
            End If

        Next
        '画像の設定
        For UConndort1 As Int16 = 0 To 17
            If A_main.Atause(UConndort1) = 1 Then
                ' Backslashes in the stored path are turned into forward slashes before the file
                ' is loaded.
                PicBk(UConndort1).Image = New Bitmap(System.Drawing.Image.FromFile(A_main.AtaGam(UConndort1).Replace("\", "/")))
            End If
        Next

        '大きさを調整
        For UConndort1 As Int16 = 0 To 17
            ' Every box takes its height from the width of PicBk(0) and the GAM_H to GAM_W ratio,
            ' for example 160 × (1080 / 1920) = 90.
            PicBk(UConndort1).Height = PicBk(0).Width * (CDbl(A_main.GAM_H) / CDbl(A_main.GAM_W))
        Next


        ' Placeholder text stays until a slot is clicked and FileProHyo fills in real values.
        LB11.Text = "ファイル名 :　-"
        LB12.Text = "ファイルサイズ : -"
        LB13.Text = "**** × ****"
        LB14.Text = "**** × ****"
        Exit Sub

ErrorHandler:
        Dim Ret As Long
        Ret = MsgBox("画像の表示ができません。", vbExclamation, "登録データの不正")
        Close()

    End Sub

    '複数画像BOXのクリック
    Private Sub PicBk_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        'クリック箇所のインデックスを求める。通常は押されたオブジェクトは登録されているので０以外も対象となる。
        Dim Index As Integer = A_uty.CtrlArr.GetIndex(sender, PicBk)

        'インデックスの押し込み
        Gindex = Index

        '画像BOXの影を付ける
        For UConndort1 As Int16 = 0 To 17
            ' All boxes are reset first so that only the clicked box keeps the FixedSingle border.
            PicBk(UConndort1).BorderStyle = BorderStyle.Fixed3D
        Next

        '影を落とす
        PicBk(Index).BorderStyle = BorderStyle.FixedSingle

        '中心クリック時
        '　選択中画像の全画面表示処理
        If e.Button = Windows.Forms.MouseButtons.Middle Then

            'すべてのラベルをクリアして全画面表示
            Call FileProHyo()

            'ファイル有りなら全画面表示
            If A_main.Atause(Gindex) = 1 Then

                '開始時全画面ｵﾌﾟｼｮﾝ
                A_main.GamHyoFlg3 = 0
                A_main.AtaGamFT = A_main.AtaGam(Gindex)
                ' The path is passed to Ut01 through AtaGamFT, and ShowDialog blocks until that
                ' form closes.
                My.Forms.Ut01.ShowDialog()

            End If

        End If

        '相手のマウスイベントの判断
        'クリック時の条件
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click only refreshes the detail labels.
            Call FileProHyo()
        End If

        'クリック時の条件
        If e.Button = Windows.Forms.MouseButtons.Left Then

            'ファイル選択(ダイアログの表示)
            Call GamFileSel()

            'ラベル等に文章をセット
            Call FileProHyo()
        End If


    End Sub

    'ラベルのセット（クリック時）
    Private Sub FileProHyo()

        LB11.Text = "ファイル名 :　-"
        LB12.Text = "ファイルサイズ : -"
        LB13.Text = "****×****"
        LB14.Text = "****×****"
        ' The number shown is 1-based, so slot index 0 appears as №1.
        LB10.Text = "№" & (Gindex + 1)

        'クリックされたオブジェクト(Gindex)の状況に合わせて処理を行う
        If A_main.Atause(Gindex) = 1 Then

            LB11.Text = "ファイル名 : " & A_main.AtaGam(Gindex)
            ' The "#,###" format adds digit grouping, so 1234567 becomes "1,234,567".
            LB12.Text = "ファイルサイズ : " & Format(FileLen(A_main.AtaGam(Gindex)), "#,###") & " Byte"

            '現在のBOXサイズ
            PIC99.Image = New Bitmap(System.Drawing.Image.FromFile(A_main.AtaGam(Gindex).Replace("\", "/")))

            '画像データの大きさを管理（-2はボーダー部を削っている)
            Dim W1 As Long = PIC99.Width - 2
            ' The sizes come from the PIC99 box rather than from the image's pixel count, less 2
            ' for the border.
            Dim H1 As Long = PIC99.Height - 2

            LB13.Text = W1 & "×" & H1
            ' The ratio is taken against the game resolution, for example 960 / 1920 gives
            ' "0.500".
            LB14.Text = Format(W1 / A_main.GAM_W, "0.000") & "×" & Format(H1 / A_main.GAM_H, "0.000") & " (倍)"

        End If

    End Sub

    'ファイルの選択
    Private Sub GamFileSel()

        ''ファイルダイアログ処理
        Dim ofd As New OpenFileDialog()

        With ofd
            ' The dialog opens in the folder taken from the selected slot's current path.
            .InitialDirectory = DirOf(A_main.AtaGam(Gindex))
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            ' On Cancel the slot's path, flag and image stay unchanged.
            If (ofd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                'ファイルが有ったら選択に変換しておく
                A_main.AtaGam(Gindex) = ofd.FileName
                A_main.Atause(Gindex) = 1
                PicBk(Gindex).Image = New Bitmap(System.Drawing.Image.FromFile(A_main.AtaGam(Gindex).Replace("\", "/")))             '画像の表示
            End If
        End With

        ' Pending window messages are processed before the caller refreshes the labels.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    '更新処理
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click

        On Error GoTo ErrorHandler

        Dim Ret As Long
        Ret = MsgBox("設定を登録しますか？", vbInformation + vbYesNo, "確認")
        ' Any answer other than Yes aborts without saving.
        If Ret <> vbYes Then Exit Sub

        '環境ファイル書込(管理のインデックスを使用)
        Call A_kankyou.KanSet5()

        MsgBox("登録しました。")
        ' Closing the form raises FormClosed, and that handler disposes the form.
        Close()
        Exit Sub

ErrorHandler:
        ' If KanSet5 fails, this message is shown and the form still closes.
        Ret = MsgBox("データが不正です。", vbExclamation, "登録時エラー")
        Close()

    End Sub

    'クリーア１
    Private Sub CmdClr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr1.Click

        Dim Ret As Int16
        ' Without a prior click, Gindex would be -99 and not a valid index.
        If Gindex = -99 Then
            Ret = MsgBox("画像が選択されていません！", MsgBoxStyle.Information, "未選択")
            Exit Sub
        End If
        Ret = MsgBox("NO-" & Gindex + 1 & "の画像をクリアしますか？", MsgBoxStyle.Information + vbYesNo, "確認")
        If Ret <> vbYes Then Exit Sub
        ' The clear changes memory only, and it is written to the settings only if CmdUpd is used
        ' afterwards.
        A_main.AtaGam(Gindex) = ""
        PicBk(Gindex).Image = Nothing
        A_main.Atause(Gindex) = 0

    End Sub

    'クリーア２
    Private Sub CmdClr2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr2.Click
        Dim Ret As Int16
        Dim Index As Int16

        Ret = MsgBox("すべての画像をクリアしますか？", MsgBoxStyle.Information + vbYesNo, "確認")
        If Ret <> vbYes Then Exit Sub

        ' Every slot is emptied in the same way as the single-slot clear.
        For Index = 0 To 17
            A_main.AtaGam(Index) = ""
            PicBk(Index).Image = Nothing
            A_main.Atause(Index) = 0
        Next


    End Sub

    Private Sub PIC14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PIC14.Click

    End Sub

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
