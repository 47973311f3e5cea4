''' <summary>
''' Runs start-up code inside the test process: the changelog text returned for a version, the About
''' box contents and closing, and switching from the HOF creator to the trip checker through its
''' menu. The switching test calls Omsi.Fresh first and reads last_open from the shared settings
''' after each step.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub ChangelogListsTheNotesAboveTheGivenVersion()
        Assert.Contains("HOF-Creator", Changelog.getChangelog("0"))
        Assert.Equal(Changelog.getChangelog("0"), Changelog.getChangelog("unbekannt"))
        Assert.Equal("", Changelog.getChangelog(ELROREX.OMSI.Tools.My.Resources.internal_version))
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheVersionAndCloses()
        Dim box As New AboutBox1
        box.Show()
        Assert.Equal("Version 1.0 (1)", box.Version.Text)
        Assert.Contains("ELROREX", box.Copyright.Text)
        box.OKButton.PerformClick()
        Assert.True(box.IsDisposed)
    End Sub

    <Fact>
    Public Sub SwitchingToolsOpensTheOtherAndLeavesTheProgramRunning()
        Omsi.Fresh()
        Dim hof As New HOF_Creator
        hof.Show()
        Assert.Equal("hof", Omsi.Settings.last_open)
        hof.TripCheckerToolStripMenuItem.PerformClick()
        Assert.Equal("trip", Omsi.Settings.last_open)
        Assert.False(hof.Visible)
        ' The trip checker is taken from the form's default instance, where the menu click is
        ' expected to have shown it.
        Dim checker = ELROREX.OMSI.Tools.My.MyProject.Forms.TripChecker
        Assert.True(checker.Visible)
        Assert.Equal("trip", Omsi.Settings.last_open)
        Assert.False(checker.TripCheckerToolStripMenuItem.Enabled)
        Assert.True(checker.C2PinChangerToolStripMenuItem1.Available)
        checker.Dispose()
    End Sub
End Class
