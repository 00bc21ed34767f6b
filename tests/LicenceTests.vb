''' <summary>The licence: the shipped KANRI.REC and made-up IDs leave the trial mode in force.</summary>
Public Class LicenceTests

    <Fact>
    Public Sub ShippedIdFileLeavesTrialAndMadeUpIdIsRefused()
        ' Clean rewrites KANRI.REC to hold only the quoted program name and clears IDnum, so
        ' IDRead starts from the unlicensed state.
        TestFolder.Clean()
        Get_WMI()
        SikiSet()
        Assert.Equal(20, Len(A_uty.DemID))
        Dim id As New S_id()
        id.IDRead()
        Assert.False(IDnum)
        Assert.Equal("SLLOT5", IDST)
        ' The made-up ID already fails wakuwaku against the 20-character DemID before the screen
        ' is asked to register it.
        Assert.False(wakuwaku(A_uty.DemID, "SJ1234567890-1234567"))

        Using ans As New MsgAnswer()
            id.Show()
            id.TXT2.Text = "SJ1234567890-1234567"
            id.CmdUpd.PerformClick()
            Assert.Contains(ans.Shown, Function(s) s.Contains("ＩＤが正しくありません！"))
        End Using
        Assert.False(IDnum)
        ' KANRI.REC still holds exactly what Clean wrote, so the refused registration wrote
        ' nothing.
        Assert.Equal("""SLLOT5""", IO.File.ReadAllText(IO.Path.Combine(TestFolder.Dir, "KANRI.REC")).Trim())
    End Sub
End Class
