''' <summary>
''' マイク: the sound level that starts the drums (SndGoLV), the noise cut (SndCutLV) and the level
''' display (VoiceHyo) of StopHow 2 (settings group 4); the test plays the last recording.
''' </summary>
Public Class S_rnd7

    ''' <summary>
    ''' True from the first press of the test until the second press, while the device opened as
    ''' mysound is in use.
    ''' </summary>
    Private TstR1 As Boolean
    'MCI関数
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, _
       ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

    Private Sub S_rnd7_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closes the device if the test is still open when the screen closes.
        If TstR1 Then mciSendString("close mysound", "", 0, 0)
        Me.Dispose()
    End Sub

    Private Sub S_rnd7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanRead4()
            NUM1.Value = SndGoLV
            NUM2.Value = SndCutLV
            CK1.Checked = VoiceHyo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    '----------------------------------------------------------------
    '録音テスト: the last recording (MK1.wav), through the command the menu prepared.
    '----------------------------------------------------------------
    Private Sub CmdTst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst.Click
        If TstR1 = False Then
            TstR1 = True
            CmdTst.Text = "STOP"
            ' The play on the next line relies on RecVirCmd having opened the recording under the
            ' alias mysound.
            mciSendString(RecVirCmd, "", 0, 0)
            mciSendString("play mysound", "", 0, 0)
        Else
            ' The device is closed on stop, so the next press reopens it and plays from the start.
            TstR1 = False
            CmdTst.Text = "録音テスト"
            mciSendString("stop mysound", "", 0, 0)
            mciSendString("close mysound", "", 0, 0)
        End If
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        On Error GoTo ERR1

        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub

        ' These are stored in group 4 by KanSet4 only after confirmation, so cancelling leaves the
        ' saved levels unchanged.
        SndGoLV = NUM1.Value
        SndCutLV = NUM2.Value
        VoiceHyo = CK1.Checked
        Call KanSet4()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
