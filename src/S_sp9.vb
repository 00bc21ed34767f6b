''' <summary>
''' ドラムサイズ・位置 (group G): the drum cell fitted to the screen (DrmSizeA) or DrmSizeValue pixels
''' wide, the drums centred (DrmPlaceA) or at DrmPlaceX, DrmPlaceY, with a preview of the screen and
''' the drum frame. A fitted size or a centred place stores what it comes to, as KanriInit does,
''' since the drawing's trial banner reads DrmSizeValue and DrmPlaceY either way. Drums (3 cells
''' wide, 1.5 high) that pass the screen's edge are refused.
''' </summary>
Public Class S_sp9

    ''' <summary>The cell that fits the screen, as GamenHWChek sets it when DrmSizeA.</summary>
    Private FitW As Integer

    Private Sub S_sp9_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SizeA As Boolean
        Try
            KanRead2()
            KanReadG()
            SizeA = DrmSizeA
            DrmSizeA = True
            GamenHWChek()
            DrmSizeA = SizeA
            FitW = DRM_W
            ' The preview keeps the screen's aspect ratio within 320×180, clear of the label and the
            ' button below it: 320×180 for 1920×1080, 225×180 for 1280×1024.
            If GAM_W * PIC1.Height >= GAM_H * PIC1.Width Then PIC1.Height = PIC1.Width * GAM_H / GAM_W Else PIC1.Width = PIC1.Height * GAM_W / GAM_H
            PIC1.BackColor = ColorTranslator.FromWin32(抽選背景色)
            LBG.Text = "画面 " & GAM_W & "×" & GAM_H
            DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub DL_DATA()
        NUMS.Value = DrmSizeValue
        NUMX.Value = DrmPlaceX
        NUMY.Value = DrmPlaceY
        If DrmSizeA Then OPS1.Checked = True Else OPS2.Checked = True
        If DrmPlaceA Then OPP1.Checked = True Else OPP2.Checked = True
    End Sub

    Private Sub up_data()
        DrmSizeA = OPS1.Checked
        DrmSizeValue = NUMS.Value
        DrmPlaceA = OPP1.Checked
        DrmPlaceX = NUMX.Value
        DrmPlaceY = NUMY.Value
    End Sub

    ''' <summary>Fills in the fitted size and the centred place when chosen, and redraws the preview.</summary>
    Private Sub Keisan(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPS1.CheckedChanged, OPS2.CheckedChanged, OPP1.CheckedChanged, OPP2.CheckedChanged, NUMS.ValueChanged, NUMX.ValueChanged, NUMY.ValueChanged
        NUMS.Enabled = OPS2.Checked
        NUMX.Enabled = OPP2.Checked
        NUMY.Enabled = OPP2.Checked
        If OPS1.Checked Then NUMS.Value = FitW
        If OPP1.Checked Then
            NUMX.Value = Math.Max(0, Int((GAM_W - 3 * NUMS.Value) / 2))
            NUMY.Value = Math.Max(0, Int((GAM_H - 1.5 * NUMS.Value) / 2))
        End If
        PIC1.Invalidate()
    End Sub

    ''' <summary>
    ''' The drum frame on the screen, drawn as S_sp4's PIC1_Paint draws it: three cells, each the
    ''' size wide and 1.5 × the size high, scaled from the screen to the preview.
    ''' </summary>
    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint
        Dim BAIY As Single = PIC1.Height / GAM_H
        Dim BAIX As Single = PIC1.Width / GAM_W
        Dim WakuH As Single = BAIY * 1.5 * NUMS.Value '           縦（Ｙ）
        Dim DrmW As Single = BAIX * NUMS.Value '           横（Ｘ）
        Dim PX21 As Single = BAIX * NUMX.Value
        Dim PY21 As Single = BAIY * NUMY.Value
        Using p As New Pen(ColorTranslator.FromWin32(ドラム枠色))
            e.Graphics.DrawRectangle(p, PX21, PY21, 3 * DrmW, WakuH)
            e.Graphics.DrawLine(p, PX21 + DrmW, PY21, PX21 + DrmW, PY21 + WakuH)
            e.Graphics.DrawLine(p, PX21 + DrmW * 2, PY21, PX21 + DrmW * 2, PY21 + WakuH)
        End Using
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        If NUMX.Value + 3 * NUMS.Value > GAM_W Or NUMY.Value + 1.5 * NUMS.Value > GAM_H Then
            MsgBox("ドラムが画面からはみ出します。", MsgBoxStyle.Exclamation, "入力エラー")
            Exit Sub
        End If
        On Error GoTo ERR1
        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub
        Call up_data()
        Call A_kankyou.KanSetG()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
