''' <summary>
''' 確率調整: the special odds sets that replace the base odds. 確率1 (KAK_P2) while KaKuse1; 確率2 and
''' 確率3 (KAK_P3, KAK_P4) in the time windows STime-ETime when SpKakType is 1; 確率4 and 確率5 (KAK_P5,
''' KAK_P6) for the draw numbers STHon-ETHon when SpKakType is 2. Each tier's odds are in %, the caps
''' ATA_P3 to ATA_P6 end a set's odds for a tier once it has that many wins.
''' </summary>
Public Class S_rnd2

    ''' <summary>
    ''' Called when the form closes, so each opening of the screen builds its grid again in
    ''' S_rnd2_Load.
    ''' </summary>
    Private Sub S_rnd2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_rnd2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanRead5()
            RndSetRead()
            UsrRndRead()
            DG1.Columns.Add("C0", "賞")
            DG1.Columns(0).ReadOnly = True
            ' The columns come out as C0, P1, P2, A2, P3, A3, P4, A4, P5, A5. Set 1 has no cap
            ' column. The values in Rows.Add below follow this same order, and CmdUpd_Click reads
            ' the cells back by these names.
            For n As Integer = 1 To 5
                DG1.Columns.Add("P" & n, "確率" & n & "(%)")
                If n >= 2 Then DG1.Columns.Add("A" & n, "上限" & n)
            Next
            For i As Integer = 0 To Drm_suu - 1
                ' Row i holds tier i, which CmdUpd_Click relies on when it writes DG1.Rows(i) back
                ' to tier i. Odds are stored as fractions and shown as percent, so 0.05 appears as
                ' 5.
                DG1.Rows.Add(AtaName(i), KAK_P2(i) * 100, KAK_P3(i) * 100, ATA_P3(i), KAK_P4(i) * 100, ATA_P4(i), KAK_P5(i) * 100, ATA_P5(i), KAK_P6(i) * 100, ATA_P6(i))
            Next
            CK1.Checked = KaKuse1
            CK2.Checked = KaKuse2
            CK3.Checked = KaKuse3
            CK4.Checked = KaKuse4
            CK5.Checked = KaKuse5
            ' If SpKakType is neither 1 nor 2, neither button is checked.
            OP1.Checked = (SpKakType = 1)
            OP2.Checked = (SpKakType = 2)
            TXTS1.Text = STime1
            TXTE1.Text = ETime1
            TXTS2.Text = STime2
            TXTE2.Text = ETime2
            NUMS1.Value = STHon1
            NUME1.Value = ETHon1
            NUMS2.Value = STHon2
            NUME2.Value = ETHon2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        ' Indexed 1 to 5 to match the columns P1 to P5.
        Dim Gokei(5) As Single
        On Error GoTo ERR1

        ' A set whose odds add up past 100% leaves no room for the losses.
        For Each R As DataGridViewRow In DG1.Rows
            For n As Integer = 1 To 5
                Gokei(n) += CSng(R.Cells("P" & n).Value)
            Next
        Next
        ' Each set's percentages are summed over every row, so odds of 10, 20 and 75 in one set
        ' total 105 and block registering.
        If Gokei.Max() > 100 Then
            RTNCODE = MsgBox("確率の合計が100%を超えています！", MsgBoxStyle.Exclamation, "登録エラー")
            Exit Sub
        End If
        For Each T As TextBox In {TXTS1, TXTE1, TXTS2, TXTE2}
            ' IsDate accepts forms other than HH:mm:ss, such as "9:05". The values are brought to
            ' HH:mm:ss when they are stored below.
            If Not IsDate(T.Text) Then
                RTNCODE = MsgBox("時刻が正しくありません！(HH:mm:ss)", MsgBoxStyle.Exclamation, "登録エラー")
                Exit Sub
            End If
        Next
        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub

        For i As Integer = 0 To Drm_suu - 1
            With DG1.Rows(i).Cells
                ' The percent goes back to a fraction, so 5 becomes 0.05.
                KAK_P2(i) = .Item("P1").Value / 100
                KAK_P3(i) = .Item("P2").Value / 100
                KAK_P4(i) = .Item("P3").Value / 100
                KAK_P5(i) = .Item("P4").Value / 100
                KAK_P6(i) = .Item("P5").Value / 100
                ATA_P3(i) = .Item("A2").Value
                ATA_P4(i) = .Item("A3").Value
                ATA_P5(i) = .Item("A4").Value
                ATA_P6(i) = .Item("A5").Value
            End With
        Next
        ' The loss share of each set is what its tiers leave. A set totalling 30% gives 0.7. The
        ' check above keeps it from going below 0.
        KakDft1 = 1 - Gokei(1) / 100
        KakDft2 = 1 - Gokei(2) / 100
        KakDft3 = 1 - Gokei(3) / 100
        KakDft4 = 1 - Gokei(4) / 100
        KakDft5 = 1 - Gokei(5) / 100
        KaKuse1 = CK1.Checked
        KaKuse2 = CK2.Checked
        KaKuse3 = CK3.Checked
        KaKuse4 = CK4.Checked
        KaKuse5 = CK5.Checked
        ' If neither button is checked, SpKakType keeps its earlier value.
        If OP1.Checked Then SpKakType = 1
        If OP2.Checked Then SpKakType = 2
        ' Normalised here, so "9:5" is stored as "09:05:00".
        STime1 = Format(CDate(TXTS1.Text), "HH:mm:ss")
        ETime1 = Format(CDate(TXTE1.Text), "HH:mm:ss")
        STime2 = Format(CDate(TXTS2.Text), "HH:mm:ss")
        ETime2 = Format(CDate(TXTE2.Text), "HH:mm:ss")
        STHon1 = NUMS1.Value
        ETHon1 = NUME1.Value
        STHon2 = NUMS2.Value
        ETHon2 = NUME2.Value
        Call RndSetWrite()
        Call UsrRndWrite()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
' Any runtime error after the On Error line, such as a cell that is not a number, lands here.
' Values already assigned above stay in memory.
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
