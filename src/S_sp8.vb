' Edits a group of Mlt-prefixed module-level settings and previews them live. On load the settings
' are read in, DL_DATA mirrors them onto option buttons, the NUM1 stepper and ten text boxes, and
' Gamen_Set styles and places the preview labels inside PIC1, PIC2 and PIC3. Option-button
' handlers write their value into the matching setting and adjust the preview at once, while the
' colour and font buttons change both a label and its stored setting. Free-text slots in MltNiTxt
' are shown ten at a time on page LItch, and every edit or page change copies the visible boxes
' back into slots 10 * LItch to 10 * LItch + 9. Saving runs UP_DATA, which rereads every option
' button into the settings and settles conflicts, then KanSetD, and the form closes.
Imports System
Imports Microsoft.VisualBasic

Public Class S_sp8
    '
    Dim top55 As Long
    ''' <summary>
    ''' Current page of the free-text slots, kept between 0 and 4 by BT1 and BT2; the box at index i
    ''' on this page maps to slot 10 * LItch + i, so pages cover slots 0 to 49.
    ''' </summary>
    Dim LItch As Short
    ''' <summary>
    ''' Control names "TXT0" to "TXT9", built in Load only to look the boxes up by name.
    ''' </summary>
    Dim TxtN(9) As String
    ''' <summary>
    ''' The ten text boxes in index order; a box's index drives both the Up/Down focus moves and its
    ''' slot number.
    ''' </summary>
    Dim Txtx(9) As TextBox

    Dim LxbN(9) As String
    ''' <summary>
    ''' The ten number labels beside the boxes, relabelled with 1-based slot numbers whenever the
    ''' page changes.
    ''' </summary>
    Dim Lxbx(9) As Label

    ''' <summary>
    ''' Closing by any route disposes the form, so LItch and the control arrays go with it and a new
    ''' instance is needed to show the settings again.
    ''' </summary>
    Private Sub S_sp8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '
        Dim S As Short
        Try
            ' The strings come out as "TXT0" to "TXT9" and "LBX0" to "LBX9", so the designer must
            ' use exactly these names.
            For S = 0 To 9
                TxtN(S) = "TXT" & S
                LxbN(S) = "LBX" & S
            Next S

            For S = 0 To 9
                ' Looking up Me.Controls by name searches only the form's direct children, so the
                ' boxes and labels must sit on the form itself, not inside a panel or group box; a
                ' name that is not found gives Nothing here.
                Txtx(S) = Me.Controls(TxtN(S))
                Lxbx(S) = Me.Controls(LxbN(S))
            Next S

            For S = 0 To 9
                ' Handlers are attached in code rather than with Handles so one routine can serve
                ' all ten boxes and find the sender's index.
                AddHandler Txtx(S).Enter, AddressOf Txtx_Enter
                AddHandler Txtx(S).Validating, AddressOf Txtx_Validating
                AddHandler Txtx(S).KeyDown, AddressOf Txtx_KeyDown
            Next S

            ' Starts on page 0, matching DL_DATA, which fills the boxes from slots 0 to 9.
            LItch = 0

            top55 = LB8.Top

            ' DL_DATA and Gamen_Set work from the module-level settings but do not load them, so
            ' any loading has to run above them.
            Call KanriRead()
            Call KanRead1()
            Call KanRead2()
            Call KanReadD()

            '
            Call DL_DATA()
            '
            Call Gamen_Set()
            '
        Catch ex As Exception
            ' Any failure ends the remaining steps, so, for example, a missing TXT box stops Load
            ' before the settings are read or shown, and the form keeps its designer defaults.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub
    Private Sub Txtx_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ItmX As Integer
        ' The returned index is used as the box's position in Txtx.
        ItmX = CtrlArr.GetIndex(sender, Txtx)
        ' Selecting all text on entry lets typing replace the whole entry.
        Txtx(ItmX).SelectionStart = 0
        Txtx(ItmX).SelectAll()
    End Sub
    Private Sub Txtx_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim ItmX As Integer
        ItmX = CtrlArr.GetIndex(sender, Txtx)

        ' Enter and Down move forward and Up moves back; Handled stops the key's default action,
        ' and at box 9 or box 0 focus stays put.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            e.Handled = True
            ' Moving focus out of the box raises its Validating event, so the text is copied to
            ' its slot on each move.
            If ItmX < 9 Then Txtx(ItmX + 1).Focus()
        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True
            If ItmX > 0 Then Txtx(ItmX - 1).Focus()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Copies the edited box into its slot, 10 * LItch + ItNo, so page 1 box 3 lands in slot 13.
    ''' NUM1 is then set to the first slot from 1 to 49 whose text is blank. Example: if slots 1 and
    ''' 2 hold text and slot 3 is blank, NUM1 becomes 3. Slot 0 is never tested. If all 49 slots
    ''' hold text, NUM1 keeps its value; past 10 it takes its top, 10.
    ''' </summary>
    Private Sub Txtx_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        '
        Dim ItNo As Integer
        Dim S As Short
        '
        ItNo = CtrlArr.GetIndex(sender, Txtx)
        '
        MltNiTxt(10 * LItch + ItNo) = Txtx(ItNo).Text
        '
        For S = 1 To 49
            ' Trim of an unset (Nothing) slot returns an empty string, so slots never written
            ' count as blank too.
            If Trim(MltNiTxt(S)) = "" Then
                ' NUM1 accepts only 1 to 10, so a first blank slot past 10 gives 10.
                NUM1.Value = Math.Min(S, NUM1.Maximum)
                Exit For
            End If
        Next S

    End Sub
    '
    Private Sub DL_DATA()
        Dim S As Short
        ' With Resume Next, a failing step is skipped and the rest still run; for example, an
        ' MltMax outside NUM1's range leaves NUM1 at its designer value.
        On Error Resume Next
        'Select Case
        Select Case MltUse
            ' MltUse outside 0 to 2 checks none of the three buttons, unlike the groups below,
            ' whose Case Else picks the last button.
            Case 0
                OO3.Checked = True
            Case 1
                OO1.Checked = True
            Case 2
                OO2.Checked = True
        End Select
        For S = 0 To 9
            ' Only page 0 is loaded here, in step with LItch starting at 0.
            Txtx(S).Text = MltNiTxt(S)
        Next S
        NUM1.Value = MltMax
        'Select Case
        Select Case MltResHYo
            Case 0
                OPA1.Checked = True
            Case 1
                OPA2.Checked = True
        End Select
        'Select Case
        Select Case MltStartSet
            Case 0
                OPB1.Checked = True
                LB8.Text = "３回分の抽選"
            Case 1
                OPB2.Checked = True
                LB8.Text = "ＢＥＴ ‐ ３"
            Case 2
                OPB3.Checked = True
                LB8.Text = "ＳＴＯＣＫ ‐ ３"
            Case 3
                OPB4.Checked = True
                LB8.Text = "任意テキスト１‐１０"
        End Select
        '
        If MltStartSet <> 3 Then
            For S = 0 To 9
                Txtx(S).Enabled = False
            Next S
        End If
        'Select Case
        Select Case MltStartSyu
            Case 0
                OA1.Checked = True
            Case 1
                OA2.Checked = True
            Case Else
                OA3.Checked = True
        End Select
        'Select Case
        Select Case MltHyoAtaSyu
            Case 0
                OB1.Checked = True
            Case 1
                OB2.Checked = True
            Case Else
                OB3.Checked = True
        End Select
        'Select Case
        Select Case MltHyoFleSyu
            Case 0
                OC1.Checked = True
            Case 1
                OC2.Checked = True
            Case Else
                OC3.Checked = True
        End Select
        'Select Case
        Select Case MltItch
            Case 0
                OD1.Checked = True
            Case 1
                OD2.Checked = True
            Case 2
                OD3.Checked = True
            Case Else
                OD4.Checked = True
        End Select
        'Select Case
        Select Case MltKey
            Case 0
                OE1.Checked = True
            Case 1
                OE2.Checked = True
            Case Else
                OE3.Checked = True
        End Select
        '
    End Sub
    '
    Private Sub UP_DATA()
        Dim S As Short
        ' Errors inside this routine are skipped here, so they never reach CmdUpd's J_ERR handler.
        On Error Resume Next
        '
        If OO3.Checked = True Then MltUse = 0
        If OO2.Checked = True Then MltUse = 2
        If OO1.Checked = True Then MltUse = 1
        For S = 0 To 9
            ' Saves the visible page so edits still unvalidated in the focused box are not lost.
            MltNiTxt(10 * LItch + S) = Txtx(S).Text
        Next S
        MltMax = NUM1.Value
        ' A multiple mode (MltUse 1 or 2) with NUM1 at 1 is refused: the user is told and MltUse
        ' falls back to 0, even though OO1 or OO2 stays checked on screen.
        If MltUse >= 1 Then
            If MltMax = 1 Then
                MsgBox("複数抽選をする場合はストックMAXに２以上を設定してください。", MsgBoxStyle.Information, "制限")
                MltUse = 0
            End If
        End If
        '
        If OPA1.Checked = True Then MltResHYo = 0
        ' Any state other than OPA1 checked gives 1, including neither button checked.
        If OPA1.Checked = False Then MltResHYo = 1
        If OPB1.Checked = True Then MltStartSet = 0
        If OPB2.Checked = True Then MltStartSet = 1
        If OPB3.Checked = True Then MltStartSet = 2
        If OPB4.Checked = True Then MltStartSet = 3
        '
        If OA1.Checked = True Then MltStartSyu = 0
        If OA2.Checked = True Then MltStartSyu = 1
        If OA3.Checked = True Then MltStartSyu = 2
        '
        If OB1.Checked = True Then MltHyoAtaSyu = 0
        If OB2.Checked = True Then MltHyoAtaSyu = 1
        If OB3.Checked = True Then MltHyoAtaSyu = 2
        '
        If OC1.Checked = True Then MltHyoFleSyu = 0
        If OC2.Checked = True Then MltHyoFleSyu = 1
        If OC3.Checked = True Then MltHyoFleSyu = 2
        '
        If OD1.Checked = True Then MltItch = 0
        If OD2.Checked = True Then MltItch = 1
        If OD3.Checked = True Then MltItch = 2
        If OD4.Checked = True Then MltItch = 3
        '
        If OE1.Checked = True Then MltKey = 0
        If OE2.Checked = True Then MltKey = 1
        If OE3.Checked = True Then MltKey = 2
        '
        If StartLock = 1 Then
            If MltUse >= 1 Then
                If MltKey = 0 Then
                    MsgBox("ストックのアップキーがスタートのロック解除と競合します。" & vbCrLf & _
                           "中Clickに変更しました。", MsgBoxStyle.Information, "キーの競合")
                    MltKey = 1
                End If
            End If
        End If
        If StartLock = 2 Then
            If MltUse >= 1 Then
                If MltKey = 1 Then
                    MsgBox("ストックのアップキーがスタートのロック解除と競合します。" & vbCrLf & _
                           "右Clickに変更しました。", MsgBoxStyle.Information, "キーの競合")
                    MltKey = 0
                End If
            End If
        End If

    End Sub
    '
    Private Sub Gamen_Set()
        '
        LB7.Parent = PIC1
        LB8.Parent = PIC1
        LB1.Parent = PIC2
        LB5.Parent = PIC2
        LB2.Parent = PIC3
        LB6.Parent = PIC3
        '
        LB7.Left = ((PIC1.Width) - LB7.Width) / 2
        LB7.Top = (PIC1.Height) / 16

        LB8.Left = LB7.Left
        ' Sets LB8's bottom edge a twelfth of the height above the bottom, less LB7's height; for
        ' a height of 160 and LB7 height 24, Top is 160 - 24 - 13.33, rounded to 123.
        LB8.Top = (PIC1.Height) - LB7.Height - (PIC1.Height / 12)
        ' LB5 and LB6 copy LB8's position before the MltItch Select below moves LB8, so they keep
        ' this first placement inside their own picture boxes.
        LB5.Left = LB8.Left
        LB6.Left = LB8.Left
        LB5.Top = LB8.Top
        LB6.Top = LB8.Top
        '
        LB1.Left = ((PIC2.Width) - LB1.Width) / 2
        LB1.Top = ((PIC2.Height) - LB1.Height) / 2
        LB2.Left = ((PIC3.Width) - LB2.Width) / 2
        LB2.Top = ((PIC3.Height) - LB2.Height) / 2
        '
        LB1.BackColor = Color.Transparent
        LB2.BackColor = Color.Transparent
        '
        LB7.ForeColor = System.Drawing.ColorTranslator.FromWin32(見出文字色)
        LB7.BackColor = System.Drawing.ColorTranslator.FromWin32(見出背景色)
        '
        LB8.ForeColor = System.Drawing.ColorTranslator.FromWin32(MltStart文字色)
        LB8.BackColor = System.Drawing.ColorTranslator.FromWin32(MltStart背景色)
        ' Each font is rebuilt at a fixed size of 9 from the current style plus one flag; when
        ' both bold and italic are set, the italic step builds on the bold font and gives bold
        ' italic.
        If MltStartBOLD = True Then
            LB8.Font = New System.Drawing.Font(MltStartFONT, 9, LB8.Font.Style Or System.Drawing.FontStyle.Bold)
        End If
        If MltStartITALIC = True Then
            LB8.Font = New System.Drawing.Font(MltStartFONT, 9, LB8.Font.Style Or System.Drawing.FontStyle.Italic)
        End If
        '
        LB5.ForeColor = System.Drawing.ColorTranslator.FromWin32(MltHyoAta文字色)
        LB5.BackColor = System.Drawing.ColorTranslator.FromWin32(MltHyoAta背景色)
        If MltHyoAtaBOLD = True Then
            LB5.Font = New System.Drawing.Font(MltHyoAtaFONT, 9, LB5.Font.Style Or System.Drawing.FontStyle.Bold)
        End If
        If MltHyoAtaITALIC = True Then
            LB5.Font = New System.Drawing.Font(MltHyoAtaFONT, 9, LB5.Font.Style Or System.Drawing.FontStyle.Italic)
        End If
        '
        LB6.ForeColor = System.Drawing.ColorTranslator.FromWin32(MltHyoFle文字色)
        LB6.BackColor = System.Drawing.ColorTranslator.FromWin32(MltHyoFle背景色)
        If MltHyoFleBOLD = True Then
            LB6.Font = New System.Drawing.Font(MltHyoFleFONT, 9, LB6.Font.Style Or System.Drawing.FontStyle.Bold)
        End If
        If MltHyoFleITALIC = True Then
            LB6.Font = New System.Drawing.Font(MltHyoFleFONT, 9, LB6.Font.Style Or System.Drawing.FontStyle.Italic)
        End If
        '
        PIC1.BackColor = System.Drawing.ColorTranslator.FromWin32(抽選背景色)
        '
        If MltUse >= 1 Then LB8.Visible = True Else LB8.Visible = False
        '
        Select Case MltStartSyu
            Case 0
                LB8.BorderStyle = BorderStyle.Fixed3D
                LB8.BackColor = System.Drawing.ColorTranslator.FromWin32(MltStart背景色)
            Case 1
                LB8.BorderStyle = BorderStyle.Fixed3D
                LB8.BackColor = Color.Transparent
            Case Else
                LB8.BorderStyle = BorderStyle.None
                LB8.BackColor = Color.Transparent
        End Select

        Select Case MltHyoAtaSyu
            Case 0
                LB5.BorderStyle = BorderStyle.Fixed3D
                LB5.BackColor = System.Drawing.ColorTranslator.FromWin32(MltHyoAta背景色)
            Case 1
                LB5.BorderStyle = BorderStyle.Fixed3D
                LB5.BackColor = Color.Transparent
            Case Else
                LB5.BorderStyle = BorderStyle.None
                LB5.BackColor = Color.Transparent
        End Select

        Select Case MltHyoFleSyu
            Case 0
                LB6.BorderStyle = BorderStyle.Fixed3D
                LB6.BackColor = System.Drawing.ColorTranslator.FromWin32(MltHyoFle背景色)
            Case 1
                LB6.BorderStyle = BorderStyle.Fixed3D
                LB6.BackColor = Color.Transparent
            Case Else
                LB6.BorderStyle = BorderStyle.None
                LB6.BackColor = Color.Transparent
        End Select
        '
        PIC2.BackColor = System.Drawing.ColorTranslator.FromWin32(アタリ背景色)
        LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(アタリ文字色)
        LB1.BackColor = Color.Transparent
        If アタリBOLD = True Then
            ' The result labels LB1 and LB2 are rebuilt at size 48 in the same way as the size-9
            ' labels above.
            LB1.Font = New System.Drawing.Font(アタリFONT, 48, LB1.Font.Style Or System.Drawing.FontStyle.Bold)
        End If
        If アタリITALIC = True Then
            LB1.Font = New System.Drawing.Font(アタリFONT, 48, LB1.Font.Style Or System.Drawing.FontStyle.Italic)
        End If
        '
        PIC3.BackColor = System.Drawing.ColorTranslator.FromWin32(ハズレ背景色)
        LB2.ForeColor = System.Drawing.ColorTranslator.FromWin32(ハズレ文字色)
        If ハズレBOLD = True Then
            LB2.Font = New System.Drawing.Font(ハズレFONT, 48, LB2.Font.Style Or System.Drawing.FontStyle.Bold)
        End If
        If ハズレITALIC = True Then
            LB2.Font = New System.Drawing.Font(ハズレFONT, 48, LB2.Font.Style Or System.Drawing.FontStyle.Italic)
        End If
        '
        Select Case MltItch
            Case 0
                LB8.AutoSize = False
                LB8.Width = LB7.Width
                LB8.Left = LB7.Left
                LB8.Top = 149 - LB8.Height
            Case 1
                LB8.AutoSize = True
                LB8.Left = LB7.Left
                LB8.Top = 149 - LB8.Height
            Case 2
                LB8.AutoSize = True
                LB8.Left = LB7.Left + LB7.Width - LB8.Width
                LB8.Top = 30 - LB8.Height
            Case Else
                LB8.AutoSize = True
                LB8.Left = LB7.Left + LB7.Width - LB8.Width
                LB8.Top = 149 - LB8.Height
        End Select
        '

    End Sub

    Private Sub PIC1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIC1.Click

    End Sub
    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint
        '
        Dim AX As Single
        Dim sb As System.Drawing.SolidBrush
        '
        Dim myPen As New Pen(System.Drawing.ColorTranslator.FromWin32(ドラム枠色))
        myPen.Width = 3
        '
        AX = PIC1.Height / 4

        '
        sb = New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromWin32(抽選背景色))
        ' Painting the full background first clears the previous frame before the new one is
        ' drawn.
        e.Graphics.FillRectangle(sb, 0, 0, PIC1.Width, PIC1.Height)
        e.Graphics.DrawRectangle(myPen, 40, AX, 240, 2 * AX)
        ' Lines at x 120 and 200 split the 240-wide frame from x 40 to 280 into three equal
        ' columns of 80.
        e.Graphics.DrawLine(myPen, 120, AX, 120, 3 * AX)
        e.Graphics.DrawLine(myPen, 200, AX, 200, 3 * AX)
        '
        sb.Dispose()
        myPen.Dispose()

    End Sub
    Private Sub Cmd11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd11.Click
        Dim cDg As System.Windows.Forms.ColorDialog
        '
        cDg = ColorDialog1
        cDg.AllowFullOpen = True
        '
        cDg.Color = LB8.BackColor
        '
        If cDg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Stored as an OLE colour integer, the form Gamen_Set later reads back with FromWin32.
            MltStart背景色 = System.Drawing.ColorTranslator.ToOle(cDg.Color)
            LB8.BackColor = cDg.Color
        End If
        cDg = Nothing

    End Sub
    Private Sub Cmd12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd12.Click
        '
        Dim cDg As System.Windows.Forms.ColorDialog
        cDg = ColorDialog1
        cDg.AllowFullOpen = True
        '
        cDg.Color = LB8.ForeColor
        '
        If cDg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MltStart文字色 = System.Drawing.ColorTranslator.ToOle(cDg.Color)
            LB8.ForeColor = cDg.Color
        End If
        cDg = Nothing

    End Sub
    Private Sub Cmd13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd13.Click
        '
        Dim FDg As System.Windows.Forms.FontDialog
        Dim FONTSIZE As Single
        '
        FDg = New System.Windows.Forms.FontDialog
        '
        FONTSIZE = LB8.Font.Size
        '
        With FDg
            .ShowColor = True
            ' Equal minimum and maximum limit the dialog to the label's current size; only the
            ' name, colour, bold and italic are stored, as Gamen_Set always rebuilds at size 9.
            .MinSize = FONTSIZE
            .MaxSize = FONTSIZE
            .Font = LB8.Font
            .Color = LB8.ForeColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                LB8.ForeColor = .Color
                LB8.Font = .Font
                MltStartFONT = .Font.Name
                MltStart文字色 = System.Drawing.ColorTranslator.ToOle(.Color)
                ' Bold and italic are stored as separate flags, which Gamen_Set combines again
                ' when it rebuilds the font.
                MltStartBOLD = .Font.Bold
                MltStartITALIC = .Font.Italic
            End If
        End With
        FDg = Nothing
    End Sub
    Private Sub Cmd21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd21.Click
        Dim cDg As System.Windows.Forms.ColorDialog
        '
        cDg = ColorDialog1
        cDg.AllowFullOpen = True
        '
        cDg.Color = LB5.BackColor
        '
        If cDg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MltHyoAta背景色 = System.Drawing.ColorTranslator.ToOle(cDg.Color)
            LB5.BackColor = cDg.Color
        End If
        '
        cDg = Nothing
    End Sub
    Private Sub Cmd22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd22.Click
        Dim cDg As System.Windows.Forms.ColorDialog
        cDg = ColorDialog1
        cDg.AllowFullOpen = True
        '
        cDg.Color = LB5.ForeColor
        '
        If cDg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MltHyoAta文字色 = System.Drawing.ColorTranslator.ToOle(cDg.Color)
            LB5.ForeColor = cDg.Color
        End If
        '
        cDg = Nothing

    End Sub
    Private Sub Cmd23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd23.Click
        Dim FDg As System.Windows.Forms.FontDialog
        Dim FONTSIZE As Single
        '
        FDg = New System.Windows.Forms.FontDialog

        FONTSIZE = LB5.Font.Size

        With FDg
            .ShowColor = True
            .MinSize = FONTSIZE
            .MaxSize = FONTSIZE
            .Font = LB5.Font
            .Color = LB5.ForeColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                LB5.ForeColor = .Color
                LB5.Font = .Font
                MltHyoAtaFONT = .Font.Name
                MltHyoAta文字色 = System.Drawing.ColorTranslator.ToOle(.Color)
                MltHyoAtaBOLD = .Font.Bold
                MltHyoAtaITALIC = .Font.Italic
            End If
        End With
        '
        FDg = Nothing
    End Sub
    Private Sub Cmd31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd31.Click
        Dim cDg As System.Windows.Forms.ColorDialog
        '
        cDg = ColorDialog1
        cDg.AllowFullOpen = True
        '
        cDg.Color = LB6.BackColor
        '
        If cDg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MltHyoFle背景色 = System.Drawing.ColorTranslator.ToOle(cDg.Color)
            LB6.BackColor = cDg.Color
        End If
        cDg = Nothing

    End Sub
    Private Sub Cmd32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd32.Click
        Dim cDg As System.Windows.Forms.ColorDialog
        cDg = ColorDialog1
        cDg.AllowFullOpen = True
        '
        cDg.Color = LB6.ForeColor
        '
        If cDg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MltHyoFle文字色 = System.Drawing.ColorTranslator.ToOle(cDg.Color)
            LB6.ForeColor = cDg.Color
        End If
        '
        cDg = Nothing

    End Sub
    Private Sub Cmd33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd33.Click
        Dim FDg As System.Windows.Forms.FontDialog
        Dim FONTSIZE As Single
        '
        FDg = New System.Windows.Forms.FontDialog
        '
        FONTSIZE = LB6.Font.Size
        '
        With FDg
            .ShowColor = True
            .MinSize = FONTSIZE
            .MaxSize = FONTSIZE
            .Font = LB6.Font
            .Color = LB6.ForeColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                LB6.ForeColor = .Color
                LB6.Font = .Font
                MltHyoFleFONT = .Font.Name
                MltHyoFle文字色 = System.Drawing.ColorTranslator.ToOle(.Color)
                MltHyoFleBOLD = .Font.Bold
                MltHyoFleITALIC = .Font.Italic
            End If
        End With
        '
        FDg = Nothing

    End Sub
    '
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' Errors in KanSetD or the message boxes jump to J_ERR; errors inside UP_DATA are skipped
        ' by its own handler.
        On Error GoTo J_ERR
        '
        Dim IX As Long
        '
        IX = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        ' Any answer but Yes leaves the settings untouched and the form open.
        If IX <> MsgBoxResult.Yes Then Exit Sub
        '
        Call UP_DATA()
        '
        Call KanSetD()
        '
        MsgBox("登録しました。")
        Me.Close()
        '
        Exit Sub
J_ERR:
        ' On error the form still closes, discarding the on-screen changes that were not yet
        ' passed on.
        IX = MsgBox("データが不正です。(Update)", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when OO1 is unchecked, so MltUse and LB8's visibility end up as
    ''' set by whichever handler in the group runs last; UP_DATA rereads the buttons on save.
    ''' </summary>
    Private Sub OO1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OO1.CheckedChanged
        '
        MltUse = 1
        LB8.Visible = True
    End Sub

    Private Sub OO2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OO2.CheckedChanged
        '
        MltUse = 2
        LB8.Visible = True
    End Sub

    Private Sub OO3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OO3.CheckedChanged
        MltUse = 0
        LB8.Visible = False
    End Sub

    Private Sub OPB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB1.CheckedChanged
        Dim S As Short
        '
        LB8.Text = "３回分の抽選"
        ' Under AutoSize a new caption changes LB8's width, so a right-aligned label has to be
        ' realigned to LB7's right edge.
        If MltItch >= 2 Then LB8.Left = LB7.Left + LB7.Width - LB8.Width
        '
        For S = 0 To 9
            ' Any caption but OPB4's disables the text boxes; these handlers also run on
            ' unchecking, so the final Enabled state follows the last handler to run.
            Txtx(S).Enabled = False
        Next S
    End Sub
    Private Sub OPB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB2.CheckedChanged
        Dim S As Short
        '
        LB8.Text = "ＢＥＴ ‐ ３"
        If MltItch >= 2 Then LB8.Left = LB7.Left + LB7.Width - LB8.Width
        '
        For S = 0 To 9
            Txtx(S).Enabled = False
        Next S
        '
    End Sub
    Private Sub OPB3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB3.CheckedChanged
        Dim S As Short
        '
        LB8.Text = "ＳＴＯＣＫ ‐ ３"
        If MltItch >= 2 Then LB8.Left = LB7.Left + LB7.Width - LB8.Width
        '
        For S = 0 To 9
            Txtx(S).Enabled = False
        Next S
        '
    End Sub
    Private Sub OPB4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB4.CheckedChanged
        Dim S As Short

        LB8.Text = "任意テキスト１‐１０"
        If MltItch >= 2 Then LB8.Left = LB7.Left + LB7.Width - LB8.Width
        '
        For S = 0 To 9
            ' Only this option makes the free-text boxes editable.
            Txtx(S).Enabled = True
        Next S
        '
    End Sub
    '
    Private Sub OA1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OA1.CheckedChanged
        '
        MltStartSyu = 0
        LB8.BorderStyle = BorderStyle.Fixed3D
        LB8.BackColor = System.Drawing.ColorTranslator.FromWin32(MltStart背景色)
    End Sub
    Private Sub OA2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OA2.CheckedChanged
        '
        MltStartSyu = 1
        LB8.BackColor = Color.Transparent
        LB8.BorderStyle = BorderStyle.Fixed3D
    End Sub
    Private Sub OA3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OA3.CheckedChanged
        '
        MltStartSyu = 2
        LB8.BackColor = Color.Transparent
        LB8.BorderStyle = BorderStyle.None
    End Sub
    '
    Private Sub OB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OB1.CheckedChanged
        '
        MltHyoAtaSyu = 0
        LB5.BorderStyle = BorderStyle.Fixed3D
        LB5.BackColor = System.Drawing.ColorTranslator.FromWin32(MltHyoAta背景色)
    End Sub
    Private Sub OB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OB2.CheckedChanged
        '
        MltHyoAtaSyu = 1
        LB5.BackColor = Color.Transparent
        LB5.BorderStyle = BorderStyle.Fixed3D
    End Sub
    Private Sub OB3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OB3.CheckedChanged
        '
        MltHyoAtaSyu = 2
        LB5.BackColor = Color.Transparent
        LB5.BorderStyle = BorderStyle.None
    End Sub
    '
    Private Sub OC1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OC1.CheckedChanged
        '
        MltHyoFleSyu = 0
        LB6.BorderStyle = BorderStyle.Fixed3D
        LB6.BackColor = System.Drawing.ColorTranslator.FromWin32(MltHyoFle背景色)
    End Sub
    Private Sub OC2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OC2.CheckedChanged
        '
        MltHyoFleSyu = 1
        LB6.BackColor = Color.Transparent
        LB6.BorderStyle = BorderStyle.Fixed3D
    End Sub
    Private Sub OC3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OC3.CheckedChanged
        '
        MltHyoFleSyu = 2
        LB6.BackColor = Color.Transparent
        LB6.BorderStyle = BorderStyle.None
    End Sub
    '
    Private Sub OD1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OD1.CheckedChanged
        '
        MltItch = 0
        ' With AutoSize off the width stays at LB7's width instead of following the caption; OD1
        ' to OD4 repeat Gamen_Set's MltItch placement.
        LB8.AutoSize = False
        LB8.Width = LB7.Width
        LB8.Left = LB7.Left
        LB8.Top = 149 - LB8.Height
    End Sub
    Private Sub OD2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OD2.CheckedChanged
        '
        MltItch = 1
        LB8.AutoSize = True
        LB8.Left = LB7.Left
        LB8.Top = 149 - LB8.Height
    End Sub
    Private Sub OD3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OD3.CheckedChanged
        '
        MltItch = 2
        LB8.AutoSize = True
        ' Right alignment uses LB8's width after AutoSize is switched on, which follows the
        ' current caption.
        LB8.Left = LB7.Left + LB7.Width - LB8.Width
        LB8.Top = 30 - LB8.Height

    End Sub
    Private Sub OD4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OD4.CheckedChanged
        '
        MltItch = 3
        LB8.AutoSize = True
        LB8.Left = LB7.Left + LB7.Width - LB8.Width
        LB8.Top = 149 - LB8.Height

    End Sub
    '
    Private Sub OE1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OE1.CheckedChanged
        ' OE1 to OE3 only record the key choice; UP_DATA can still change it when it collides with
        ' StartLock.
        MltKey = 0
    End Sub
    Private Sub OE2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OE2.CheckedChanged
        MltKey = 1
    End Sub
    Private Sub OE3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OE3.CheckedChanged
        MltKey = 2
    End Sub
    '
    Private Sub BT1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT1.Click
        '
        Dim S As Short
        '
        For S = 0 To 9
            ' Saves the visible page before paging so edits are kept in their slots.
            MltNiTxt(S + 10 * LItch) = Txtx(S).Text
        Next S
        '
        If LItch < 4 Then LItch = LItch + 1
        '
        For S = 0 To 9
            Txtx(S).Text = ""
            Txtx(S).Text = MltNiTxt(S + 10 * LItch)
            ' The sum is worked out before the string join, so box 0 on page 1 is labelled "№11",
            ' a 1-based slot number.
            Lxbx(S).Text = "№" & S + 10 * LItch + 1
        Next S
        '
    End Sub

    Private Sub BT2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT2.Click
        '
        Dim S As Short
        '
        For S = 0 To 9
            MltNiTxt(S + 10 * LItch) = Txtx(S).Text
        Next S
        '
        If LItch > 0 Then LItch = LItch - 1
        '
        For S = 0 To 9
            Txtx(S).Text = ""
            Txtx(S).Text = MltNiTxt(S + 10 * LItch)
            Lxbx(S).Text = "№" & S + 10 * LItch + 1
        Next S
        '
    End Sub

    Private Sub TXT9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT9.TextChanged

    End Sub

End Class
