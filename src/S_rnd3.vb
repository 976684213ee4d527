''' <summary>
''' Lets the user assign up to 16 images to one drum set, picked by DrmSetFlg as left, middle or
''' right, and builds them into one vertical strip bitmap saved as a BMP. Load reads the stored
''' settings, binds the 16 picture boxes, sizes a square drum cell from the screen size and shows
''' the image files that exist. Clicking a box selects it: a left click picks a file, a middle click
''' opens Ut01. Registering, or the one-time resize in Shown, runs Drm_Pict_Set and then
''' DRM_PICT_SAVE, which report failure through PUT_CANCEL, and writes settings with KanriWrite only
''' when neither cancelled.
''' </summary>
Public Class S_rnd3
    Dim SELPIC As Integer                   '選択画像番号
    ''' <summary>
    ''' Set to True by Drm_Pict_Set or DRM_PICT_SAVE when the strip is not built or not saved; each
    ''' caller resets it to False after checking, so the next attempt starts clear.
    ''' </summary>
    Dim PUT_CANCEL As Boolean               'キャンセル
    Dim PRE_DRM_SUU As Integer              '前回ドラム数
    Dim RE_START As Boolean
    Dim PreDat As Integer
    ''' <summary>
    ''' Index of the last clicked box, shared by the click, file-pick and clear handlers; it is 0
    ''' until the first click.
    ''' </summary>
    Dim Gindex As Short

    ''' <summary>
    ''' Whether the file at PFNM exists for each slot; rebuilt by Gamen_Set.
    ''' </summary>
    Dim Gexists(15) As Boolean               '画像変数   2015/4/26

    ''' <summary>
    ''' Filled in Load from the controls named Pic0 to Pic15, so index n matches PFNM slot n.
    ''' </summary>
    Dim PicBk(15) As PictureBox             '画像表示用ボックス3（左）

    Private Sub S_rnd3_FormClosed(ByVal sender As System.Object, _
                                     ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                     Handles Me.FormClosed
        Me.Dispose()

    End Sub

    Private Sub S_rnd3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim PIC As String
        Dim Idx As Short
        Try
            KanriRead()
            KanReadG()

            For Idx = 0 To 15
                PIC = "Pic" & CStr(Idx)
                ' A name with no matching control gives Nothing, and the AddHandler below then
                ' throws into the Catch.
                PicBk(Idx) = Controls(PIC)
                Gexists(Idx) = False
            Next
            For Idx = 0 To 16 - 1
                AddHandler PicBk(Idx).MouseClick, AddressOf PicBk_MouseClick
            Next Idx

            '表題書き込み
            Select Case DrmSetFlg
                ' Only set 0 lets the drum count be edited; for sets 1 and 2 the spinner is
                ' disabled.
                Case 0
                    NUN1.Enabled = True
                    If DrmUse3 = True Then
                        Me.Text = "設定1－ドラム画像－左"
                    Else
                        Me.Text = "設定1－ドラム画像"
                    End If

                Case 1
                    Me.Text = "設定1－ドラム画像－中"
                    NUN1.Enabled = False
                Case 2
                    Me.Text = "設定1－ドラム画像－右"
                    NUN1.Enabled = False
                Case Else
            End Select

            PUT_CANCEL = False
            RE_START = False
            Dim DL_W As Integer
            Dim DL_H As Integer
            Dim Ritu As Single

            Ritu = GAM_H / GAM_W
            If Ritu < 0.7 Then  '2015/4/19 追加ソース②_3
                DRM_W = Int(Ritu / 0.75 * (30 * GAM_W / 32) / 3)
                DRM_H = DRM_W
            Else
                DRM_W = Int(30 * GAM_W / 32 / 3) '3 *3(ドラム数の最大)
                DRM_H = DRM_W
            End If

            ' The cell side used is the smaller of a quarter of the width and 40% of the height,
            ' e.g. 1366×768 gives DL_W 341 and DL_H 307, so DRM_W = DRM_H = 307.
            DL_W = Int(GAM_W / 4)
            DL_H = Int(0.4 * GAM_H)

            If DL_W > DL_H Then
                DRM_W = DL_H
            Else
                DRM_W = DL_W
            End If
            DRM_H = DRM_W

            ' With automatic sizing off, the fixed DrmSizeValue replaces the computed side.
            If DrmSizeA = False Then
                DRM_W = DrmSizeValue
                DRM_H = DrmSizeValue
            End If

            NUN1.Text = Drm_suu
            PRE_DRM_SUU = CInt(NUN1.Text)

            SELPIC = 0
            '画像の状況を判定
            Gamen_Set()


            ' SELPIC is 0 here, so the info panel starts with image 1.
            PICT_CAL(SELPIC)

            '2015/1/30 ドラムボックスサイズ設定
            PICBOX.Height = (CDbl(NUN1.Text) + 2) * DRM_H
            ' Width is DRM_H because cells are square; the height allows two cells beyond the drum
            ' count, matching the strip Drm_Pict_Set draws.
            PICBOX.Width = DRM_H

            初回登録 = False

        Catch ex As Exception
            ' Clearing DrmSizeCHG keeps Shown from attempting its automatic rebuild after a failed
            ' load.
            DrmSizeCHG = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
            Exit Sub
        End Try
    End Sub

    Private Sub Gamen_Set()

        ' Any failure below, including a file that exists but cannot be read as an image, jumps to
        ' L0 and closes the form.
        On Error GoTo L0 '2014/12/12

        LBX16.Text = CStr(DRM_W) & "×" & CStr(DRM_H)

        LBX17.Text = CStr(GAM_W) & "×" & CStr(GAM_H)

        ' Str adds a leading space for the sign, so this label differs in spacing from LBX16.
        LBX1.Text = Str(DRM_W) & " ×" & Str(DRM_H)

        Dim Idx As Integer

        For Idx = 0 To 15
            Gexists(Idx) = False
        Next

        Dim result As Long
        ' Only the first Drm_suu slots are reloaded; boxes at or above that count keep whatever
        ' image they held.
        For Idx = 0 To Drm_suu - 1
            If System.IO.File.Exists(PFNM(DrmSetFlg, Idx)) = True Then
                Gexists(Idx) = True
            Else
                Gexists(Idx) = False
            End If
            If Gexists(Idx) Then
                ' Backslashes become forward slashes, which Windows file paths also accept; the
                ' image is copied into a new Bitmap for the box.
                PicBk(Idx).Image = New Bitmap(Bitmap.FromFile(PFNM(DrmSetFlg, Idx).Replace("\", "/")))
            Else
                PicBk(Idx).Image = Nothing
            End If

        Next Idx

        Exit Sub

L0: '2014/12/12
        ' DrmSizeCHG is cleared so Shown does not rebuild the strip for a form that is closing.
        DrmSizeCHG = False
        result = MsgBox("抽選数に対応する画像データが見つかりません！" & vbCrLf & "再度設定するか、設定初期化を行ってください。", MsgBoxStyle.Information, "ドラム画像不備")
        Close()
        Exit Sub

    End Sub

    Private Sub PICT_CAL(ByVal NM As Integer)

        '読み込み画像計算


        Dim Pi_Hh As Single
        Dim Pi_Ww As Single
        Dim GAM_Hh As Long
        Dim GAM_Ww As Long
        Dim pi_HZ_hankou As Long
        Dim pi_WZ_hankou As Long
        Dim GAMEN As Image           '読み込み画像

        ' A missing file leaves the info panel as it was.
        If System.IO.File.Exists(PFNM(DrmSetFlg, NM)) = False Then
            Exit Sub
        End If

        GAMEN = System.Drawing.Bitmap.FromFile(PFNM(DrmSetFlg, NM).Replace("\", "/"))
        GAM_Hh = GAMEN.Height
        GAM_Ww = GAMEN.Width
        ' The image is only opened to read its size and is disposed at once, releasing the file.
        GAMEN.Dispose()

        DOT_KEI.Image = PicBk(NM).Image    '画像をディスプレイ

        ' PI_W receives the pixel height and PI_H the width.
        PI_W(DrmSetFlg, NM) = GAM_Hh
        PI_H(DrmSetFlg, NM) = GAM_Ww
        PI_WT(DrmSetFlg, NM) = pi_WZ_hankou
        PI_HT(DrmSetFlg, NM) = pi_HZ_hankou

        LB10.Text = "№" & CStr(NM + 1)
        LNM2.Text = PFNM(DrmSetFlg, NM)
        ' The size shown is for slot Gindex; every call here passes Gindex or, at load, 0 while
        ' Gindex is still 0, so it matches NM. A zero-byte file formats as an empty string.
        LNM1.Text = Format(FileLen(PFNM(DrmSetFlg, Gindex)), "#,###") & " Byte"   '2015/1/24


        LB13.Text = CStr(GAM_Hh) + "×" + CStr(GAM_Ww)

        ' Guards against dividing by zero; a factor left unset shows 0.000. Example: DRM_W 307
        ' over a 614-pixel height gives 0.500.
        If GAM_Hh >= 1 Then
            Pi_Hh = DRM_W / GAM_Hh
        End If

        If GAM_Ww >= 1 Then
            Pi_Ww = DRM_H / GAM_Ww
        End If

        LB15.Text = Format(Pi_Hh, "0.000") + "×" + Format(Pi_Ww, "0.000") + " (倍)"

    End Sub

    '画像ファイル選択＆選択PICBOXのイメージクリア
    Private Sub PicBk_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        Dim IDX As Integer
        Dim result As Long
        Dim Idx2 As Integer
        IDX = CtrlArr.GetIndex(sender, PicBk)
        ' Gindex is set before the range check, so a click on a box beyond the drum count still
        ' moves the slot that Clear acts on.
        Gindex = CShort(IDX)

        If IDX > Drm_suu - 1 Then
            result = MsgBox("ドラム数の設定を超えています。", MsgBoxStyle.Information, "範囲外")
            Exit Sub
        End If

        ' All borders are reset first so that only the clicked box is highlighted.
        For Idx2 = 0 To 16 - 1
            PicBk(Idx2).BorderStyle = BorderStyle.Fixed3D
        Next Idx2
        PicBk(IDX).BorderStyle = BorderStyle.FixedSingle '選択boxが4辺太罫に

        ' Middle click passes the cell size and the slot's file to Ut01; right click only
        ' refreshes the info panel; left click picks a file and then refreshes.
        If e.Button = Windows.Forms.MouseButtons.Middle Then  '2015/1/29 中クリック
            PICT_CAL(Gindex)
            GamHyoFlg3 = 1

            GamW3 = DRM_H
            GamH3 = DRM_W
            AtaGamFT = PFNM(DrmSetFlg, Gindex)
            Ut01.ShowDialog() '表示（ドラム設定）
        Else
            If e.Button = Windows.Forms.MouseButtons.Right Then
                PICT_CAL(Gindex)
            End If

            If e.Button = Windows.Forms.MouseButtons.Left Then
                GamFileSel()
                PICT_CAL(Gindex)
            End If
        End If

    End Sub

    Private Sub GamFileSel()
        '　ドラム絵柄選択

        Dim dlg As New OpenFileDialog()
        With dlg
            .InitialDirectory = DirOf(PFNM(DrmSetFlg, Gindex))
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True

        End With
        ' On OK the new path is stored in PFNM and Atause marks the slot; on cancel nothing
        ' changes and PICT_CAL shows the old file again.
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            '選択された画像ファイルを読み込む
            PFNM(DrmSetFlg, Gindex) = dlg.FileName
            Atause(Gindex) = 1
            PicBk(Gindex).Image = New Bitmap(Bitmap.FromFile(PFNM(DrmSetFlg, Gindex).Replace("\", "/")))
        End If
        ' Lets the form repaint after the dialog closes, before PICT_CAL loads the file.
        Application.DoEvents()
    End Sub

    Private Sub DRM_PICT_SAVE() 'DRM変更時の処理
        '　ドラム画像を1つの画像に集約（起動時一回）そして保存（_drmwork).bmp）

        Try
            ' Saves whatever PICBOX holds, so Drm_Pict_Set must run first; an empty PICBOX throws
            ' and takes the Catch.
            Dim FASF As String
            FASF = ""
            '馬ファイルSave                       2015/4/18　追加ソース②_2
            Select Case DrmSetFlg
                ' Each drum set (0, 1, 2) writes its own strip file. Any other value leaves the
                ' path empty, so Save fails: the message appears and nothing is stored.
                Case 0
                    FASF = My.Application.Info.DirectoryPath & "\" & "drmwork.bmp"

                Case 1
                    FASF = My.Application.Info.DirectoryPath & "\" & "drmwork2.bmp"

                Case 2
                    FASF = My.Application.Info.DirectoryPath & "\" & "drmwork3.bmp"

            End Select
            'Save
            PICBOX.Image.Save(FASF.Replace("\", "/"), Drawing.Imaging.ImageFormat.Bmp)
        Catch ex As Exception
            Dim result As Long
            result = MsgBox("ドラム画像データが保存できません！", MsgBoxStyle.Exclamation, "エラー")
            ' The callers then store nothing, as after a cancelled build.
            PUT_CANCEL = True
            Exit Sub
        End Try
    End Sub

    Private Sub Drm_Pict_Set()
        '登録時のドラム設定

        Dim InitialValue As Long
        Dim myColor As System.Drawing.Color
        Dim MyPen As System.Drawing.Pen
        Dim i As Short
        Dim setColor As Integer
        Dim DRM_VG3 As Long
        Dim GAM_GR As Image

        Dim GAM_GR0 As Image
        Dim GAM_GR1 As Image

        Dim Bmp As System.Drawing.Bitmap
        Dim g As System.Drawing.Graphics
        Dim ix As Long
        Dim result As Long

        ' Transparent mode uses the colour returned by DrmColorTrs with a 3-pixel pen; otherwise a
        ' 1-pixel blue pen.
        If TrsDrmflg = True Then
            InitialValue = DrmColorTrs("COLOT_GET")
            myColor = System.Drawing.ColorTranslator.FromWin32(InitialValue)
            setColor = 3
        Else
            myColor = System.Drawing.Color.Blue
            setColor = 1
        End If

        MyPen = New Pen(myColor, setColor)

        Try
            ' Every file is checked before drawing starts, so a missing image stops the build
            ' before any strip is made.
            For i = 0 To Drm_suu - 1
                If System.IO.File.Exists(PFNM(DrmSetFlg, i)) = False Then '2015/1/24
                    result = MsgBox("画像NO." + CStr(i + 1) + "のファイルがありません！" & vbCrLf & "ドラムの作成を中止します。", MsgBoxStyle.Information, "画像ファイル不備")
                    PUT_CANCEL = True
                    Exit Sub
                End If
            Next

            '2015/1/30
            PICBOX.Height = (Val(NUN1.Text) + 2) * DRM_H
            PICBOX.Width = DRM_H

            Bmp = New Bitmap(PICBOX.Width, PICBOX.Height)
            g = Graphics.FromImage(Bmp)
            DRM_VG3 = Int(DRM_W / 20) * 20
            ' Draws count+2 cells: ix below the count draws image ix, ix = count repeats image 0
            ' and ix = count+1 repeats image 1. With 3 drums and DRM_H 307 the cells start at y 1,
            ' 308, 615, 922 and 1229 on a 1535-pixel strip. With a count of 1, slot 1 was not
            ' checked above, so a missing file throws into the Catch.
            For ix = 0 To Val(NUN1.Text) + 1

                If ix = Val(NUN1.Text) Then
                    GAM_GR0 = System.Drawing.Image.FromFile(PFNM(DrmSetFlg, 0).Replace("\", "/"))
                    g.DrawImage(GAM_GR0, 1, 1 + ix * DRM_H, DRM_H, DRM_H)
                    GAM_GR0.Dispose()
                End If

                If ix = Val(NUN1.Text) + 1 Then 'ダミー()
                    GAM_GR1 = System.Drawing.Image.FromFile(PFNM(DrmSetFlg, 1).Replace("\", "/"))
                    g.DrawImage(GAM_GR1, 1, 1 + ix * DRM_H, DRM_H, DRM_H)
                    GAM_GR1.Dispose()
                End If

                If ix < Val(NUN1.Text) Then
                    GAM_GR = System.Drawing.Image.FromFile(PFNM(DrmSetFlg, ix).Replace("\", "/"))
                    g.DrawImage(GAM_GR, 1, 1 + ix * DRM_H, DRM_H, DRM_H)
                    GAM_GR.Dispose()
                End If

                ' A separator along the top edge of each cell.
                g.DrawLine(MyPen, 1, ix * DRM_H, DRM_W, ix * DRM_H)
            Next ix

            ' Transparent mode adds a left border and redraws the separators from x 0.
            If TrsDrmflg = True Then
                Dim depth As Integer
                depth = CInt((Val(NUN1.Text) + 2) * DRM_H)
                g.DrawLine(MyPen, 0, 0, 0, depth)
                For ix = 0 To Val(NUN1.Text) + 1
                    g.DrawLine(MyPen, 0, ix * DRM_H, DRM_W, ix * DRM_H)
                Next ix
            End If

            g.Dispose()
            PICBOX.Image = Bmp
        Catch ex As Exception
            ' Answering Yes leaves PUT_CANCEL False, so the caller still saves whatever PICBOX
            ' holds and writes the settings; the form closes either way.
            result = MsgBox("ドラム画像作成中にエラーが発生しました。" & vbCrLf & "ドラム数に対応した絵柄がセットされていないか、" & vbCrLf & "または、解像度があっていません！ " & vbCrLf & "登録を強行しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
            If result = MsgBoxResult.No Then
                PUT_CANCEL = True
            End If
            Close()
            Exit Sub
        End Try
    End Sub

    Private Sub CmdUpd_Click(sender As System.Object, e As System.EventArgs) Handles CmdUpd.Click

        Dim result As Long

        result = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If result <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Drm_Pict_Set()
        If PUT_CANCEL = False Then DRM_PICT_SAVE()     'ドラム画像を1つの画像に集約（起動時一回）

        ' The flag is reset so a later attempt is not blocked.
        If PUT_CANCEL = True Then
            PUT_CANCEL = False
        Else
            ' Drm_suu is taken from the spinner before KanriWrite stores the settings.
            Drm_suu = NUN1.Text
            KanriWrite()

            MsgBox("登録しました。", MsgBoxStyle.OkOnly)
        End If

        Close()
    End Sub

    Private Sub CmdClr_Click(sender As System.Object, e As System.EventArgs) Handles CmdClr.Click
        ' Only the display is cleared; PFNM keeps the path, so a rebuild still draws that file.
        PicBk(Gindex).Image = Nothing
    End Sub

    Private Sub NUN1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUN1.ValueChanged
        ' Drm_suu follows the spinner at once, so the range check in the click handler uses the
        ' new count before registering.
        Drm_suu = Convert.ToInt16(NUN1.Value)
    End Sub

    Private Sub PIC0_Click(sender As System.Object, e As System.EventArgs) Handles PIC0.Click

    End Sub

    Private Sub S_rnd3_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown

        Dim result As Long

        ' DrmSizeCHG is cleared first, so this rebuild runs once for each request.
        If DrmSizeCHG = False Then Exit Sub
        DrmSizeCHG = False
        Drm_Pict_Set()
        If PUT_CANCEL = False Then DRM_PICT_SAVE()
        If PUT_CANCEL = True Then
            PUT_CANCEL = False
        Else
            result = MsgBox("ドラムデータを画面解像度にあわました。", MsgBoxStyle.Information)
            KanriWrite()
        End If

        ' Closed once the dialog's message loop runs: Mono raises Shown before it starts. The
        ' DialogResult closes it even while another modal form is still the active window, where
        ' Mono ignores Close.
        BeginInvoke(New MethodInvoker(Sub() DialogResult = DialogResult.Cancel))

    End Sub

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
