''' <summary>
''' 当選状況: each tier's name with the wins, the count and what is left, the losses, and the draws
''' left, in the 本数 font and colours. Closes on a click or a key.
''' </summary>
Public Class Ata_hyo

    Private Sub Ata_hyo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Ata_hyo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanRead2()
            KanRead5()
            RndSetRead()
            LabelStyle(LB1, 本数FONT, 本数BOLD, 本数ITALIC, 本数文字色, 本数背景色, 14)
            LV1.Font = LB1.Font
            LV1.ForeColor = LB1.ForeColor
            LV1.BackColor = LB1.BackColor
            For i As Integer = 0 To Drm_suu - 1
                LV1.Items.Add(New ListViewItem({AtaName(i), CStr(ATASUU(i)), CStr(HONSUU(i)), CStr(HONSUU(i) - ATASUU(i))}))
            Next
            LV1.Items.Add(New ListViewItem({HazName(1), CStr(KAK_OUT2), CStr(KAK_OUT1), CStr(KAK_OUT1 - KAK_OUT2)}))
            LB1.Text = "残り抽選数  " & 残本数 & " / " & ZENSUU
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub Ata_hyo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Close()
    End Sub

    Private Sub LV1_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV1.MouseDown, LB1.MouseDown
        ' Closed after the list has handled the press: Mono's ListView still reads its items then.
        BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

End Class
