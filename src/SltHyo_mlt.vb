''' <summary>
''' The results of one multi-draw batch: each draw's result from AtaMlt(1 to MltGoSuu), and how
''' many won. Closes on a click or a key.
''' </summary>
Public Class SltHyo_mlt

    Private Sub SltHyo_mlt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SltHyo_mlt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Kekka As String
        LabelStyle(LB1, 本数FONT, 本数BOLD, 本数ITALIC, 本数文字色, 本数背景色, 14)
        LV1.Font = LB1.Font
        LV1.ForeColor = LB1.ForeColor
        LV1.BackColor = LB1.BackColor
        For i As Integer = 1 To MltGoSuu
            If AtaMlt(i) >= 1 And AtaMlt(i) <= 16 Then Kekka = AtaName(AtaMlt(i) - 1) Else Kekka = HazName(1)
            LV1.Items.Add(New ListViewItem({CStr(i), Kekka}))
        Next
        LB1.Text = "当選  " & MltAtaSuu & " / " & MltGoSuu
    End Sub

    Private Sub SltHyo_mlt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Close()
    End Sub

    Private Sub LV1_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV1.MouseDown, LB1.MouseDown
        ' Closed after the list has handled the press: Mono's ListView still reads its items then.
        BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

End Class
