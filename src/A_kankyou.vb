Option Explicit On

''' <summary>
''' The settings groups, each in its own file KANKYOx.REC in the program's folder, written with
''' WriteLine and read back with Input. A group whose file is missing keeps the values it has.
''' 1 動作, 2 画面, 3 サウンド, 4 マイク, 5 表示テキスト, 6 表示画像, 7 背景他, 8 待機, 9 効果,
''' A リーチ配分, B ドラムスピード, C カスタマイズ, D 複数抽選, F スケジュール, G ドラムサイズ・位置,
''' H 当落音.
''' </summary>
Module A_kankyou

    ''' <summary>Opens a group's file for reading; 0 when there is none.</summary>
    Private Function KanOpen(ByVal Grp As String) As Integer
        ' The name is the group letter between a fixed prefix and extension, so group "A" becomes
        ' KANKYOA.REC in the program's folder; KanCreate builds the same path, so a read and a
        ' write of one group always meet the same file.
        Dim RFLNL As String = My.Application.Info.DirectoryPath & "\KANKYO" & Grp & ".REC"
        ' Returning 0 lets each KanRead skip its group and keep the current values; FreeFile gives
        ' numbers from 1 upward, so 0 never names an open file.
        If Not IO.File.Exists(RFLNL) Then Return 0
        ' The number is taken right before FileOpen because FreeFile only reports a number that is
        ' free at the moment of the call.
        Dim FLNO As Integer = FreeFile()
        FileOpen(FLNO, RFLNL, OpenMode.Input)
        Return FLNO
    End Function

    Private Function KanCreate(ByVal Grp As String) As Integer
        Dim FLNO As Integer = FreeFile()
        ' OpenMode.Output creates the file or empties an existing one, so each KanSet rewrites its
        ' whole group rather than patching single fields.
        FileOpen(FLNO, My.Application.Info.DirectoryPath & "\KANKYO" & Grp & ".REC", OpenMode.Output)
        Return FLNO
    End Function

    '===<< 1 動作 >>===
    Public Sub KanRead1()
        Dim FLNO As Integer = KanOpen("1")
        If FLNO = 0 Then Exit Sub
        ' Input raises an error when the file ends early or a field cannot be converted; Finally
        ' still closes the file number, the error goes on to the caller, and fields read before
        ' the failure keep their new values while the rest keep their old ones.
        Try
            ' Input takes fields in file order however they were split over lines, so this
            ' sequence must match KanSet1's WriteLine field for field; a new setting has to go in
            ' at the same position in both.
            Input(FLNO, StopHow) : Input(FLNO, ストップ使用) : Input(FLNO, StartLock) : Input(FLNO, RollSyu)
            Input(FLNO, マウス使用) : Input(FLNO, MsAreLmt) : Input(FLNO, 本数表示) : Input(FLNO, LogUse)
            Input(FLNO, 停止時間) : Input(FLNO, DrmUse3)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSet1()
        Dim FLNO As Integer = KanCreate("1")
        ' WriteLine separates fields with commas, quotes strings and writes Booleans as #TRUE# or
        ' #FALSE#, the forms Input turns back into the typed globals.
        WriteLine(FLNO, StopHow, ストップ使用, StartLock, RollSyu, マウス使用, MsAreLmt, 本数表示, LogUse, 停止時間, DrmUse3)
        FileClose(FLNO)
    End Sub

    '===<< 2 画面 >>===
    Public Sub KanRead2()
        Dim FLNO As Integer = KanOpen("2")
        If FLNO = 0 Then Exit Sub
        Try
            ' The order mirrors KanSet2's twelve WriteLine calls, from the three frame colours to
            ' KEY説明 as the last field.
            Input(FLNO, 抽選背景色) : Input(FLNO, ドラム枠色) : Input(FLNO, 停止枠色)
            Input(FLNO, 見出文字) : Input(FLNO, 見出FONT) : Input(FLNO, 見出BOLD) : Input(FLNO, 見出ITALIC)
            Input(FLNO, 見出文字色) : Input(FLNO, 見出背景色)
            Input(FLNO, アタリFONT) : Input(FLNO, アタリBOLD) : Input(FLNO, アタリITALIC) : Input(FLNO, アタリ文字色) : Input(FLNO, アタリ背景色)
            Input(FLNO, ハズレFONT) : Input(FLNO, ハズレBOLD) : Input(FLNO, ハズレITALIC) : Input(FLNO, ハズレ文字色) : Input(FLNO, ハズレ背景色)
            Input(FLNO, 本数FONT) : Input(FLNO, 本数BOLD) : Input(FLNO, 本数ITALIC) : Input(FLNO, 本数文字色) : Input(FLNO, 本数背景色)
            Input(FLNO, SBFONT) : Input(FLNO, SBBOLD) : Input(FLNO, SBITALIC)
            Input(FLNO, スタート文字) : Input(FLNO, スタート文字色) : Input(FLNO, スタート背景色)
            Input(FLNO, 加速文字) : Input(FLNO, 加速文字色) : Input(FLNO, 加速背景色)
            Input(FLNO, ストップ文字) : Input(FLNO, ストップ文字色) : Input(FLNO, ストップ背景色)
            Input(FLNO, 減速文字) : Input(FLNO, 減速文字色) : Input(FLNO, 減速背景色)
            Input(FLNO, 停止文字) : Input(FLNO, 停止文字色) : Input(FLNO, 停止背景色)
            Input(FLNO, KEY説明)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSet2()
        Dim FLNO As Integer = KanCreate("2")
        ' The lines only group related fields; Input ignores line ends, so just the overall order
        ' has to agree with KanRead2.
        WriteLine(FLNO, 抽選背景色, ドラム枠色, 停止枠色)
        WriteLine(FLNO, 見出文字, 見出FONT, 見出BOLD, 見出ITALIC, 見出文字色, 見出背景色)
        WriteLine(FLNO, アタリFONT, アタリBOLD, アタリITALIC, アタリ文字色, アタリ背景色)
        WriteLine(FLNO, ハズレFONT, ハズレBOLD, ハズレITALIC, ハズレ文字色, ハズレ背景色)
        WriteLine(FLNO, 本数FONT, 本数BOLD, 本数ITALIC, 本数文字色, 本数背景色)
        WriteLine(FLNO, SBFONT, SBBOLD, SBITALIC)
        WriteLine(FLNO, スタート文字, スタート文字色, スタート背景色)
        WriteLine(FLNO, 加速文字, 加速文字色, 加速背景色)
        WriteLine(FLNO, ストップ文字, ストップ文字色, ストップ背景色)
        WriteLine(FLNO, 減速文字, 減速文字色, 減速背景色)
        WriteLine(FLNO, 停止文字, 停止文字色, 停止背景色)
        WriteLine(FLNO, KEY説明)
        FileClose(FLNO)
    End Sub

    '===<< 3 サウンド: events 0-2 >>===
    Public Sub KanRead3()
        Dim FLNO As Integer = KanOpen("3")
        If FLNO = 0 Then Exit Sub
        Try
            Input(FLNO, 音使用)
            ' Only events 0 to 2 live in this group; events 3 to 5 of the same SndFnm array are
            ' kept by group H, so changing either loop's range moves fields between two files.
            For I As Integer = 0 To 2
                Input(FLNO, SndFnm(I))
            Next
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSet3()
        Dim FLNO As Integer = KanCreate("3")
        ' One line holding four fields reads back the same as four lines, since KanRead3 takes
        ' them one after another.
        WriteLine(FLNO, 音使用, SndFnm(0), SndFnm(1), SndFnm(2))
        FileClose(FLNO)
    End Sub

    '===<< 4 マイク >>===
    Public Sub KanRead4()
        Dim FLNO As Integer = KanOpen("4")
        If FLNO = 0 Then Exit Sub
        Try
            Input(FLNO, SndGoLV) : Input(FLNO, SndCutLV) : Input(FLNO, VoiceHyo)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSet4()
        Dim FLNO As Integer = KanCreate("4")
        WriteLine(FLNO, SndGoLV, SndCutLV, VoiceHyo)
        FileClose(FLNO)
    End Sub

    '===<< 5 表示テキスト >>===
    Public Sub KanRead5()
        Dim FLNO As Integer = KanOpen("5")
        If FLNO = 0 Then Exit Sub
        Try
            ' Sixteen tier names, indexes 0 to 15, come before the two loss texts; a shorter file
            ' stops with an error after the names it does hold are stored.
            For I As Integer = 0 To 15
                Input(FLNO, AtaName(I))
            Next
            Input(FLNO, HazName(0)) : Input(FLNO, HazName(1))
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSet5()
        Dim FLNO As Integer = KanCreate("5")
        For I As Integer = 0 To 15
            ' Sixteen single-name lines plus one line with both loss texts give the 18 fields
            ' KanRead5 expects.
            WriteLine(FLNO, AtaName(I))
        Next
        WriteLine(FLNO, HazName(0), HazName(1))
        FileClose(FLNO)
    End Sub

    '===<< 6 表示画像 >>===
    Public Sub KanRead6()
        Dim FLNO As Integer = KanOpen("6")
        If FLNO = 0 Then Exit Sub
        Try
            ' Eighteen image names: 0 to 15 for the tiers, 16 and 17 for the two losses, in the
            ' index order KanSet6 writes them.
            For I As Integer = 0 To 17
                Input(FLNO, HyoImgFnm(I))
            Next
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSet6()
        Dim FLNO As Integer = KanCreate("6")
        For I As Integer = 0 To 17
            ' An empty name is still written as an empty quoted string, so every index keeps its
            ' slot and the 18 fields line up when read.
            WriteLine(FLNO, HyoImgFnm(I))
        Next
        FileClose(FLNO)
    End Sub

    '===<< 7 背景他 >>===
    Public Sub KanRead7()
        Dim FLNO As Integer = KanOpen("7")
        If FLNO = 0 Then Exit Sub
        Try
            ' Eight fields, in the order of KanSet7's single WriteLine.
            Input(FLNO, BackBtHyo) : Input(FLNO, BackBtSyu) : Input(FLNO, BackGamUse) : Input(FLNO, BackGamFNM)
            Input(FLNO, BackMiHyo) : Input(FLNO, BackMiSyu) : Input(FLNO, UpGamUse) : Input(FLNO, UpGamFnm)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSet7()
        Dim FLNO As Integer = KanCreate("7")
        WriteLine(FLNO, BackBtHyo, BackBtSyu, BackGamUse, BackGamFNM, BackMiHyo, BackMiSyu, UpGamUse, UpGamFnm)
        FileClose(FLNO)
    End Sub

    '===<< 8 待機 >>===
    Public Sub KanRead8()
        Dim FLNO As Integer = KanOpen("8")
        If FLNO = 0 Then Exit Sub
        Try
            Input(FLNO, TkGamUse) : Input(FLNO, TkGamFnm) : Input(FLNO, WaitSndUse) : Input(FLNO, WaitSndFnm)
            Input(FLNO, TkTime) : Input(FLNO, WaitTime)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSet8()
        Dim FLNO As Integer = KanCreate("8")
        WriteLine(FLNO, TkGamUse, TkGamFnm, WaitSndUse, WaitSndFnm, TkTime, WaitTime)
        FileClose(FLNO)
    End Sub

    '===<< 9 効果 >>===
    Public Sub KanRead9()
        Dim FLNO As Integer = KanOpen("9")
        If FLNO = 0 Then Exit Sub
        Try
            ' The flag comes first, then nine WakuCol colours, the three intervals and width, then
            ' five result-display settings: 19 fields in all.
            Input(FLNO, WakuUse)
            For I As Integer = 0 To 8
                Input(FLNO, WakuCol(I))
            Next
            Input(FLNO, WakuInt1) : Input(FLNO, WakuInt2) : Input(FLNO, WakuInt3) : Input(FLNO, WakuW)
            Input(FLNO, アタリ表示) : Input(FLNO, ハズレ表示) : Input(FLNO, アタリ静止時間) : Input(FLNO, ハズレ静止時間)
            Input(FLNO, 終了表示)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSet9()
        Dim FLNO As Integer = KanCreate("9")
        ' The flag, nine colour lines and two closing lines give the same 19-field order that
        ' KanRead9 takes.
        WriteLine(FLNO, WakuUse)
        For I As Integer = 0 To 8
            WriteLine(FLNO, WakuCol(I))
        Next
        WriteLine(FLNO, WakuInt1, WakuInt2, WakuInt3, WakuW)
        WriteLine(FLNO, アタリ表示, ハズレ表示, アタリ静止時間, ハズレ静止時間, 終了表示)
        FileClose(FLNO)
    End Sub

    '===<< A リーチ配分 >>===
    Public Sub KanReadA()
        Dim FLNO As Integer = KanOpen("A")
        If FLNO = 0 Then Exit Sub
        Try
            ' 特殊リーチ comes before the nine SpKakuRL shares and the three reach values close the
            ' group, 13 fields in all.
            Input(FLNO, 特殊リーチ)
            For I As Integer = 0 To 8
                Input(FLNO, SpKakuRL(I))
            Next
            Input(FLNO, リーチ確率) : Input(FLNO, ReachCut) : Input(FLNO, リーチ時間)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSetA()
        Dim FLNO As Integer = KanCreate("A")
        WriteLine(FLNO, 特殊リーチ)
        For I As Integer = 0 To 8
            ' One share per line, indexes 0 to 8, between the leading 特殊リーチ and the three closing
            ' values.
            WriteLine(FLNO, SpKakuRL(I))
        Next
        WriteLine(FLNO, リーチ確率, ReachCut, リーチ時間)
        FileClose(FLNO)
    End Sub

    '===<< B ドラムスピード >>===
    Public Sub KanReadB()
        Dim FLNO As Integer = KanOpen("B")
        If FLNO = 0 Then Exit Sub
        Try
            Input(FLNO, 最高速度1) : Input(FLNO, 最高速度2) : Input(FLNO, 最高速度3)
            Input(FLNO, 回転間隔1) : Input(FLNO, 回転間隔3) : Input(FLNO, 動作間隔)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSetB()
        Dim FLNO As Integer = KanCreate("B")
        ' Six fields on one line, in the order KanReadB reads them.
        WriteLine(FLNO, 最高速度1, 最高速度2, 最高速度3, 回転間隔1, 回転間隔3, 動作間隔)
        FileClose(FLNO)
    End Sub

    '===<< C カスタマイズ >>===
    Public Sub KanReadC()
        Dim FLNO As Integer = KanOpen("C")
        If FLNO = 0 Then Exit Sub
        Try
            ' The three header fields come before the list; CzSet is read only from index 1 to 26,
            ' so CzSet(0) is never taken from the file and keeps the value it holds.
            Input(FLNO, CzMode) : Input(FLNO, CzName) : Input(FLNO, CzCode)
            For I As Integer = 1 To 26
                Input(FLNO, CzSet(I))
            Next
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSetC()
        Dim FLNO As Integer = KanCreate("C")
        WriteLine(FLNO, CzMode, CzName, CzCode)
        ' Same 1 to 26 range as KanReadC, so 26 lines follow the header line.
        For I As Integer = 1 To 26
            WriteLine(FLNO, CzSet(I))
        Next
        FileClose(FLNO)
    End Sub

    '===<< D 複数抽選 >>===
    Public Sub KanReadD()
        Dim FLNO As Integer = KanOpen("D")
        If FLNO = 0 Then Exit Sub
        Try
            ' Twenty-four single fields lead the file, in the order of KanSetD's first four
            ' WriteLine calls, and the 50 MltNiTxt entries follow.
            Input(FLNO, MltUse) : Input(FLNO, MltMax) : Input(FLNO, MltKey) : Input(FLNO, MltItch) : Input(FLNO, MltResHYo)
            Input(FLNO, MltStartSet) : Input(FLNO, MltStartSyu) : Input(FLNO, MltStartFONT) : Input(FLNO, MltStartBOLD)
            Input(FLNO, MltStartITALIC) : Input(FLNO, MltStart文字色) : Input(FLNO, MltStart背景色)
            Input(FLNO, MltHyoAtaSyu) : Input(FLNO, MltHyoAtaFONT) : Input(FLNO, MltHyoAtaBOLD)
            Input(FLNO, MltHyoAtaITALIC) : Input(FLNO, MltHyoAta文字色) : Input(FLNO, MltHyoAta背景色)
            Input(FLNO, MltHyoFleSyu) : Input(FLNO, MltHyoFleFONT) : Input(FLNO, MltHyoFleBOLD)
            Input(FLNO, MltHyoFleITALIC) : Input(FLNO, MltHyoFle文字色) : Input(FLNO, MltHyoFle背景色)
            For I As Integer = 0 To 49
                Input(FLNO, MltNiTxt(I))
            Next
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSetD()
        Dim FLNO As Integer = KanCreate("D")
        WriteLine(FLNO, MltUse, MltMax, MltKey, MltItch, MltResHYo)
        WriteLine(FLNO, MltStartSet, MltStartSyu, MltStartFONT, MltStartBOLD, MltStartITALIC, MltStart文字色, MltStart背景色)
        WriteLine(FLNO, MltHyoAtaSyu, MltHyoAtaFONT, MltHyoAtaBOLD, MltHyoAtaITALIC, MltHyoAta文字色, MltHyoAta背景色)
        WriteLine(FLNO, MltHyoFleSyu, MltHyoFleFONT, MltHyoFleBOLD, MltHyoFleITALIC, MltHyoFle文字色, MltHyoFle背景色)
        ' Fifty texts, one per line, indexes 0 to 49, as KanReadD's loop reads them.
        For I As Integer = 0 To 49
            WriteLine(FLNO, MltNiTxt(I))
        Next
        FileClose(FLNO)
    End Sub

    '===<< F スケジュール >>===
    Public Sub KanReadF()
        Dim FLNO As Integer = KanOpen("F")
        If FLNO = 0 Then Exit Sub
        Try
            Input(FLNO, OutOpx) : Input(FLNO, OutStartSyu) : Input(FLNO, OutFlName)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSetF()
        Dim FLNO As Integer = KanCreate("F")
        ' Three fields in the order KanReadF reads them.
        WriteLine(FLNO, OutOpx, OutStartSyu, OutFlName)
        FileClose(FLNO)
    End Sub

    '===<< G ドラムサイズ・位置 >>===
    Public Sub KanReadG()
        Dim FLNO As Integer = KanOpen("G")
        If FLNO = 0 Then Exit Sub
        Try
            Input(FLNO, DrmSizeA) : Input(FLNO, DrmSizeValue) : Input(FLNO, DrmPlaceA) : Input(FLNO, DrmPlaceX) : Input(FLNO, DrmPlaceY)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSetG()
        Dim FLNO As Integer = KanCreate("G")
        ' Five size and position fields, in the order KanReadG reads them.
        WriteLine(FLNO, DrmSizeA, DrmSizeValue, DrmPlaceA, DrmPlaceX, DrmPlaceY)
        FileClose(FLNO)
    End Sub

    '===<< H 当落音: events 3-5 >>===
    Public Sub KanReadH()
        Dim FLNO As Integer = KanOpen("H")
        If FLNO = 0 Then Exit Sub
        Try
            ' Only indexes 3 to 5 of SndFnm are read; indexes 0 to 2 belong to group 3, so the two
            ' groups can load in either order without overwriting each other.
            For I As Integer = 3 To 5
                Input(FLNO, SndFnm(I))
            Next
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    Public Sub KanSetH()
        Dim FLNO As Integer = KanCreate("H")
        ' The three names share one line, and KanReadH reads them back into the same indexes.
        WriteLine(FLNO, SndFnm(3), SndFnm(4), SndFnm(5))
        FileClose(FLNO)
    End Sub

End Module
