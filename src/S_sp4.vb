' A settings form that previews where the draw screen's heading label, start label and drum frame
' sit on a background image, and saves the user's choices. On load it reads stored settings,
' copies them into the option buttons with DL_DATA, then lays out and styles the preview with
' Gamen_Set and Gamen_LBL. Each option button handler writes its value to the shared settings at
' once and calls Gamen_LBL, so the preview follows every click before anything is saved. CmdUpd
' copies the button states back with up_data, stores them with KanSet7 and closes. Positions are
' kept in full-screen units (GAM_W×GAM_H) and scaled down to the size of PIC1 whenever they are
' drawn.
Imports System.Drawing.Drawing2D

Public Class S_sp4


    Private Sub S_sp4_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing in FormClosed releases the form and its controls as soon as it closes, so this
        ' instance cannot be shown again and a new one is needed each time.
        Me.Dispose()
    End Sub

    Private Sub S_sp4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Besides transparency, reparenting makes the labels' Left and Top relative to PIC1,
            ' which Gamen_Set relies on when it places them by fractions of PIC1.Height.
            LB7.Parent = PIC1 'ラベルの透過
            LB8.Parent = PIC1 'ラベルの透過
            LB9.Parent = PIC1 'ラベルの透過
            LB101.Text = "画面解像度 : " & GAM_W & "×" & GAM_H
            ' The settings must be read before DL_DATA and the layout steps use them. Checking
            ' buttons in DL_DATA fires their handlers, which call Gamen_LBL before Gamen_Set has
            ' run. Any exception skips every later step and only shows its message.
            KanriRead()
            KanRead1() '        インフォメーション情報を読み込む
            KanRead2() '        満員案内情報を読み込む
            KanRead7() '        抽選画面他設定情報を読み込む
            KanReadG() '        画面情報を読み込む
            DL_DATA() '             データ表示
            Gamen_Set() '           画面　設定
            Gamen_LBL()

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "LOAD ERR")
        End Try

    End Sub

    ''''''''''''''''''''''''''
    '    画面　設定
    ''''''''''''''''''''''''''
    Private Sub Gamen_Set()
        ' LB9 shares the bottom of the preview with the start label, so it is shown only when
        ' KEY説明 is on and the start label is off.
        LB9.ForeColor = ColorTranslator.FromWin32(見出文字色)
        If KEY説明 And (BackBtHyo = False) Then
            LB9.Visible = True
        Else
            LB9.Visible = False
        End If

        ' Both previews get the screen's aspect ratio: a 320 px wide box on a 1920×1080 screen
        ' becomes 180 px tall.
        PIC1.Height = PIC1.Width * GAM_H / GAM_W
        PIC2.Height = PIC2.Width * GAM_H / GAM_W
        ' LB9's top is placed one twelfth of the preview height above the bottom edge, e.g. 180 −
        ' 15 = 165.
        LB9.Top = PIC1.Height - PIC1.Height / 12

        ' The font is first created regular, then recreated with Bold and then Italic OR-ed into
        ' the previous style, so both flags can combine. The size stays at 11 points whatever the
        ' preview scale.
        LB7.Font = New System.Drawing.Font(見出FONT, 11, FontStyle.Regular)
        If 見出BOLD Then
            LB7.Font = New System.Drawing.Font(見出FONT, 11, LB7.Font.Style Or FontStyle.Bold)
        End If
        If 見出ITALIC Then
            LB7.Font = New System.Drawing.Font(見出FONT, 11, LB7.Font.Style Or FontStyle.Italic)
        End If

        LB8.Font = New System.Drawing.Font(SBFONT, 11, FontStyle.Regular)
        If SBBOLD Then
            LB8.Font = New System.Drawing.Font(SBFONT, 11, LB8.Font.Style Or FontStyle.Bold)
        End If
        If SBITALIC Then
            LB8.Font = New System.Drawing.Font(SBFONT, 11, LB8.Font.Style Or FontStyle.Italic)
        End If

        ' With the stop button in use, the heading sits 1/16 of the height from the top and the
        ' start label sits near the bottom. Otherwise the heading moves up to 1/24 and gets 1/7 of
        ' the height. For a 180 px preview that gives a top of about 11 against about 8.
        If ストップ使用 Then
            LB7.Left = (PIC1.Width - LB7.Width) / 2
            LB7.Top = PIC1.Height / 16

            LB8.Left = LB7.Left
            ' The start label's bottom edge ends PIC1.Height/12 above the bottom, measured with
            ' LB7's height.
            LB8.Top = PIC1.Height - LB7.Height - PIC1.Height / 12

            If BackBtHyo Then
                LB8.Visible = True
            Else
                LB8.Visible = False
            End If

        Else
            LB7.Left = (PIC1.Width - LB7.Width) / 2
            LB7.Top = PIC1.Height / 24
            LB7.Height = PIC1.Height / 7
            LB8.Visible = False

        End If

    End Sub

    ''''''''''''''''''''''''''''''''
    '    初期設定　ラベル表示設定
    ''''''''''''''''''''''''''''''''
    Private Sub Gamen_LBL()

        ' The border style is applied even while the label is hidden, so it is already right when
        ' the label is shown again. Style 0 gives a 3D border on the heading background colour, 1
        ' a 3D border with a transparent background, and any other value no border with a
        ' transparent background.
        If (BackMiHyo = True) Then
            LB7.Visible = True
            LB7.ForeColor = ColorTranslator.FromWin32(見出文字色)
            LB7.BackColor = ColorTranslator.FromWin32(見出背景色)
        Else
            LB7.Visible = False
        End If
        Select Case BackMiSyu
            Case 0
                LB7.BorderStyle = BorderStyle.Fixed3D
                LB7.BackColor = ColorTranslator.FromWin32(見出背景色)
            Case 1
                LB7.BorderStyle = BorderStyle.Fixed3D
                LB7.BackColor = Color.Transparent
            Case Else
                LB7.BorderStyle = BorderStyle.None
                LB7.BackColor = Color.Transparent
        End Select

        ' The start label needs both the stop button and BackBtHyo; either one being off hides it.
        If ストップ使用 And BackBtHyo Then
            LB8.Visible = True
            LB8.ForeColor = ColorTranslator.FromWin32(スタート文字色)
            LB8.BackColor = ColorTranslator.FromWin32(スタート背景色)
        Else
            LB8.Visible = False
        End If
        Select Case BackBtSyu
            Case 0
                LB8.BorderStyle = BorderStyle.Fixed3D
                LB8.BackColor = ColorTranslator.FromWin32(スタート背景色)
            Case 1
                LB8.BorderStyle = BorderStyle.Fixed3D
                LB8.BackColor = Color.Transparent
            Case Else
                LB8.BorderStyle = BorderStyle.None
                LB8.BackColor = Color.Transparent
        End Select

    End Sub

    Private Sub OPX1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPX1.CheckedChanged
        ' OPX1 writes both states, unlike its partner OPX2, which writes only when checked.
        If OPX1.Checked Then
            BackMiHyo = True
        Else
            BackMiHyo = False
        End If
        Gamen_LBL()
    End Sub

    ''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''
    '
    '      データ表示
    '
    ''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''
    Private Sub DL_DATA()
        Try
            ' Checking a button here fires its CheckedChanged handler, which stores the same value
            ' back. Any style other than 0 or 1 selects OPX5/OPZ5, whose handlers store 2, so
            ' out-of-range values become 2.
            If BackMiHyo Then
                OPX1.Checked = True
            Else
                OPX2.Checked = True
            End If
            Select Case BackMiSyu
                Case 0
                    OPX3.Checked = True
                Case 1
                    OPX4.Checked = True
                Case Else
                    OPX5.Checked = True
            End Select
            If BackBtHyo Then
                OPZ1.Checked = True
            Else
                OPZ2.Checked = True
            End If
            Select Case BackBtSyu
                Case 0
                    OPZ3.Checked = True
                Case 1
                    OPZ4.Checked = True
                Case Else
                    OPZ5.Checked = True
            End Select

            ' A missing or unreadable background image is reported, and the menu image settings
            ' still load.
            TXT1.Text = BackGamFNM
            ' The image is copied into a new Bitmap and the loaded one disposed, so the file is
            ' not kept locked by Image.FromFile.
            If BackGamUse Then
                OP1.Checked = True
                Try
                    Dim BMP0 As Image = Image.FromFile(BackGamFNM)
                    PIC1.Image = New Bitmap(BMP0)
                    BMP0.Dispose()
                Catch ex As Exception
                    MsgBox(ex.Message, vbExclamation, "LOAD ERR")
                End Try
            Else
                OP2.Checked = True
                ' Drawing here lasts only until the next repaint, after which PIC1_Paint draws the
                ' same frame.
                Picdraw1()
            End If

            TXT2.Text = UpGamFnm
            If UpGamUse Then
                OP3.Checked = True
                ' PICT_CAL2 fills LL2 and turns the choice back off if the image is below its
                ' minimum size.
                PIC2.Image = New Bitmap(Image.FromFile(UpGamFnm))
                PICT_CAL2()
            Else
                OP4.Checked = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "LOAD ERR")
        End Try

    End Sub

    ''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''
    '
    '      データ登録
    '
    ''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''
    Private Sub up_data()

        ' Copies the button states into the shared settings just before saving. For each style
        ' group, the checked button sets the value, and the value is unchanged if none is checked.
        If OP1.Checked Then
            BackGamUse = True
        Else
            BackGamUse = False
        End If

        If OP3.Checked Then
            UpGamUse = True
        Else
            UpGamUse = False
        End If

        If OPX1.Checked Then
            BackMiHyo = True
        Else
            BackMiHyo = False
        End If
        If OPX3.Checked Then BackMiSyu = 0
        If OPX4.Checked Then BackMiSyu = 1
        If OPX5.Checked Then BackMiSyu = 2

        ' LB9 is reset first and then shown only when the start label is off and KEY説明 is set,
        ' matching the rule in Gamen_Set.
        LB9.Visible = False
        If OPZ1.Checked Then
            BackBtHyo = True
        Else
            BackBtHyo = False
            If KEY説明 Then
                LB9.Visible = True
            End If
        End If
        If OPZ3.Checked Then BackBtSyu = 0
        If OPZ4.Checked Then BackBtSyu = 1
        If OPZ5.Checked Then BackBtSyu = 2

    End Sub

    ''' <summary>
    ''' The unchecked event is ignored here because the newly checked partner OPX1 sets the value
    ''' itself.
    ''' </summary>
    Private Sub OPX2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPX2.CheckedChanged
        If OPX2.Checked Then
            BackMiHyo = False
        End If
        Gamen_LBL()
    End Sub

    Private Sub OPX3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPX3.CheckedChanged
        If OPX3.Checked Then
            BackMiSyu = 0
        End If
        Gamen_LBL()
    End Sub

    Private Sub OPX4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPX4.CheckedChanged
        If OPX4.Checked Then
            BackMiSyu = 1
        End If
        Gamen_LBL()
    End Sub

    Private Sub OPZ1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPZ1.CheckedChanged
        ' Reverting the choice fires OPZ2's handler, which sets BackBtHyo to False. The following
        ' check then sees OPZ1 unchecked and leaves that value alone.
        If ストップ使用 = False And OPZ1.Checked Then
            MsgBox("ストップボタンを使用するにしないと利用できません！")
            OPZ1.Checked = False
            OPZ2.Checked = True
        End If
        If OPZ1.Checked Then
            BackBtHyo = True
        End If
        Gamen_LBL()
    End Sub

    Private Sub OPZ2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPZ2.CheckedChanged
        If OPZ2.Checked Then
            BackBtHyo = False
        End If
        Gamen_LBL()
    End Sub

    Private Sub OPZ3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPZ3.CheckedChanged
        If OPZ3.Checked Then
            BackBtSyu = 0
        End If
        Gamen_LBL()
    End Sub

    Private Sub OPZ4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPZ4.CheckedChanged
        If OPZ4.Checked Then
            BackBtSyu = 1
        End If
        Gamen_LBL()
    End Sub

    '      通常起動背景

    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged

        ' With errors skipped, a missing or unreadable file leaves the current preview image and
        ' the LL1 text as they were, while BackGamUse is already True.
        On Error Resume Next
        If OP1.Checked Then
            BackGamUse = True
            Dim BMP0 As Image = Image.FromFile(BackGamFNM)
            PIC1.Image = New Bitmap(BMP0)
            BMP0.Dispose()
            PICT_CAL1()
        End If
    End Sub

    ''' <summary>
    ''' With no image, PIC1_Paint fills the preview with 抽選背景色 and draws the frame.
    ''' </summary>
    Private Sub OP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP2.CheckedChanged
        On Error Resume Next
        If OP2.Checked Then
            BackGamUse = False
            PIC1.Image = Nothing
            Picdraw1()
        End If
    End Sub

    Private Sub CmdS0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS0.Click
        Dim ofd As OpenFileDialog = New OpenFileDialog()

        With ofd
            ' The dialog opens in the folder of the image set last.
            If BackGamFNM <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(BackGamFNM)
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
        End With

        ' The previous preview image is disposed before being replaced, so repeated selections do
        ' not keep old bitmaps alive.
        If ofd.ShowDialog() = DialogResult.OK Then
            BackGamFNM = ofd.FileName
            TXT1.Text = BackGamFNM
            Dim BMP0 As Image = Image.FromFile(BackGamFNM)
            If PIC1.Image IsNot Nothing Then PIC1.Image.Dispose()
            PIC1.Image = New Bitmap(BMP0)
            BMP0.Dispose()
            PICT_CAL1()
        End If
    End Sub

    Private Sub CmdS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ofd As OpenFileDialog = New OpenFileDialog()

        With ofd
            .InitialDirectory = TkGamFnm
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
        End With

        If ofd.ShowDialog() = DialogResult.OK Then
            TkGamFnm = ofd.FileName
            TXT2.Text = TkGamFnm
            PIC2.Image = New Bitmap(Image.FromFile(UpGamFnm))
            PICT_CAL2()
        End If
    End Sub
    ''' <summary>
    ''' Reports file size, pixel size and the stretch factor from the image to the screen. A 960×540
    ''' image on a 1920×1080 screen shows 2.00×2.00. A zero dimension leaves that factor at 0.
    ''' </summary>
    Private Sub PICT_CAL1()
        Dim PWIDTH As Long
        Dim PHEIGHT As Long
        Dim BAIX As Single
        Dim BAIY As Single
        Dim FLS As String
        Dim SIS As String

        Dim BMP0 As Image = Image.FromFile(BackGamFNM)
        PWIDTH = BMP0.Width
        PHEIGHT = BMP0.Height
        BMP0.Dispose()

        FLS = "ファイルサイズ : " & Format(FileLen(BackGamFNM), "#,###") & " Byte"
        SIS = " 画像サイズ : " & PWIDTH & "×" & PHEIGHT & " DOT"

        If PWIDTH >= 1 Then BAIX = GAM_W / PWIDTH
        If PHEIGHT >= 1 Then BAIY = GAM_H / PHEIGHT

        LL1.Text = FLS & "  " & SIS & "  " & "伸縮率 : " & Format(BAIX, "0.00") & "×" & Format(BAIY, "0.00") & " (倍)"
    End Sub
    Private Sub PICT_CAL2()
        Dim PWIDTH As Long
        Dim PHEIGHT As Long
        Dim BAIX As Single
        Dim BAIY As Single
        Dim FLS As String
        Dim SIS As String

        Dim BMP0 As Image = Image.FromFile(UpGamFnm)
        PWIDTH = BMP0.Width
        PHEIGHT = BMP0.Height
        BMP0.Dispose()

        ' Images narrower than 350 or shorter than 100 pixels are refused; 300×200 fails on width
        ' alone. The sizes are still reported below.
        If PWIDTH < 350 Or PHEIGHT < 100 Then
            MsgBox("設定した画像が小さすぎます。", vbExclamation, "制限")
            OP4.Checked = True
            UpGamUse = False
        End If

        FLS = "ファイルサイズ : " & Format(FileLen(UpGamFnm), "#,###") & " Byte"
        SIS = " 画像サイズ : " & PWIDTH & "×" & PHEIGHT & " DOT"

        If PWIDTH >= 1 Then BAIX = GAM_W / PWIDTH
        If PHEIGHT >= 1 Then BAIY = GAM_H / PHEIGHT

        LL2.Text = FLS & "  " & SIS & "  " & "伸縮率 : " & Format(BAIX, "0.00") & "×" & Format(BAIY, "0.00") & " (倍)"
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click

        ' Any runtime error jumps to MsgEss, which closes the form without the completion message.
        On Error GoTo MsgEss
        Dim Res As Long
        Dim GamUp As Boolean

        Res = MsgBox("設定を登録しますか？", vbInformation Or vbYesNo, "確認")
        If Res <> vbYes Then Exit Sub

        ' The earlier value is kept so that a change made through up_data can be announced as
        ' taking effect only from the next start.
        GamUp = UpGamUse
        up_data()
        If UpGamUse <> GamUp Then
            Res = MsgBox("起動画面が変更されました！" & vbCrLf &
                         "次回の起動から有効になります。", vbInformation, "確認")
        End If

        ' KanSet7 stores the updated settings. Close then raises FormClosed, which disposes the
        ' form.
        KanSet7() '                ﾃｨｽｸﾄ保存
        MsgBox("登録しました。")
        Close()
        Exit Sub
MsgEss:
        Res = MsgBox("データが不正です。(Update)", vbExclamation)
        Close()
    End Sub

    Private Sub OP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error Resume Next
        If OP3.Checked Then
            TkGamUse = True
            PIC2.Image = New Bitmap(Image.FromFile(UpGamFnm))
            PICT_CAL2()
        End If

    End Sub

    Private Sub OP4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        If OP4.Checked Then
            TkGamUse = False
            PIC2.Image = Nothing
        End If

    End Sub

    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint
        ' Without a background image, the preview's own colour stands in for the draw screen's
        ' background.
        If BackGamUse = False Then
            PIC1.BackColor = ColorTranslator.FromWin32(抽選背景色)
        End If
        Dim BAIY As Single
        Dim WakuH As Single
        Dim BAIX As Single
        Dim DrmW As Single
        ' BAIY is the vertical scale and BAIX the horizontal one from screen to preview. The drum
        ' frame is three cells, each DrmSizeValue wide and 1.5 × DrmSizeValue tall. For example,
        ' with 1920×1080 shown at 320×180 the scale is 1/6, so a DrmSizeValue of 300 draws 50 px
        ' cells 75 px tall.
        BAIY = PIC1.Height / GAM_H
        BAIX = PIC1.Width / GAM_W
        WakuH = BAIY * (DrmSizeValue + DrmSizeValue / 2) '           縦（Ｙ）
        DrmW = BAIX * (DrmSizeValue) '           横（Ｘ）
        ' The frame is a one-pixel outline in ドラム枠色.
        Dim p As New Pen(ColorTranslator.FromWin32(ドラム枠色))
        p.Width = 1
        Dim PX21 As Single
        Dim PY21 As Single

        PX21 = BAIX * DrmPlaceX
        PY21 = BAIY * DrmPlaceY
        ' One rectangle three cells wide, split by two vertical lines at one and two cell widths.
        ' With DrmPlaceX 600 at scale 1/6 and 50 px cells, the frame starts at x 100 with lines at
        ' 150 and 200.
        e.Graphics.DrawRectangle(p, PX21, PY21, 3 * DrmW, WakuH)
        e.Graphics.DrawLine(p, PX21 + DrmW, PY21, PX21 + DrmW, PY21 + WakuH)
        e.Graphics.DrawLine(p, PX21 + DrmW * 2, PY21, PX21 + DrmW * 2, PY21 + WakuH)


        p.Dispose()
    End Sub

    Private Sub Picdraw1()
        ' Same drawing as PIC1_Paint, but on a Graphics from CreateGraphics, so it is wiped by the
        ' next repaint, after which Paint draws the frame again.
        Dim g As Graphics = Me.PIC1.CreateGraphics()
        Dim BAIY As Single
        Dim WakuH As Single
        Dim BAIX As Single
        Dim DrmW As Single
        BAIY = PIC1.Height / GAM_H
        BAIX = PIC1.Width / GAM_W
        WakuH = BAIY * (DrmSizeValue + DrmSizeValue / 2) '           縦（Ｙ）
        DrmW = BAIX * (DrmSizeValue) '           横（Ｘ）
        Dim p As New Pen(ColorTranslator.FromWin32(ドラム枠色))
        p.Width = 1
        Dim PX21 As Single
        Dim PY21 As Single

        PX21 = BAIX * DrmPlaceX
        PY21 = BAIY * DrmPlaceY
        g.DrawRectangle(p, PX21, PY21, 3 * DrmW, WakuH)
        g.DrawLine(p, PX21 + DrmW, PY21, PX21 + DrmW, PY21 + WakuH)
        g.DrawLine(p, PX21 + DrmW * 2, PY21, PX21 + DrmW * 2, PY21 + WakuH)


        p.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the chosen menu image into PIC2 the same way CmdS0 does for the background, then
    ''' checks and reports it through PICT_CAL2.
    ''' </summary>
    Private Sub CmdS1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS1.Click
        Dim ofd As OpenFileDialog = New OpenFileDialog()

        With ofd
            .InitialDirectory = UpGamFnm
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
        End With

        If ofd.ShowDialog() = DialogResult.OK Then
            UpGamFnm = ofd.FileName
            TXT2.Text = UpGamFnm
            Dim BMP0 As Image = Image.FromFile(UpGamFnm)
            If PIC2.Image IsNot Nothing Then PIC2.Image.Dispose()
            PIC2.Image = New Bitmap(BMP0)
            BMP0.Dispose()
            PICT_CAL2()
        End If
    End Sub

    Private Sub PIC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PIC2.Click
    End Sub

    Private Sub OPX5_CheckedChanged(sender As Object, e As EventArgs) Handles OPX5.CheckedChanged
        ' Style 2 is the no-border, transparent option in Gamen_LBL.
        If OPX5.Checked Then
            BackMiSyu = 2
        End If
        Gamen_LBL()

    End Sub

    Private Sub OPZ5_CheckedChanged(sender As Object, e As EventArgs) Handles OPZ5.CheckedChanged
        ' As with the heading, a value of 2 makes Gamen_LBL draw the start label without a border
        ' on a transparent background.
        If OPZ5.Checked Then
            BackBtSyu = 2
        End If
        Gamen_LBL()
    End Sub

    Private Sub PIC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PIC1.Click

    End Sub
End Class
