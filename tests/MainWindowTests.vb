''' <summary>
''' The main window: the side menu built from the database and each item opening its screen in
''' the right-hand panel.
''' </summary>
Public Class MainWindowTests

    Public Sub New()
        UseTestDatabase()
    End Sub

    ''' <summary>
    ''' Clicks the group button and then its item, found by the names group:&lt;group&gt; and
    ''' item:&lt;group&gt;:&lt;key&gt; anywhere under MainMenu. DoEvents runs queued window messages
    ''' before the caller looks at the panel.
    ''' </summary>
    Private Shared Sub ClickMenu(ByVal frm As frmParent, ByVal strGroup As String, ByVal strKey As String)
        CType(frm.MainMenu.Controls.Find("group:" & strGroup, True)(0), Button).PerformClick()
        CType(frm.MainMenu.Controls.Find("item:" & strGroup & ":" & strKey, True)(0), Button).PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Load_BuildsTheMenuFromTheClubsAndClearsNullInjuries()
        AddClub("Rivers")
        Dim guidPlayer As Guid = AddPlayer(gguidHomeTeamID, 1, "Null Injury")
        ' A NULL injury flag and an empty home team ID make Load do two jobs: find the home team
        ' again and turn the NULL flag into False.
        Exec("UPDATE pPlayers SET PlayerIsInjured = NULL")
        gguidHomeTeamID = Guid.Empty
        Using frm As New frmParent
            frm.Show()
            Assert.NotEqual(Guid.Empty, gguidHomeTeamID)
            For Each strGroup As String In {"Game Day", "Game Day Setup", "Clubs Setup", "Administration"}
                Assert.Single(frm.MainMenu.Controls.Find("group:" & strGroup, True))
            Next
            ' Item buttons are looked up only after their group is clicked, and club items are
            ' keyed by club name.
            CType(frm.MainMenu.Controls.Find("group:Clubs Setup", True)(0), Button).PerformClick()
            Assert.Single(frm.MainMenu.Controls.Find("item:Clubs Setup:Harbour Hawks", True))
            Assert.Single(frm.MainMenu.Controls.Find("item:Clubs Setup:Rivers", True))
        End Using
        Assert.False(CBool(Scalar("SELECT PlayerIsInjured FROM pPlayers WHERE PlayerID = @ID", New SqlParameter("@ID", guidPlayer))))

        ' A home team that is not in the clubs leaves the menu empty, and says why.
        gstrHomeTeam = "Nobody"
        Using frm As New frmParent, watcher As New MessageBoxWatcher
            frm.Show()
            Assert.Empty(frm.MainMenu.Controls.Find("group:Game Day", True))
            Assert.Equal(1, watcher.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ItemClick_OpensTheScreenOfTheGroupAndKey()
        Using frm As New frmParent
            frm.Show()
            ClickMenu(frm, "Game Day Setup", "0")
            Assert.IsType(Of frmGameDaySetup)(frm.SplitContainer1.Panel2.Controls(0))
            ' Key 3 of Game Day Setup opens the rotation setup for quarter 3 and stores 3 in
            ' gintQuarter.
            ClickMenu(frm, "Game Day Setup", "3")
            Dim frmSetup As frmRotationSetup = Assert.IsType(Of frmRotationSetup)(frm.SplitContainer1.Panel2.Controls(0))
            Assert.Equal(3, gintQuarter)
            Assert.Equal("Setup Rotation for Q3", frmSetup.lblQuarter.Text)
            ClickMenu(frm, "Game Day", "2")
            frmSetup = CType(frm.SplitContainer1.Panel2.Controls(0), frmRotationSetup)
            ' Under Game Day the same form opens in game-day style. The label names the quarter
            ' with no opposition club after Vs, and the players list starts collapsed until the
            ' menu item shows it.
            Assert.Equal("Q 2 Vs ", frmSetup.lblQuarter.Text)
            Assert.True(frmSetup.SplitContainer1.Panel1Collapsed)
            frmSetup.HidePlayersListToolStripMenuItem.PerformClick()
            Assert.False(frmSetup.SplitContainer1.Panel1Collapsed)
            ClickMenu(frm, "Administration", "1")
            Assert.IsType(Of frmAdministration)(frm.SplitContainer1.Panel2.Controls(0))
            ' Each item replaces the screen in Panel2 rather than stacking on it.
            Assert.Single(frm.SplitContainer1.Panel2.Controls)
        End Using
    End Sub

End Class
