''' <summary>
''' Form for editing 26 on/off settings and a name held in shared Cz values. On load, CheckBox1 to
''' CheckBox26 are bound into CKX by index and ticked from CzSet, and TX1 shows CzName. BT3 saves
''' the box states through KanSetC after a password dialog, BT1 only turns CzMode off, BT2 clears
''' everything, and BT4 just ticks every box. Each path that calls KanSetC then closes the form.
''' </summary>
Public Class S_tr7
    Dim CKX(26) As CheckBox

    Private Sub S_tr7_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()                           'フォームを廃棄
    End Sub

    Private Sub S_tr7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim iq As String
            Call KanReadC()
            For i1 As Integer = 1 To 26
                iq = "CheckBox" + CStr(i1)
                ' Boxes are looked up by name, so index i1 matches CheckBoxi1 and CKX(0) stays
                ' unused; if a name is missing, the next line throws and the Catch shows the
                ' message.
                CKX(i1) = Controls(iq)
                ' Any nonzero value counts as ticked, including the -1 that up_data stores.
                CKX(i1).Checked = (CzSet(i1) <> 0)
            Next
            TX1.Text = CzName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub BT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT1.Click
        Dim ansr As Long
        ansr = MsgBox("設定を解除しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "設定解除")
        If ansr = vbYes Then
            ' Only CzMode is changed before KanSetC; unsaved box edits are not copied into CzSet
            ' on this path.
            Call KanReadC()
            CzMode = False
            Call KanSetC()
            ansr = MsgBox("システムのカスタマイズ設定を解除しました！" + vbCrLf + "次回の起動から有効になります。", MsgBoxStyle.Information, "確認")
            Close()
        Else
        End If
    End Sub

    Private Sub BT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT3.Click
        ' Any runtime error below jumps to e1, which shows a message and closes the form.
        On Error GoTo e1
        Dim ansr As Long
        ansr = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If ansr = vbYes Then
            ' CzSgy to 0 first; the password dialog must leave it at 0 for saving to go on.
            CzSgy = 0
            ' ShowDialog is modal, so CzSgy is read only after the password dialog closes.
            S_tr7_p1.ShowDialog()
            If CzSgy <> 0 Then
                ansr = MsgBox("キャンセルされました！", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "パスワード設定")
                Exit Sub
            End If
            If CzSgy = 0 Then
                ansr = MsgBox("システムのカスタマイズが設定されました！" + vbCrLf + "次回の起動から有効になります。", MsgBoxStyle.Information, "確認")
            End If
            ' CzMode and the box values must be set before KanSetC runs.
            CzMode = True
            Call up_data()
            Call KanSetC()
            Close()
            Exit Sub
        End If
        Exit Sub
e1:
        ansr = MsgBox("データが不正です。", MsgBoxStyle.Information)
        Close()
    End Sub

    Private Sub up_data()
        For i1 As Integer = 1 To 26
            ' CInt(True) is -1 in Visual Basic, so a ticked box stores -1 and an unticked one 0.
            CzSet(i1) = CInt(CKX(i1).Checked)
        Next
        CzName = TX1.Text
    End Sub

    Private Sub BT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT2.Click
        Dim ansr As Long
        ansr = MsgBox("設定をクリアしますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "設定クリア")
        If ansr = vbYes Then
            For i1 As Integer = 1 To 26
                CzSet(i1) = 0
                CKX(i1).Checked = False
            Next
            CzName = ""
            ' CzCode is cleared only here.
            CzCode = ""
            CzMode = False
            TX1.Text = ""
            Call KanSetC()
            ansr = MsgBox("システムのカスタマイズ設定をクリアしました！" + vbCrLf + "次回の起動から有効になります。", MsgBoxStyle.Information, "確認")
            Close()
        Else
        End If
    End Sub

    Private Sub BT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT4.Click
        Dim ansr As Long
        ansr = MsgBox("すべてのメニューをチェックしますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "オールチェック")
        If ansr = vbYes Then
            For i1 As Integer = 1 To 26
                ' Nothing is saved here; the boxes reach CzSet only when BT3 runs up_data.
                CzSet(i1) = 0
                CKX(i1).Checked = True
            Next
        Else
        End If
    End Sub
End Class
