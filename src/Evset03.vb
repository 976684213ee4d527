' Loads the game's random and probability settings by calling RndSetRead then UsrRndRead, and
' shows a message if either fails. The CmdClr button starts a new game: it resets the shared hit
' counts, probabilities, interval settings and usage flags. It then calls RndSetWrite and
' UsrRndWrite, empties the draw log and closes the form.
Imports System.IO
Public Class Evset03

    Private Sub Evset03_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Evset03_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            '乱数読込

            RndSetRead()
            UsrRndRead()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try


    End Sub

    Private Sub CK1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK1.CheckedChanged
        ' The clear button works only while CK1 is ticked, which acts as a confirmation step
        ' before the data is wiped.
        If CK1.Checked Then
            CmdClr.Enabled = True
        Else
            CmdClr.Enabled = False
        End If
    End Sub

    Private Sub CmdClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        CmdClr.Click

        On Error GoTo CLR_ERR

        '確率の初期化(ATASUUを0とし、持ち玉を0とする)
        Dim i As Integer
        ' Each of the 16 slots is recomputed only when ZENSUU is at least 1, which avoids dividing
        ' by zero; with ZENSUU 0 the old KAK_P1 values remain. Example: HONSUU 5 and ZENSUU 100
        ' give 0.05.
        For i = 0 To 15
            ATASUU(i) = 0
            If ZENSUU >= 1 Then
                KAK_P1(i) = HONSUU(i) / ZENSUU
            End If

        Next
        KAK_OUT2 = 0
        If ZENSUU >= 1 Then
            KAK_OUT3 = KAK_OUT1 / ZENSUU
        End If
        残本数 = ZENSUU

        ' RndSetWrite runs after the counts, KAK_P1, KAK_OUT values and 残本数 are reset, so it sees
        ' the new values.
        RndSetWrite()
        '任意＆区間確率プール初期化関連
        For i = 0 To 15
            KAK_P2(i) = 0
            KAK_P3(i) = 0
            KAK_P4(i) = 0
            KAK_P5(i) = 0
            KAK_P6(i) = 0
            ATA_P3(i) = 0
            ATA_P4(i) = 0
            ATA_P5(i) = 0
            ATA_P6(i) = 0
        Next
        KakDft1 = 0
        KakDft2 = 0
        KakDft3 = 0
        KakDft4 = 0
        KakDft5 = 0
        KaKuse1 = False
        KaKuse2 = False
        KaKuse3 = False
        KaKuse4 = False
        KaKuse5 = False
        STime1 = "00:00:00"
        ETime1 = "00:00:00"
        STime2 = "00:00:00"
        ETime2 = "00:00:00"
        STHon1 = 0
        ETHon1 = 0
        STHon2 = 0
        ETHon2 = 0
        UsrRndWrite()
        LogClr()                                                                '抽選ログファイルをクリアする。

        Dim a As Integer
        a = MsgBox("クリアしました！", MsgBoxStyle.Information, "新規ゲーム")

        Me.Close()
        Exit Sub

' Any runtime error in the clear sequence lands here, and steps already done before the error stay
' applied.
CLR_ERR:

        Dim cr As Integer
        cr = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "クリア時のエラー")
        Me.Close()
        Exit Sub

    End Sub

    Private Sub LogClr()
        On Error GoTo ERR_LogClr

        Dim ff As Integer
        ff = FreeFile()

        FileClose(ff)
        ' Opening in Output mode truncates the log file to empty.
        FileOpen(ff, LogFlName, OpenMode.Output)
        FileClose(ff)

        Exit Sub

ERR_LogClr:
        FileClose(ff)
        Dim mm As Integer
        mm = MsgBox("ﾛｸﾞのｸﾘｱができません！", 48 + 0, "log clear")
    End Sub


End Class
