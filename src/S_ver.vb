''' <summary>
''' バージョン情報: the program's version and the licence state, and the user ID screen S_id.
''' </summary>
Public Class S_ver

    Private Sub S_ver_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_ver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DL_DATA()
    End Sub

    Private Sub DL_DATA()
        LB1.Text = My.Application.Info.Title & "  Version " & My.Application.Info.Version.ToString()
        If IDnum = True Then
            LB2.Text = "ライセンス : 登録済み"
        Else
            LB2.Text = "ライセンス : 試用モード"
        End If
    End Sub

    Private Sub CmdID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdID.Click
        S_id.ShowDialog()
        ' S_id reads the licence file again, and may register an ID.
        DL_DATA()
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        Close()
    End Sub

End Class
