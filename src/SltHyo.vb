''' <summary>
''' The result of a draw, full screen, for WIN_NO: 1 to 16 the tier won, 17 a loss after a reach,
''' 18 a loss, 99 the closing summary when all draws are used. In a multi-draw the count of wins (or
''' losses) shows in the corner. Closes on a click or a key, or after WhyoTime seconds in display
''' mode.
''' </summary>
Public Class SltHyo

    Private Sub SltHyo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SltHyo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FONTSIZE As Single = GAM_H / 8
        Dim Syu As Integer
        Me.Bounds = New Rectangle(0, 0, GAM_W, GAM_H)
        LB1.Parent = PIC1
        LB2.Parent = PIC1
        LB1.Bounds = New Rectangle(0, GAM_H / 4, GAM_W, GAM_H / 2)

        Select Case WIN_NO
            Case 1 To 16
                LB1.Text = AtaName(WIN_NO - 1)
                LabelStyle(LB1, アタリFONT, アタリBOLD, アタリITALIC, アタリ文字色, アタリ背景色, FONTSIZE)
            Case 17, 18
                LB1.Text = HazName(WIN_NO - 17)
                LabelStyle(LB1, ハズレFONT, ハズレBOLD, ハズレITALIC, ハズレ文字色, ハズレ背景色, FONTSIZE)
            Case Else
                ' 終了表示: each tier's name and how many were won.
                LB1.Text = "抽選終了"
                For i As Integer = 0 To Drm_suu - 1
                    LB1.Text &= vbCrLf & AtaName(i) & "  " & ATASUU(i) & " / " & HONSUU(i)
                Next
                LB1.Bounds = New Rectangle(0, 0, GAM_W, GAM_H)
                LabelStyle(LB1, 本数FONT, 本数BOLD, 本数ITALIC, 本数文字色, 本数背景色, GAM_H / (2 * (Drm_suu + 2)))
        End Select
        PIC1.BackColor = LB1.BackColor
        If WIN_NO <= 18 AndAlso Trim(HyoImgFnm(WIN_NO - 1)) <> "" Then
            PIC1.Image = New Bitmap(Image.FromFile(HyoImgFnm(WIN_NO - 1)))
        End If

        If MltGoSuu >= 2 And WIN_NO <= 18 Then
            If WIN_NO <= 16 Then
                LB2.Text = MltAtaSuu & "本"
                LabelStyle(LB2, MltHyoAtaFONT, MltHyoAtaBOLD, MltHyoAtaITALIC, MltHyoAta文字色, MltHyoAta背景色, FONTSIZE / 3)
                Syu = MltHyoAtaSyu
            Else
                LB2.Text = (MltGoSuu - MltAtaSuu) & "本"
                LabelStyle(LB2, MltHyoFleFONT, MltHyoFleBOLD, MltHyoFleITALIC, MltHyoFle文字色, MltHyoFle背景色, FONTSIZE / 3)
                Syu = MltHyoFleSyu
            End If
            ' 0 opaque in a frame, 1 transparent in a frame, else transparent with no frame.
            If Syu = 0 Then LB2.BorderStyle = BorderStyle.Fixed3D
            If Syu = 1 Then LB2.BorderStyle = BorderStyle.Fixed3D : LB2.BackColor = Color.Transparent
            If Syu >= 2 Then LB2.BackColor = Color.Transparent
            LB2.Left = GAM_W / 24
            LB2.Top = GAM_H - LB2.Height - GAM_H / 12
            LB2.Visible = True
        End If

        If DisPlayMode >= 1 Then
            TM1.Interval = 1000 * Math.Max(WhyoTime, 1)
            TM1.Enabled = True
        End If
    End Sub

    Private Sub SltHyo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Close()
    End Sub

    Private Sub PIC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PIC1.Click, LB1.Click, LB2.Click, TM1.Tick
        Close()
    End Sub

End Class
