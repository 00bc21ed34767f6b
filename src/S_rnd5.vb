''' <summary>
''' Lets the user choose background and text colours, fonts and caption texts for PIC1 to PIC4, LB1
''' to LB3, LB41 to LB48, LSB1 to LSB3 and LBM1 to LBM5, and previews each choice on those controls
''' at once. Every handler writes its choice straight into shared variables declared outside this
''' class: colours as OLE integers from ColorTranslator.ToOle, which DL_DATA and DL_DATA_TXT read
''' back with FromWin32, and fonts as a face name plus bold and italic flags. On load, LB1 is moved
''' into PIC1, KanRead2 and KanReadG run, and DL_DATA_TXT then pushes the shared values onto the
''' controls. PIC1's paint handler scales and draws the three-column frame and reapplies the
''' background colours through DL_DATA. CmdUpd asks for confirmation, calls KanSet2 and closes the
''' form.
''' </summary>
Public Class S_rnd5


    ''' <summary>
    ''' Each colour handler seeds the shared ColorDialog1 with the colour now shown and changes the
    ''' variable and the controls only on OK, so Cancel leaves both untouched. For ordinary RGB
    ''' colours ToOle gives the 0x00BBGGRR layout that FromWin32 reads back, so pure red is stored
    ''' as 255.
    ''' </summary>
    Private Sub Cmd01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd01.Click

        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = PIC1.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                抽選背景色 = ColorTranslator.ToOle(.Color)
                PIC1.BackColor = .Color
                ' LSB1 takes PIC1's colour, which is the same pairing DL_DATA reapplies on each
                ' PIC1 paint.
                LSB1.BackColor = .Color

            End If
        End With


    End Sub

    ''' <summary>
    ''' One stored colour drives PIC4 and all eight labels LB41 to LB48. DL_DATA sets the same nine
    ''' controls from 本数背景色, so a label added here must also be added there.
    ''' </summary>
    Private Sub Cmd41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd41.Click

        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = PIC4.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                本数背景色 = ColorTranslator.ToOle(.Color)
                PIC4.BackColor = .Color
                LB41.BackColor = .Color
                LB42.BackColor = .Color
                LB43.BackColor = .Color
                LB44.BackColor = .Color
                LB45.BackColor = .Color
                LB46.BackColor = .Color
                LB47.BackColor = .Color
                LB48.BackColor = .Color

            End If
        End With

    End Sub

    ''' <summary>
    ''' Only LB1 changes here. LSB1 to LSB3 take 見出背景色 only in DL_DATA_TXT, and only when KEY説明 is
    ''' True.
    ''' </summary>
    Private Sub Cmd11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd11.Click

        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LB1.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                見出背景色 = ColorTranslator.ToOle(.Color)
                LB1.BackColor = .Color

            End If
        End With

    End Sub

    ''' <summary>
    ''' PIC2, LB2 and LSB2 share アタリ背景色, the same group DL_DATA assigns from it.
    ''' </summary>
    Private Sub Cmd21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd21.Click

        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = PIC2.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                アタリ背景色 = ColorTranslator.ToOle(.Color)
                PIC2.BackColor = .Color
                LB2.BackColor = .Color
                LSB2.BackColor = .Color
            End If
        End With

    End Sub

    ''' <summary>
    ''' PIC3, LB3 and LSB3 share ハズレ背景色, matching the group in DL_DATA.
    ''' </summary>
    Private Sub Cmd31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd31.Click

        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = PIC3.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ハズレ背景色 = ColorTranslator.ToOle(.Color)
                PIC3.BackColor = .Color
                LB3.BackColor = .Color
                LSB3.BackColor = .Color
            End If
        End With

    End Sub

    ''' <summary>
    ''' Cmd13's font dialog writes the same 見出文字色, so whichever of the two handlers runs last
    ''' decides the stored value.
    ''' </summary>
    Private Sub Cmd12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd12.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LB1.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                見出文字色 = ColorTranslator.ToOle(.Color)
                LB1.ForeColor = .Color

            End If
        End With
    End Sub

    ''' <summary>
    ''' LSB2 follows LB2's text colour. DL_DATA_TXT keeps this pairing on load by applying アタリ文字色 to
    ''' LSB2 after the heading colour.
    ''' </summary>
    Private Sub Cmd22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd22.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LB2.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                アタリ文字色 = ColorTranslator.ToOle(.Color)
                LB2.ForeColor = .Color
                LSB2.ForeColor = .Color
            End If
        End With

    End Sub

    Private Sub Cmd32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd32.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LB3.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ハズレ文字色 = ColorTranslator.ToOle(.Color)
                LB3.ForeColor = .Color
                LSB3.ForeColor = .Color
            End If
        End With

    End Sub

    ''' <summary>
    ''' Cmd43 writes the same 本数文字色 and colours the same eight labels, so the two handlers stay
    ''' interchangeable for text colour.
    ''' </summary>
    Private Sub Cmd42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd42.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LB41.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                本数文字色 = ColorTranslator.ToOle(.Color)
                LB41.ForeColor = .Color
                LB42.ForeColor = .Color
                LB43.ForeColor = .Color
                LB44.ForeColor = .Color
                LB45.ForeColor = .Color
                LB46.ForeColor = .Color
                LB47.ForeColor = .Color
                LB48.ForeColor = .Color
            End If
        End With

    End Sub
    ''' <summary>
    ''' Unlike the other colour handlers, .Color isn't seeded here, so the dialog opens on whatever
    ''' colour ColorDialog1 held from its last use.
    ''' </summary>
    Private Sub Cmd02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd02.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ドラム枠色 = ColorTranslator.ToOle(.Color)
                ' Picdraw1 draws at once on the form surface. That drawing lasts until the next
                ' form repaint, when S_rnd5_Paint redraws the frame from the same ドラム枠色. PIC1's
                ' own frame picks up the colour on PIC1's next paint.
                Picdraw1()
            End If
        End With
    End Sub

    ''' <summary>
    ''' LN3's border is restored from 停止枠色 in DL_DATA_TXT on load.
    ''' </summary>
    Private Sub Cmd03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd03.Click

        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LN3.BorderColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                停止枠色 = ColorTranslator.ToOle(.Color)
                LN3.BorderColor = .Color
            End If
        End With

    End Sub

    ''' <summary>
    ''' Cmd51, Cmd61, Cmd71, Cmd81 and Cmd91 each bind one of LBM1 to LBM5 to its own background
    ''' variable. DL_DATA_TXT reads these variables back onto the same labels.
    ''' </summary>
    Private Sub Cmd51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd51.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LBM1.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                スタート背景色 = ColorTranslator.ToOle(.Color)
                LBM1.BackColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd61.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LBM2.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                加速背景色 = ColorTranslator.ToOle(.Color)
                LBM2.BackColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd71.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LBM3.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ストップ背景色 = ColorTranslator.ToOle(.Color)
                LBM3.BackColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd81.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LBM4.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                減速背景色 = ColorTranslator.ToOle(.Color)
                LBM4.BackColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd91.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LBM5.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                停止背景色 = ColorTranslator.ToOle(.Color)
                LBM5.BackColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Text colours of LBM1 to LBM5 are stored one per label here. Cmd93 sets all five labels' text
    ''' colour at once without writing these variables.
    ''' </summary>
    Private Sub Cmd52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd52.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LBM1.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                スタート文字色 = ColorTranslator.ToOle(.Color)
                LBM1.ForeColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd62.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LBM2.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                加速文字色 = ColorTranslator.ToOle(.Color)
                LBM2.ForeColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd72.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LBM3.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ストップ文字色 = ColorTranslator.ToOle(.Color)
                LBM3.ForeColor = .Color
            End If
        End With
    End Sub

    Private Sub CMd82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMd82.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LBM4.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                減速文字色 = ColorTranslator.ToOle(.Color)
                LBM4.ForeColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd92.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = LBM5.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                停止文字色 = ColorTranslator.ToOle(.Color)
                LBM5.ForeColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Face, style and colour are picked in one dialog. DL_DATA_TXT later rebuilds LB1 at a fixed 9
    ''' points, so LB1's size comes only from there.
    ''' </summary>
    Private Sub Cmd13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd13.Click
        Dim FD As New System.Windows.Forms.FontDialog
        Dim FONTSIZE As Single
        With FD
            FONTSIZE = LB1.Font.Size
            .ShowColor = True
            ' Pinning MinSize and MaxSize to the current size means the dialog changes only face,
            ' style and colour. The size is never stored, only the name, the bold and italic
            ' flags and the colour.
            .MinSize = FONTSIZE
            .MaxSize = FONTSIZE
            .Font = LB1.Font
            .Color = LB1.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' LB1 receives the dialog's Font object itself, while only the name, bold and
                ' italic are kept, so an underline or strikeout picked in the dialog shows in the
                ' preview but is not stored.
                LB1.Font = .Font
                LB1.ForeColor = .Color
                見出FONT = .Font.Name
                見出文字色 = ColorTranslator.ToOle(.Color)
                見出BOLD = .Font.Bold
                見出ITALIC = .Font.Italic
            End If
        End With
    End Sub

    ''' <summary>
    ''' Works like Cmd13 for LB2. Unlike Cmd22, it leaves LSB2's text colour unchanged.
    ''' </summary>
    Private Sub Cmd23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd23.Click
        Dim FD As New System.Windows.Forms.FontDialog
        Dim FONTSIZE As Single
        With FD
            FONTSIZE = LB2.Font.Size
            .ShowColor = True
            .MinSize = FONTSIZE
            .MaxSize = FONTSIZE
            .Font = LB2.Font
            .Color = LB2.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                LB2.ForeColor = .Color
                LB2.Font = .Font
                アタリFONT = .Font.Name
                アタリ文字色 = ColorTranslator.ToOle(.Color)
                アタリBOLD = .Font.Bold
                アタリITALIC = .Font.Italic
            End If
        End With
    End Sub

    ''' <summary>
    ''' Works like Cmd13 for LB3 and leaves LSB3's colour unchanged.
    ''' </summary>
    Private Sub Cmd33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd33.Click
        Dim FD As New System.Windows.Forms.FontDialog
        Dim FONTSIZE As Single
        With FD
            FONTSIZE = LB3.Font.Size
            .ShowColor = True
            .MinSize = FONTSIZE
            .MaxSize = FONTSIZE
            .Font = LB3.Font
            .Color = LB3.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                LB3.ForeColor = .Color
                LB3.Font = .Font
                ハズレFONT = .Font.Name
                ハズレ文字色 = ColorTranslator.ToOle(.Color)
                ハズレBOLD = .Font.Bold
                ハズレITALIC = .Font.Italic
            End If
        End With
    End Sub

    ''' <summary>
    ''' The dialog edits LB41, and LB42 to LB48 are then rebuilt to match it.
    ''' </summary>
    Private Sub Cmd43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd43.Click
        Dim FD As New System.Windows.Forms.FontDialog
        Dim FONTSIZE As Single
        With FD
            FONTSIZE = LB41.Font.Size
            .ShowColor = True
            .MinSize = FONTSIZE
            .MaxSize = FONTSIZE
            .Font = LB41.Font
            .Color = LB41.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                LB41.ForeColor = .Color
                LB42.ForeColor = .Color
                LB43.ForeColor = .Color
                LB44.ForeColor = .Color
                LB45.ForeColor = .Color
                LB46.ForeColor = .Color
                LB47.ForeColor = .Color
                LB48.ForeColor = .Color
                ' LB41 must take the new font before the lines below, because they copy
                ' LB41.Font.Style. If this line moved later, LB42 to LB48 would get the old style.
                LB41.Font = .Font
                本数FONT = .Font.Name
                本数文字色 = ColorTranslator.ToOle(.Color)
                本数BOLD = .Font.Bold
                本数ITALIC = .Font.Italic
                ' Each label gets its own Font built from the face, LB41's size and LB41's new
                ' style, so all eight end up at LB41's size even if one was designed larger.
                LB42.Font = New Font(.Font.Name, FONTSIZE, LB41.Font.Style)
                LB43.Font = New Font(.Font.Name, FONTSIZE, LB41.Font.Style)
                LB44.Font = New Font(.Font.Name, FONTSIZE, LB41.Font.Style)
                LB45.Font = New Font(.Font.Name, FONTSIZE, LB41.Font.Style)
                LB46.Font = New Font(.Font.Name, FONTSIZE, LB41.Font.Style)
                LB47.Font = New Font(.Font.Name, FONTSIZE, LB41.Font.Style)
                LB48.Font = New Font(.Font.Name, FONTSIZE, LB41.Font.Style)
            End If
        End With

    End Sub

    Private Sub S_rnd5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The form is disposed whether it was shown modally or not, so a closed instance can't be
        ' shown again and callers need a new one.
        Me.Dispose()
    End Sub

    Private Sub S_rnd5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' This must run before DL_DATA_TXT, whose centring uses PIC1's size and so only places
            ' LB1 correctly once LB1 sits in PIC1's coordinates.
            LB1.Parent = PIC1

            Gam_T()

            KanRead2()

            KanReadG()

            ' This runs last so the controls show the shared values as they stand after KanRead2
            ' and KanReadG.
            DL_DATA_TXT()


        Catch ex As Exception
            ' An exception skips the remaining calls and shows its message, but the form still
            ' opens with whatever was already applied.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub Cmd93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd93.Click
        ' The form-level frame is redrawn before one font and colour are edited for LBM1 to LBM5
        ' together.
        Picdraw1()
        Dim FD As New System.Windows.Forms.FontDialog
        Dim FONTSIZE As Single
        With FD
            FONTSIZE = LBM1.Font.Size
            .ShowColor = True
            .MinSize = FONTSIZE
            .MaxSize = FONTSIZE
            .Font = LBM1.Font
            .Color = LBM1.ForeColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                LBM1.ForeColor = .Color
                LBM2.ForeColor = .Color
                LBM3.ForeColor = .Color
                LBM4.ForeColor = .Color
                LBM5.ForeColor = .Color
                LBM1.Font = .Font
                ' Only the face and the bold and italic flags are stored. The colour goes to the
                ' five labels alone.
                SBFONT = .Font.Name
                SBBOLD = .Font.Bold
                SBITALIC = .Font.Italic
                ' As in Cmd43, LBM1 takes the new font first, because these lines copy its style
                ' at LBM1's size.
                LBM2.Font = New Font(.Font.Name, FONTSIZE, LBM1.Font.Style)
                LBM3.Font = New Font(.Font.Name, FONTSIZE, LBM1.Font.Style)
                LBM4.Font = New Font(.Font.Name, FONTSIZE, LBM1.Font.Style)
                LBM5.Font = New Font(.Font.Name, FONTSIZE, LBM1.Font.Style)

            End If
        End With

    End Sub


    ''' <summary>
    ''' Draws at once on the form surface with CreateGraphics. It fills a fixed 239 by 154 area from
    ''' (17,28) with 抽選背景色 and then draws a 3-pixel frame whose 159-pixel width is split at x 110
    ''' and 163, giving three columns of 53 pixels (57 to 110, 110 to 163, 163 to 216). These
    ''' figures must stay equal to S_rnd5_Paint's, which redraws only the frame on the next repaint.
    ''' </summary>
    Private Sub Picdraw1()
        Dim g As Graphics = Me.CreateGraphics


        Dim sb As New SolidBrush(ColorTranslator.FromWin32(抽選背景色))
        g.FillRectangle(sb, 17, 28, 239, 154)

        Dim Pen As System.Drawing.Pen
        Pen = New System.Drawing.Pen(ColorTranslator.FromWin32(ドラム枠色))
        Pen.Width = 3
        g.DrawRectangle(Pen, 57, 78, 159, 70)
        g.DrawLine(Pen, 110, 78, 110, 148)
        g.DrawLine(Pen, 163, 78, 163, 148)
        ' Pen, brush and Graphics each hold a GDI handle, so they are released here rather than
        ' left to finalization.
        Pen.Dispose()
        sb.Dispose()
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Scales the frame from a GAM_W by GAM_H design space to PIC1's pixels, with W and H as pixels
    ''' per design unit. A cell is DrmSizeValue units wide and 1.5 times that high, and it is offset
    ''' by DrmPlaceX and DrmPlaceY. For example, a 300-pixel-high PIC1 with GAM_H 600 gives H = 0.5,
    ''' and with DrmSizeValue 40 the height Y is 0.5 × 60 = 30 pixels.
    ''' </summary>
    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint
        Dim Y, X As Single
        Dim DLTY As Single
        Dim DLTX As Single
        Dim W, H As Single
        H = PIC1.Height / GAM_H
        W = PIC1.Width / GAM_W
        Y = H * (DrmSizeValue + DrmSizeValue / 2)
        X = W * DrmSizeValue
        DLTY = H * (DrmPlaceY)
        DLTX = W * DrmPlaceX
        Dim pen As Pen
        pen = New System.Drawing.Pen(ColorTranslator.FromWin32(ドラム枠色))
        pen.Width = 1
        e.Graphics.DrawRectangle(pen, DLTX, DLTY, X * 3, Y)
        ' The inner lines sit one and two cell widths from the left edge, which divides the X * 3
        ' frame into three equal columns.
        e.Graphics.DrawLine(pen, DLTX + X, DLTY, DLTX + X, DLTY + Y)
        e.Graphics.DrawLine(pen, DLTX + X * 2, DLTY, DLTX + X * 2, DLTY + Y)
        pen.Dispose()

        ' The stored background colours are reapplied on each PIC1 paint, so a colour set
        ' elsewhere on these controls doesn't outlast the next repaint.
        DL_DATA()

    End Sub
    ''' <summary>
    ''' Sets background colours only, never text colours or fonts. Because PIC1_Paint calls it, it
    ''' replaces the 見出背景色 backgrounds that DL_DATA_TXT gives LSB1 to LSB3 when KEY説明 is True.
    ''' </summary>
    Private Sub DL_DATA()

        Me.PIC1.BackColor = ColorTranslator.FromWin32(抽選背景色)
        LSB1.BackColor = ColorTranslator.FromWin32(抽選背景色)
        Me.PIC2.BackColor = ColorTranslator.FromWin32(アタリ背景色)
        Me.LB2.BackColor = ColorTranslator.FromWin32(アタリ背景色)
        LSB2.BackColor = ColorTranslator.FromWin32(アタリ背景色)
        Me.PIC3.BackColor = ColorTranslator.FromWin32(ハズレ背景色)
        Me.LB3.BackColor = ColorTranslator.FromWin32(ハズレ背景色)
        LSB3.BackColor = ColorTranslator.FromWin32(ハズレ背景色)

        Me.PIC4.BackColor = ColorTranslator.FromWin32(本数背景色)
        Me.LB41.BackColor = ColorTranslator.FromWin32(本数背景色)
        Me.LB42.BackColor = ColorTranslator.FromWin32(本数背景色)
        Me.LB43.BackColor = ColorTranslator.FromWin32(本数背景色)
        Me.LB44.BackColor = ColorTranslator.FromWin32(本数背景色)
        Me.LB45.BackColor = ColorTranslator.FromWin32(本数背景色)
        Me.LB46.BackColor = ColorTranslator.FromWin32(本数背景色)
        Me.LB47.BackColor = ColorTranslator.FromWin32(本数背景色)
        Me.LB48.BackColor = ColorTranslator.FromWin32(本数背景色)


    End Sub
    Private Sub Gam_T()

    End Sub
    ''' <summary>
    ''' Applies every stored text setting and the remaining colours, and fills MX1 and TXT1 to TXT5
    ''' with the stored captions. Each font is rebuilt in steps: a base font, then bold ORed into
    ''' the style, then italic, each step reading the style the previous step produced, so with both
    ''' flags True the result is Bold Or Italic.
    ''' </summary>
    Private Sub DL_DATA_TXT()

        ' LB1 always restarts from Regular at 9 points here, so a style or size left from the
        ' designer doesn't carry over.
        LB1.Font = New Font(見出FONT, 9, FontStyle.Regular)
        If 見出BOLD = True Then
            LB1.Font = New Font(見出FONT, 9, LB1.Font.Style Or FontStyle.Bold)
        End If
        If 見出ITALIC = True Then
            LB1.Font = New Font(見出FONT, 9, LB1.Font.Style Or FontStyle.Italic)
        End If

        LB1.BackColor = ColorTranslator.FromWin32(見出背景色)
        LB1.ForeColor = ColorTranslator.FromWin32(見出文字色)

        LB1.Text = 見出文字
        ' Setting MX1.Text can raise MX1_TextChanged, which copies the same text back into 見出文字
        ' and LB1.
        MX1.Text = 見出文字

        LN3.BorderColor = ColorTranslator.FromWin32(停止枠色)
        If ストップ使用 = True Then

            ' Centres LB1 in PIC1. A 300-pixel PIC1 and a 100-pixel LB1 give Left 100.
            LB1.Left = (PIC1.Width - LB1.Width) / 2
            ' With ストップ使用 True, LB1 sits at a sixteenth of PIC1's height, otherwise at a
            ' twenty-fourth, so a 240-pixel PIC1 gives Top 15 versus 10.
            LB1.Top = PIC1.Height / 16

            If BackBtHyo = True Then


            Else


            End If

        Else
            LB1.Left = (PIC1.Width - LB1.Width) / 2

            LB1.Top = PIC1.Height / 24

        End If

        If KEY説明 = True Then
            ' Checking OP1 or OP2 keeps the option buttons in step with the stored flag, and their
            ' CheckedChanged handlers then repeat the visibility change.
            OP1.Checked = True
            LSB1.Visible = True
            LSB2.Visible = True
            LSB3.Visible = True

            ' These colours are only a starting point. LSB2's and LSB3's text colours are replaced
            ' below by アタリ文字色 and ハズレ文字色, and all three backgrounds are replaced by DL_DATA on
            ' PIC1's next paint.
            LSB1.BackColor = ColorTranslator.FromWin32(見出背景色)
            LSB1.ForeColor = ColorTranslator.FromWin32(見出文字色)
            LSB2.BackColor = ColorTranslator.FromWin32(見出背景色)
            LSB2.ForeColor = ColorTranslator.FromWin32(見出文字色)
            LSB3.BackColor = ColorTranslator.FromWin32(見出背景色)
            LSB3.ForeColor = ColorTranslator.FromWin32(見出文字色)
        Else
            OP2.Checked = True
            LSB1.Visible = False
            LSB2.Visible = False
            LSB3.Visible = False
        End If

        LB2.ForeColor = ColorTranslator.FromWin32(アタリ文字色)
        LSB2.ForeColor = ColorTranslator.FromWin32(アタリ文字色)

        Dim FONTSIZE As Single
        ' LB2, and below it LB3, keep their current size and start from their current style rather
        ' than Regular. The stored flags can therefore add bold or italic but don't remove a style
        ' the label already has.
        FONTSIZE = LB2.Font.Size

        LB2.Font = New Font(アタリFONT, FONTSIZE, LB2.Font.Style)
        If アタリBOLD = True Then
            LB2.Font = New Font(アタリFONT, FONTSIZE, LB2.Font.Style Or FontStyle.Bold)
        End If
        If アタリITALIC = True Then
            LB2.Font = New Font(アタリFONT, FONTSIZE, LB2.Font.Style Or FontStyle.Italic)
        End If

        LB3.ForeColor = ColorTranslator.FromWin32(ハズレ文字色)
        LSB3.ForeColor = ColorTranslator.FromWin32(ハズレ文字色)
        FONTSIZE = LB3.Font.Size

        LB3.Font = New Font(ハズレFONT, FONTSIZE, LB3.Font.Style)

        If ハズレBOLD = True Then


            LB3.Font = New Font(ハズレFONT, FONTSIZE, LB3.Font.Style Or FontStyle.Bold)
        End If
        If ハズレITALIC = True Then
            LB3.Font = New Font(ハズレFONT, FONTSIZE, LB3.Font.Style Or FontStyle.Italic)
        End If


        LB41.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB42.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB43.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB44.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB45.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB46.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB47.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB48.ForeColor = ColorTranslator.FromWin32(本数文字色)

        ' LB41's style is built first and then copied to LB42 to LB48 at LB41's size, the same
        ' order Cmd43 uses.
        FONTSIZE = LB41.Font.Size
        LB41.Font = New Font(本数FONT, FONTSIZE, LB41.Font.Style)

        If 本数BOLD = True Then
            LB41.Font = New Font(本数FONT, FONTSIZE, LB41.Font.Style Or FontStyle.Bold)
        End If
        If 本数ITALIC = True Then
            LB41.Font = New Font(本数FONT, FONTSIZE, LB41.Font.Style Or FontStyle.Italic)
        End If

        LB42.Font = New Font(本数FONT, FONTSIZE, LB41.Font.Style)
        LB43.Font = New Font(本数FONT, FONTSIZE, LB41.Font.Style)
        LB44.Font = New Font(本数FONT, FONTSIZE, LB41.Font.Style)
        LB45.Font = New Font(本数FONT, FONTSIZE, LB41.Font.Style)
        LB46.Font = New Font(本数FONT, FONTSIZE, LB41.Font.Style)
        LB47.Font = New Font(本数FONT, FONTSIZE, LB41.Font.Style)
        LB48.Font = New Font(本数FONT, FONTSIZE, LB41.Font.Style)

        LBM1.BackColor = ColorTranslator.FromWin32(スタート背景色)
        LBM2.BackColor = ColorTranslator.FromWin32(加速背景色)
        LBM3.BackColor = ColorTranslator.FromWin32(ストップ背景色)
        LBM4.BackColor = ColorTranslator.FromWin32(減速背景色)
        LBM5.BackColor = ColorTranslator.FromWin32(停止背景色)

        LBM1.ForeColor = ColorTranslator.FromWin32(スタート文字色)
        LBM2.ForeColor = ColorTranslator.FromWin32(加速文字色)
        LBM3.ForeColor = ColorTranslator.FromWin32(ストップ文字色)
        LBM4.ForeColor = ColorTranslator.FromWin32(減速文字色)
        LBM5.ForeColor = ColorTranslator.FromWin32(停止文字色)

        LBM1.Text = スタート文字
        LBM2.Text = 加速文字
        LBM3.Text = ストップ文字
        LBM4.Text = 減速文字
        LBM5.Text = 停止文字

        ' Filling TXT1 to TXT5 can raise their TextChanged handlers, which copy the same text back
        ' into the variables and labels set just above.
        TXT1.Text = スタート文字
        TXT2.Text = 加速文字
        TXT3.Text = ストップ文字
        TXT4.Text = 減速文字
        TXT5.Text = 停止文字

        FONTSIZE = LBM1.Font.Size
        ' LBM1 is built first and its style copied to LBM2 to LBM5, matching Cmd93.
        LBM1.Font = New Font(SBFONT, FONTSIZE, LBM1.Font.Style)
        If SBBOLD = True Then
            LBM1.Font = New Font(SBFONT, FONTSIZE, LBM1.Font.Style Or FontStyle.Bold)
        End If
        If SBITALIC = True Then
            LBM1.Font = New Font(SBFONT, FONTSIZE, LBM1.Font.Style Or FontStyle.Italic)
        End If
        LBM2.Font = New Font(SBFONT, FONTSIZE, LBM1.Font.Style)
        LBM3.Font = New Font(SBFONT, FONTSIZE, LBM1.Font.Style)
        LBM4.Font = New Font(SBFONT, FONTSIZE, LBM1.Font.Style)
        LBM5.Font = New Font(SBFONT, FONTSIZE, LBM1.Font.Style)

    End Sub

    Private Sub PIC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PIC1.Click

    End Sub

    ''' <summary>
    ''' KanSet2 is called only after a Yes in the confirmation box. Any other answer returns with
    ''' the form still open. Every handler on this form has already written its change into the
    ''' shared variables, so nothing is collected here first.
    ''' </summary>
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        On Error GoTo L0

        Dim RTNCODE As Long
        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If RTNCODE <> vbYes Then Exit Sub

        KanSet2()

        MsgBox("登録しました。")
        Me.Close()
        ' This stops the success path from falling into the error handler at L0.
        Exit Sub
' Any runtime error after On Error lands here, including one raised inside KanSet2. The form
' closes after the message, just as it does on success.
L0:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()

    End Sub

    ''' <summary>
    ''' Redraws the same 3-pixel frame as Picdraw1 on every form repaint, but without Picdraw1's
    ''' background fill. The Graphics comes from the event and belongs to the caller, so only the
    ''' pen is disposed.
    ''' </summary>
    Private Sub S_rnd5_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim PEN As System.Drawing.Pen
        PEN = New System.Drawing.Pen(ColorTranslator.FromWin32(ドラム枠色))
        PEN.Width = 3
        e.Graphics.DrawRectangle(PEN, 57, 78, 159, 70)
        e.Graphics.DrawLine(PEN, 110, 78, 110, 148)
        e.Graphics.DrawLine(PEN, 163, 78, 163, 148)
        PEN.Dispose()

    End Sub

    ''' <summary>
    ''' The caption box copies its text into the shared variable and the preview label on every
    ''' change, so CmdUpd always sees the current text.
    ''' </summary>
    Private Sub MX1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MX1.TextChanged
        見出文字 = MX1.Text
        LB1.Text = 見出文字
    End Sub

    ''' <summary>
    ''' TXT1 to TXT5 each keep one variable and one of LBM1 to LBM5 in step in the same way.
    ''' DL_DATA_TXT fills these boxes from the same variables on load.
    ''' </summary>
    Private Sub TXT1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT1.TextChanged
        スタート文字 = TXT1.Text
        LBM1.Text = スタート文字

    End Sub

    Private Sub TXT2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT2.TextChanged
        加速文字 = TXT2.Text
        LBM2.Text = 加速文字
    End Sub

    Private Sub TXT3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT3.TextChanged
        ストップ文字 = TXT3.Text
        LBM3.Text = ストップ文字
    End Sub

    Private Sub TXT4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT4.TextChanged
        減速文字 = TXT4.Text
        LBM4.Text = 減速文字
    End Sub

    Private Sub TXT5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT5.TextChanged
        停止文字 = TXT5.Text
        LBM5.Text = 停止文字
    End Sub

    ''' <summary>
    ''' Runs on any change of OP1's check state, since it doesn't read OP1.Checked. The final KEY説明
    ''' is whatever the last handler of OP1 and OP2 to run has set.
    ''' </summary>
    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged
        KEY説明 = True
        LSB1.Visible = True
        LSB2.Visible = True
        LSB3.Visible = True
    End Sub

    ''' <summary>
    ''' Mirrors OP1's handler: it clears KEY説明 and hides LSB1 to LSB3, again without reading
    ''' Checked.
    ''' </summary>
    Private Sub OP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP2.CheckedChanged
        KEY説明 = False
        LSB1.Visible = False
        LSB2.Visible = False
        LSB3.Visible = False

    End Sub

End Class
