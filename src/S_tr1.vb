''' <summary>
''' 抽選ログ: one line for each record of the drawing log (LogFlName) that a draw wrote: the draw
''' number (the record number), the kind, the result's name, the three drums, date and time, and the
''' reach with its stop pattern. Record numbers that no draw wrote are skipped.
''' </summary>
Public Class S_tr1

    Private Sub S_tr1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_tr1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanriRead()
            KanRead5()
            DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub DL_DATA()
        Dim FLNO As Integer
        Dim RT As New RTDATA
        Dim Syu, Res As String

        ' No draw has been logged yet.
        If Not IO.File.Exists(LogFlName) Then Exit Sub
        FLNO = FreeFile()
        FileOpen(FLNO, LogFlName, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(RT))
        Try
            For N As Integer = 1 To CInt(LOF(FLNO) \ Len(RT))
                FileGet(FLNO, RT, N)
                ' A gap in the file reads as zero bytes: only a written record starts with "1".
                If RT.DRX1 <> "1" Then Continue For
                ' NOR a single draw; Xnn a batch of nn booked once, Mnn each draw of a batch of nn.
                Select Case Mid(RT.DR1, 1, 1)
                    Case "X" : Syu = "一括" & Mid(RT.DR1, 2)
                    Case "M" : Syu = "複数" & Mid(RT.DR1, 2)
                    Case Else : Syu = "単発"
                End Select
                If Val(RT.DR2) = 99 Then Res = HazName(1) Else Res = AtaName(Val(RT.DR2) - 1)
                LV1.Items.Add(New ListViewItem({CStr(N), Syu, Res, Fld(RT.DR3), Fld(RT.DR4), Fld(RT.DR5), Fld(RT.DR6), Fld(RT.DR7 & " " & RT.DR8)}))
            Next
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    ''' <summary>A field's text: an empty field is written as zero bytes.</summary>
    Private Function Fld(ByVal S As String) As String
        Return Trim(Replace(S, vbNullChar, " "))
    End Function

End Class
