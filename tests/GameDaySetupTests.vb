''' <summary>
''' Select Team: ticking squad players and moving them between the squad and selected grids
''' through pGameDay and pGameDayJournal.
''' </summary>
Public Class GameDaySetupTests

    Public Sub New()
        UseTestDatabase()
    End Sub

    ''' <summary>
    ''' Calls the form's private handler named after the grid, such as dgHomeSquad_ClickCell, with
    ''' the row's Selected cell, so the tick logic runs without a mouse. strGrid must match the
    ''' handler's prefix.
    ''' </summary>
    Private Shared Sub ClickCell(ByVal frm As frmGameDaySetup, ByVal strGrid As String, ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal intRow As Integer)
        CallPrivate(frm, strGrid & "_ClickCell", grid, New Infragistics.Win.UltraWinGrid.ClickCellEventArgs(grid.Rows(intRow).Cells("Selected")))
    End Sub

    <Fact>
    Public Sub ClickCell_TogglesTheTickAndTheCount()
        AddPlayer(gguidHomeTeamID, 4, "Four")
        Using frm As New frmGameDaySetup
            frm.Show()
            ' Only one home player exists, so the squad grid has one row.
            Assert.Equal(1, frm.dgHomeSquad.Rows.Count)
            ClickCell(frm, "dgHomeSquad", frm.dgHomeSquad, 0)
            Assert.Equal(True, frm.dgHomeSquad.Rows(0).Cells("Selected").Value)
            Assert.Equal("Selected : 1", frm.lblHomeSquad.Text)
            ' A second click on the same cell unticks it and the count falls back to 0, so the
            ' label follows the ticks rather than counting clicks.
            ClickCell(frm, "dgHomeSquad", frm.dgHomeSquad, 0)
            Assert.Equal(False, frm.dgHomeSquad.Rows(0).Cells("Selected").Value)
            Assert.Equal("Selected : 0", frm.lblHomeSquad.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SelectAndDeselect_MoveTickedPlayersOfBothClubs()
        Dim guidHome As Guid = AddPlayer(gguidHomeTeamID, 1, "Home One")
        AddPlayer(gguidHomeTeamID, 2, "Home Two")
        Dim guidOppo As Guid = AddClub("Rivers")
        AddPlayer(guidOppo, 9, "Away Nine")
        Using frm As New frmGameDaySetup
            frm.Show()
            ClickCell(frm, "dgHomeSquad", frm.dgHomeSquad, 0)
            ' Selecting moves the ticked player out of the squad, leaving Home Two, and writes
            ' both his pGameDay row and one journal row. The bare SELECT on pGameDay relies on his
            ' being its only row.
            frm.btnSelect.PerformClick()
            Assert.Equal(1, frm.dgHomeSelected.Rows.Count)
            Assert.Equal(1, frm.dgHomeSquad.Rows.Count)
            Assert.Equal("Players : 1", frm.lblHomeSelected.Text)
            Assert.Equal(guidHome, Scalar("SELECT PlayerID FROM pGameDay"))
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM pGameDayJournal WHERE PlayerID = @ID", New SqlParameter("@ID", guidHome))))

            ' Setting the combo's value loads that club's squad. Selecting one of its players
            ' makes Rivers the other club of the active game day.
            frm.cmbClubs.Value = guidOppo
            Assert.Equal(1, frm.dgOppoSquad.Rows.Count)
            ClickCell(frm, "dgOppoSquad", frm.dgOppoSquad, 0)
            frm.btnOppoSelect.PerformClick()
            Assert.Equal(1, frm.dgOppoSelected.Rows.Count)
            Assert.Equal(guidOppo, clspGameDay.GetOppositionID(gguidHomeTeamID))

            ClickCell(frm, "dgHomeSelected", frm.dgHomeSelected, 0)
            ' Deselecting returns the player to the squad, now two rows, and removes his journal
            ' row.
            frm.btnDeselect.PerformClick()
            Assert.Equal(0, frm.dgHomeSelected.Rows.Count)
            Assert.Equal(2, frm.dgHomeSquad.Rows.Count)
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM pGameDayJournal WHERE PlayerID = @ID", New SqlParameter("@ID", guidHome))))
        End Using
    End Sub

    <Fact>
    Public Sub Load_ClearsAnActiveGameDayOlderThanTwoDaysBeforeShowingItsDate()
        Dim guidPlayer As Guid = AddPlayer(gguidHomeTeamID, 1, "Old One")
        Dim guidOld As Guid = clspGameDay.Insert(gguidHomeTeamID, guidPlayer, Now.AddDays(-3), "", True)
        clspGameDayJournal.Insert(guidOld, gguidHomeTeamID, guidPlayer, Now.AddDays(-3), "", True)
        ' With a game day three days old, showing the form must clear pGameDay without any message
        ' box, keep the player in the squad and set the picker to today.
        Using watcher As New MessageBoxWatcher, frm As New frmGameDaySetup
            frm.Show()
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM pGameDay")))
            Assert.Equal(1, frm.dgHomeSquad.Rows.Count)
            Assert.Equal(0, frm.dgHomeSelected.Rows.Count)
            ' Only the date part is compared, since the picker's value may carry a time.
            Assert.Equal(Today, frm.dtGameDay.Value.Date)
            Assert.Equal(0, watcher.Count)
        End Using
    End Sub

    <Fact>
    Public Sub OppositionCount_MatchesTheSelectedRowsAtLoadAndAfterAClubChange()
        Dim guidRivers As Guid = AddClub("Rivers")
        AddPlayer(guidRivers, 7, "Away Seven")
        AddPlayer(guidRivers, 9, "Away Nine")
        Dim guidLakes As Guid = AddClub("Lakes")
        AddPlayer(guidLakes, 3, "Lakes Three")
        Using frm As New frmGameDaySetup
            frm.Show()
            Assert.Equal("Players : 0", frm.lblOppoSelected.Text)
            frm.cmbClubs.Value = guidRivers
            ' Both Rivers players end up selected, so btnOppoSquadSelect ticks the whole squad
            ' before btnOppoSelect moves it.
            frm.btnOppoSquadSelect.PerformClick()
            frm.btnOppoSelect.PerformClick()
            Assert.Equal("Players : 2", frm.lblOppoSelected.Text)
            ' Lakes has no selected player, so the count follows the club shown rather than
            ' staying at 2.
            frm.cmbClubs.Value = guidLakes
            Assert.Equal("Players : 0", frm.lblOppoSelected.Text)
        End Using
        Using frm As New frmGameDaySetup
            frm.Show()
            ' A new form picks Rivers again from the saved game day and counts its two players at
            ' load.
            Assert.Equal(guidRivers, frm.cmbClubs.Value)
            Assert.Equal("Players : 2", frm.lblOppoSelected.Text)
        End Using
    End Sub

End Class
