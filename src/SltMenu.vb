' Main menu form of the application, built from shared global flags and settings. Load reads the
' management data through the KanRead routines, applies a factory reset or first-install setup
' when flagged, strips features in trial mode, then optionally hides menu items (MenuCTRL) and
' swaps the labels for a custom menu picture. Activated re-applies the flag-driven menu state and
' restarts the clock timer. Most menu handlers stop that timer and open a modal dialog, so the
' clock resumes only when Activated fires again on return. The dialogs talk back through globals
' such as DrmSetFlg, InitEndFlg and CzKaiJyo.
Option Explicit On

Public Class Sltmenu
    ''' <summary>
    ''' Runs after Load and again every time the menu regains focus, including when a modal dialog
    ''' opened from it closes.
    ''' </summary>
    Private Sub Sltmenu_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Restarts the clock that most click handlers stop before opening a dialog.
        TM1.Enabled = True
        ' Re-evaluated on each activation so a DrmUse3 or StopHow value changed while a dialog was
        ' open is reflected in the drum and MMB04 items; these assignments also run after
        ' MenuCTRL's, so they set MMB02, MMB03 and MMB04 visibility regardless of CzSet.
        If DrmUse3 = True Then
            MMB01.Text = "ドラム画像-左(&C)"
            MMB02.Visible = True
            MMB03.Visible = True
        Else
            MMB01.Text = "ドラム画像(&C)"
            MMB02.Visible = False
            MMB03.Visible = False
        End If
        If StopHow = 2 Then
            MMB04.Visible = True
        Else
            MMB04.Visible = False
        End If
        ' IDnum True clears the label; False shows the trial-mode text.
        If IDnum = True Then
            LB5.Text = ""
            MN304.Visible = True
        Else
            LB5.Text = "試用モード"
            MN304.Visible = False
        End If

        MN304.Visible = True
    End Sub

    Private Sub Sltmenu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Sltmenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Untyped so the image sizes can be compared and summed without conversions below.
        Dim W_load As Object
        Dim H_load As Object
        Dim WF_load As Object
        Dim D_load As String
        Dim CGam As Image
        Dim WE As Exception
        Dim KanSet As Long


        Me.DoubleBuffered = True

        ' Defaults to level 5 and drops to 1 only when the OS name contains "Windows XP"; every
        ' other OS stays at 5.
        OS_Level = 5   'Win11
        ' D_load names the current step and becomes part of the error caption in the Catch; most
        ' labels are assigned after their call returns, so on failure the caption usually names
        ' the last step that finished.
        D_load = "WMI読込-1"

        If InStr(My.Computer.Info.OSFullName, "Windows XP") > 0 Then
            OS_Level = 1
        End If

        Try
            D_load = "VOLUME設定-2"

            VolSet()

            DrmSizeCHG = False      ' ドラムサイズフラグ
            LBTM.Text = "<" + Format(Now(), "hh:mm:ss") + ">"
            If IDnum = False Then
                LB5.Text = "試用モード"
            Else
                LB5.Text = ""
            End If

            Call KanriRead()
            D_load = "管理データREAD - 1"

            Call KanRead1()
            D_load = "管理データREAD - 2(1)"

            Call KanReadC()
            D_load = "管理データREAD - 3(C)"


            If DrmUse3 = True Then
                MMB01.Text = "ドラム画像-左(&C)"
                MMB02.Visible = True
                MMB03.Visible = True
            Else
                MMB01.Text = "ドラム画像(&C)"
                MMB02.Visible = False
                MMB03.Visible = False
            End If
            If StopHow = 2 Then
                MMB04.Visible = True
            Else
                MMB04.Visible = False
            End If
            Call KanRead7()
            D_load = "管理データREAD - 4(7)"

            Select Case DisPlayMode
                Case 0
                    Me.Text = "すろろっと５"
                Case 1
                    Me.Text = "すろろっと５ [DisPlay Mode 1]"
                Case 2
                    Me.Text = "すろろっと５ [DisPlay Mode 2]"
            End Select

            ' Factory-reset path: the lottery set data and user random data are rebuilt and
            ' written before the management data is reinitialised and written.
            If InitPlay = True Then      ' 出荷時設定フラグ
                KanSet = MsgBox("抽選データを出荷時設定にします。", MsgBoxStyle.Information, "初期設定")
                D_load = "出荷時設定(抽選データ書込)"


                Call RndSetInit()       ' データセット
                Call RndSetWrite()      ' セット書込
                Call UsrRndInit()
                Call UsrRndWrite()

                InitPlay = False        ' 出荷時設定解除

                Call KanriDataInit()    ' 管理データ初期化
                D_load = "出荷時設定(管理データ書込)"

                Call KanriWrite()       ' 管理データ書込
            End If
            ' A first-run flag triggers full setup via KanriInit; otherwise GamenHWChek runs,
            ' which is what sets GAM_W and GAM_H (see LBTM_MouseDown) used below to centre the
            ' form.
            If 初回登録 = True Then
                Dim Risi1 As String
                Dim Risi2 As String
                Risi1 = "<< インストール / 初期設定要求 >>"
                Risi2 = "パソコンの環境にソフトウェアの設定を合わせます。"
                KanSet = MsgBox(Risi1 + vbNewLine + Risi2, MsgBoxStyle.Information, "初期設定")
                Call KanriInit()
            Else
                Call GamenHWChek()
            End If
            ' Trial mode forces both customisation flags off in memory, so the MenuCTRL and
            ' custom-image blocks below are skipped.
            If IDnum = False Then
                If CzMode = True Then
                    KanSet = MsgBox("メニューカスタマイズは使用できません！", MsgBoxStyle.Information, "試用版の制限")
                    CzMode = False
                End If
                If UpGamUse = True Then
                    KanSet = MsgBox("起動画面は使用できません！", MsgBoxStyle.Information, "試用版の制限")
                    UpGamUse = False
                End If
            End If
            If CzMode = True Then
                D_load = "メニュー項目設定"
                MenuCTRL()
            End If

            If UpGamUse = True Then
                D_load = "メニュー画面設定"
                ' The file is opened here only to read its size and is disposed straight away; a
                ' missing or unreadable file throws into the Catch.
                CGam = Image.FromFile(UpGamFnm)
                H_load = CGam.Height
                W_load = CGam.Width
                CGam.Dispose()
                ' Minimum picture size is 400 by 100; a smaller picture hides PIC1 and leaves Load
                ' early, which also skips the RecVirCmd and RecVirName assignments at the end.
                If (W_load < 400) Or (H_load < 100) Then
                    KanSet = MsgBox("メニュー画像が小さすぎます。" & vbNewLine & "設定をキャンセルします。", MsgBoxStyle.Exclamation, "制限")
                    PIC1.Visible = False
                    Exit Sub
                End If
                ' 26 is the gap kept above the picture (PIC1.Top below) for the menu strip, added
                ' to the title bar height.
                WF_load = SystemInformation.CaptionHeight + 26
                Dim BorderW As Size
                BorderW = SystemInformation.BorderSize
                PIC1.Top = 26
                PIC1.Left = 0
                PIC1.Width = CInt(W_load)
                PIC1.Height = CInt(H_load)
                ' Outer size is the picture plus borders plus title bar and strip; e.g. a 640x200
                ' picture with border 1 and caption 23 gives width 642 and height 200 + 2 + 49 =
                ' 251.
                Me.Width = W_load + (2 * BorderW.Width)
                Me.Height = H_load + (2 * BorderW.Width) + WF_load
                ' Centres the form on the GAM_W by GAM_H area; with GAM_W 1920 and width 642 the
                ' left edge is 639.
                Me.Left = CInt((GAM_W - Me.Width) / 2)
                Me.Top = CInt((GAM_H - Me.Height) / 2)
                ' A Bitmap copy is shown rather than the loaded image itself, which is released at once.
                Using img = Image.FromFile(UpGamFnm)
                    PIC1.Image = New Bitmap(img)
                End Using
                ' The picture replaces the text labels, including the clock and trial label, and
                ' CzName replaces the display-mode title.
                LB1.Visible = False
                LB2.Visible = False
                LB3.Visible = False
                LB5.Visible = False
                LB7.Visible = False
                LBTM.Visible = False
                Me.Text = CzName
            Else
                PIC1.Visible = False
            End If

            ' MCI open command string for MK1.wav under the alias mysound, paired with the file's
            ' full path in the application folder.
            RecVirCmd = "open MK1.wav alias mysound type waveaudio"
            RecVirName = My.Application.Info.DirectoryPath & "\MK1.wav"

        Catch WE
            ' Any failing step shows its message captioned with D_load; the form still opens with
            ' whatever was set up before the failure.
            MsgBox(WE.Message, MsgBoxStyle.Exclamation, "LOAD ERR : " & D_load)

        End Try

    End Sub
    ''' <summary>
    ''' Each CzSet entry equal to -1 hides one menu item; a separator or a whole top-level menu is
    ''' hidden only when every item it serves is hidden.
    ''' </summary>
    Private Sub MenuCTRL()      ' メニュー項目 ON/Off 
        If CzSet(1) = -1 Then    ' メニュー設定１ 
            MN002.Visible = False   '当選状況（表示/非表示）
            MN001LINE.Visible = False
        End If
        If CzSet(2) = -1 Then
            MN003.Visible = False   '新規ゲーム（表示/非表示）
            MN002LINE.Visible = False
        End If

        If CzSet(3) = -1 Then
            MN101.Visible = False	'本数設定（表示/非表示）
        End If
        If CzSet(4) = -1 Then
            MN102.Visible = False	'確率調整（表示/非表示）
        End If
        ' Entry 5 hides all three drum-picture items together with their separator.
        If CzSet(5) = -1 Then
            MMB01.Visible = False
            MMB02.Visible = False
            MMB03.Visible = False
            MMB01LINE.Visible = False
        End If
        If CzSet(6) = -1 Then
            MN106.Visible = False
        End If
        If CzSet(7) = -1 Then
            MN107.Visible = False
        End If
        If CzSet(8) = -1 Then
            MN108.Visible = False
        End If
        If CzSet(9) = -1 Then
            MMB04.Visible = False
        End If
        ' The separator is also hidden when entries 6 to 9 are all off, even if entry 5 is on.
        If CzSet(6) = -1 And CzSet(7) = -1 And CzSet(8) = -1 And CzSet(9) = -1 Then
            MMB01LINE.Visible = False
        End If
        ' MB01 disappears only when all seven of its entries, 3 to 9, are off.
        If CzSet(3) = -1 And CzSet(4) = -1 And CzSet(5) = -1 And CzSet(6) = -1 And CzSet(7) = -1 And CzSet(8) = -1 And CzSet(9) = -1 Then
            MB01.Visible = False    '設定１（表示/非表示）
        End If


        If CzSet(10) = -1 Then
            MN201.Visible = False
        End If
        If CzSet(11) = -1 Then
            MN202.Visible = False
        End If
        If CzSet(12) = -1 Then
            MN203.Visible = False
        End If
        If CzSet(13) = -1 Then
            MN204.Visible = False
        End If
        If CzSet(14) = -1 Then
            MN205.Visible = False
        End If
        If CzSet(15) = -1 Then
            MN206.Visible = False
        End If
        If CzSet(16) = -1 Then
            MN207.Visible = False
        End If
        If CzSet(17) = -1 Then
            MN208.Visible = False
        End If
        If CzSet(18) = -1 Then
            MN209.Visible = False
        End If
        If CzSet(19) = -1 Then
            MN210.Visible = False
        End If
        ' MB02 is hidden only when all ten entries 10 to 19 are off.
        If (CzSet(10) = -1) And (CzSet(11) = -1) And
            (CzSet(12) = -1) And (CzSet(13) = -1) And (CzSet(14) = -1) And
            (CzSet(15) = -1) And (CzSet(16) = -1) And (CzSet(17) = -1) And
            (CzSet(18) = -1) And (CzSet(19) = -1) Then
            MB02.Visible = False    '設定２（表示/非表示）
        End If

        If CzSet(20) = -1 Then
            MN301.Visible = False
        End If
        If CzSet(21) = -1 Then
            MN302.Visible = False
        End If
        If CzSet(22) = -1 Then
            MN304.Visible = False
        End If
        If CzSet(23) = -1 Then
            MN305.Visible = False
        End If
        If CzSet(24) = -1 Then
            MN306.Visible = False
        End If
        ' MN303LINE depends only on entries 23 and 24, the two items it separates.
        If CzSet(23) = -1 And CzSet(24) = -1 Then
            MN303LINE.Visible = False
        End If
        ' MB03 is hidden only when entries 20 to 24 are all off; MB04 below needs both 25 and 26
        ' off.
        If (CzSet(20) = -1) And (CzSet(21) = -1) And (CzSet(22) = -1) And (CzSet(23) = -1) And (CzSet(24) = -1) Then
            MB03.Visible = False    'ツール（表示/非表示）
        End If

        If CzSet(25) = -1 Then
            MN401.Visible = False
        End If
        If CzSet(26) = -1 Then
            MN402.Visible = False
        End If
        If (CzSet(25) = -1) And (CzSet(26) = -1) Then
            MB04.Visible = False    'ヘルプ（表示/非表示）
        End If

    End Sub

    Private Sub TM1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TM1.Tick
        ' Same clock text as Load sets, refreshed on each timer tick while the menu is active.
        LBTM.Text = "<" + Format(Now(), "hh:mm:ss") + ">"
    End Sub

    Private Sub MN102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN102.Click
        ' Stopping the timer before the modal dialog keeps the clock idle while the dialog is
        ' open; Activated turns it back on.
        TM1.Enabled = False
        S_rnd2.ShowDialog()
    End Sub

    Private Sub MMB01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMB01.Click
        TM1.Enabled = False
        ' DrmSetFlg tells S_rnd3 which drum to edit: 0 here, 1 from MMB02, 2 from MMB03.
        DrmSetFlg = 0
        S_rnd3.ShowDialog()
    End Sub

    Private Sub MN106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN106.Click
        TM1.Enabled = False
        S_rnd4.ShowDialog()
    End Sub

    Private Sub MN107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN107.Click
        TM1.Enabled = False
        S_rnd5.ShowDialog()
    End Sub

    Private Sub MN108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN108.Click
        TM1.Enabled = False
        S_rnd6.ShowDialog()
    End Sub


    Private Sub MN305_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN305.Click
        TM1.Enabled = False
        ' The flag is cleared first so only a True set by S_tr5 during this dialog closes the
        ' menu.
        InitEndFlg = False
        S_tr5.ShowDialog()
        If InitEndFlg = True Then
            ' Closing raises FormClosed, which disposes the form.
            Me.Close()
        End If
    End Sub

    Private Sub MN101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN101.Click
        TM1.Enabled = False
        S_rnd1.ShowDialog()
    End Sub

    Private Sub MN402_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN402.Click
        TM1.Enabled = False
        S_ver.ShowDialog()
    End Sub

    Private Sub MN201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN201.Click
        TM1.Enabled = False
        S_sp1.ShowDialog()
    End Sub

    Private Sub MN202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN202.Click
        TM1.Enabled = False
        S_sp2.ShowDialog()
    End Sub

    Private Sub MN203_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN203.Click
        TM1.Enabled = False
        S_sp3.ShowDialog()
    End Sub

    Private Sub MN204_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN204.Click
        TM1.Enabled = False
        S_sp4.ShowDialog()
    End Sub

    Private Sub MN205_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN205.Click
        TM1.Enabled = False
        S_sp5.ShowDialog()
    End Sub

    Private Sub MN206_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN206.Click
        TM1.Enabled = False
        S_sp6.ShowDialog()
    End Sub

    Private Sub MN207_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN207.Click
        TM1.Enabled = False
        S_sp7.ShowDialog()
    End Sub

    Private Sub MN208_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN208.Click
        TM1.Enabled = False
        S_sp8.ShowDialog()
    End Sub

    Private Sub MN003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN003.Click
        TM1.Enabled = False
        Evset03.ShowDialog()
    End Sub

    Private Sub MMB04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMB04.Click
        TM1.Enabled = False
        S_rnd7.ShowDialog()
    End Sub

    Private Sub MN002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN002.Click
        TM1.Enabled = False
        Ata_hyo.ShowDialog()
    End Sub

    Private Sub MN004_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN004.Click
        End
    End Sub

    Private Sub MN301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN301.Click
        TM1.Enabled = False
        S_tr1.ShowDialog()
    End Sub

    Private Sub MN302_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN302.Click
        TM1.Enabled = False
        S_tr2.ShowDialog()
    End Sub

    Private Sub MN401_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN401.Click
        Dim F_Nam As String

        F_Nam = My.Application.Info.DirectoryPath & "\slthlp5.pdf"

        On Error GoTo XX1
        ' The empty quoted pair fills start's window-title argument, so the quoted path, which may
        ' contain spaces, is taken as the file to open with its associated program.
        Shell(Environ("ComSpec") & " /c start """" """ & F_Nam & """", AppWinStyle.MinimizedFocus, False)
        Exit Sub
' Reached when Shell raises an error.
XX1:    MsgBox("ヘルプファイルが見つかりません！")
    End Sub

    Private Sub MN001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN001.Click
        TM1.Enabled = False
        Sltmain.ShowDialog()
    End Sub

    Private Sub MB00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MB00.Click

    End Sub

    Private Sub MN304_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN304.Click
        TM1.Enabled = False
        S_tr4.ShowDialog()
    End Sub

    Private Sub MN209_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN209.Click
        S_sp9.ShowDialog()
    End Sub

    Private Sub MN306_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN306.Click
        ' With customisation on, S_tr7_p2 must set CzKaiJyo True before S_tr7 opens; without
        ' customisation S_tr7 opens directly.
        If CzMode = True Then
            CzKaiJyo = False
            S_tr7_p2.ShowDialog()
            If CzKaiJyo = True Then
                S_tr7.ShowDialog()
            End If
        Else
            S_tr7.ShowDialog()
        End If
    End Sub

    Private Sub MN210_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN210.Click
        S_spa.ShowDialog()
    End Sub


    ''' <summary>
    ''' Shift plus left click on this label is a second way into the same gated S_tr7 path as MN306,
    ''' active only when CzMode is True.
    ''' </summary>
    Private Sub LB3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB3.MouseDown
        If CzMode = True Then
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    CzKaiJyo = False
                    S_tr7_p2.ShowDialog()
                    If CzKaiJyo = True Then
                        S_tr7.ShowDialog()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Shift plus left-click gate as on LB3, for when the custom picture is shown in place of
    ''' the labels.
    ''' </summary>
    Private Sub PIC1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PIC1.MouseDown
        If CzMode = True Then
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    CzKaiJyo = False
                    S_tr7_p2.ShowDialog()
                    If CzKaiJyo = True Then
                        S_tr7.ShowDialog()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub MMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMB02.Click
        TM1.Enabled = False
        ' Second drum selector for S_rnd3; MMB02 is visible only while DrmUse3 is True.
        DrmSetFlg = 1
        S_rnd3.ShowDialog()
    End Sub

    Private Sub MMB03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMB03.Click
        TM1.Enabled = False
        ' Third drum selector for S_rnd3, also shown only while DrmUse3 is True.
        DrmSetFlg = 2
        S_rnd3.ShowDialog()
    End Sub

    Private Sub LB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB3.Click

    End Sub

    Private Sub LBTM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBTM.Click

    End Sub

    Private Sub LBTM_MouseDown(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles LBTM.MouseDown
        Dim KanSet As Long
        ' Right-clicking the clock asks for confirmation, re-runs GamenHWChek and reports the
        ' resulting GAM_W by GAM_H.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            KanSet = MsgBox("画面解像度を任意に合わせますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
            If KanSet = vbYes Then
                GamenHWChek()
                KanSet = MsgBox(GAM_W & "×" & GAM_H, MsgBoxStyle.Information, "結果")
            End If
        End If
    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked
    End Sub

End Class
