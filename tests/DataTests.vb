''' <summary>
''' The rules of the data classes that the rotation, settings and game-day screens rest on,
''' against the SQL Server stand-in.
''' </summary>
Public Class DataTests

    ''' <summary>
    ''' xUnit builds a new instance for every Fact, so this call puts each test on the database
    ''' UseTestDatabase prepares rather than on rows another test left behind.
    ''' </summary>
    Public Sub New()
        UseTestDatabase()
    End Sub

    ''' <summary>
    ''' Joins the PlayerAbbrName of each row of the quarter and column in the order GetDataSet
    ''' returns them. One string assert can then check the whole order, and an empty column gives an
    ''' empty string.
    ''' </summary>
    Private Function RowsOf(ByVal intQuarter As Integer, ByVal intColumn As Integer) As String
        Dim lst As New List(Of String)
        For Each dr As DataRow In clspRotationSetup.GetDataSet(intQuarter, intColumn).Tables(0).Rows
            lst.Add(CStr(dr("PlayerAbbrName")))
        Next
        Return String.Join(",", lst)
    End Function

    <Fact>
    Public Sub SortOrder_MovesUpAndDownAndKeepsTheOthersInOrder()
        Dim ids As New List(Of Guid)
        For i As Integer = 1 To 4
            clspRotationSetup.Insert(1, AddPlayer(gguidHomeTeamID, i, "P" & i), i, 0, "")
            ids.Add(clspRotationSetup.GetIDFromLocation(1, i, 0))
        Next
        ' Row 5 holds no record, and an empty slot reads back as Guid.Empty.
        Assert.Equal(Guid.Empty, clspRotationSetup.GetIDFromLocation(1, 5, 0))

        ' P4 moves up from row 4 to row 2, as UpdateLocation does it.
        clspRotationSetup.Update(ids(3), New SqlParameter("RotationSetupRow", 2), New SqlParameter("RotationSetupColumn", 0))
        ' SortOrder takes the quarter, the column, the moved ID, its old row and its new row.
        ' After P4 goes from row 4 to row 2, P2 and P3 must each drop one row while P1 keeps row
        ' 1.
        clspRotationSetup.SortOrder(1, 0, ids(3), 4, 2)
        Assert.Equal("P1,P4,P2,P3", RowsOf(1, 0))
        Assert.Equal(ids(3), clspRotationSetup.GetIDFromLocation(1, 2, 0))

        ' P1 moves down from row 1 to row 3.
        clspRotationSetup.Update(ids(0), New SqlParameter("RotationSetupRow", 3), New SqlParameter("RotationSetupColumn", 0))
        ' Starting from P1,P4,P2,P3, moving P1 from row 1 to row 3 lifts P4 and P2 one row each
        ' and leaves P3 in row 4.
        clspRotationSetup.SortOrder(1, 0, ids(0), 1, 3)
        Assert.Equal("P4,P2,P1,P3", RowsOf(1, 0))
        Assert.Equal(ids(0), clspRotationSetup.GetIDFromLocation(1, 3, 0))
    End Sub

    <Fact>
    Public Sub UpdateWithParameters_TouchesOnlyTheNamedColumns()
        clspRotationSetup.Insert(2, AddPlayer(gguidHomeTeamID, 7, "Seven"), 5, 3, "keep me")
        Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(2, 5, 3)
        ' Only the row is named, so the expected result is row 6 with column 3 and the note
        ' unchanged.
        clspRotationSetup.Update(guidID, New SqlParameter("@RotationSetupRow", 6))
        Dim dr As DataRow = clspRotationSetup.GetRecord(guidID).Tables(0).Rows(0)
        Assert.Equal(6, CInt(dr("RotationSetupRow")))
        Assert.Equal(3, CInt(dr("RotationSetupColumn")))
        Assert.Equal("keep me", CStr(dr("RotationNote")))
        ' A parameter holding Nothing must reach the table as NULL, so it reads back as
        ' DBNull.Value.
        clspRotationSetup.Update(guidID, New SqlParameter("@RotationNote", Nothing))
        Assert.Equal(DBNull.Value, clspRotationSetup.GetRecord(guidID).Tables(0).Rows(0)("RotationNote"))
    End Sub

    <Fact>
    Public Sub Configurations_MissingKeyAndUpsert()
        ' A missing key gives Nothing, and CBool(Nothing) is False, so a switch that was never
        ' saved counts as off.
        Assert.Null(clspConfigurations.GetValue("NoSuchKey"))
        Assert.False(CBool(clspConfigurations.GetValue("NoSuchKey")))
        ' Update on an unknown key adds it. The second Update then overwrites the same key, and
        ' the value comes back as the string that was stored.
        clspConfigurations.Update("NewKey", 5, "Test")
        Assert.Equal(5.0, CDbl(clspConfigurations.GetValue("NewKey")))
        clspConfigurations.Update("NewKey", New SqlParameter("@pConfigurtionValue", "6"))
        Assert.Equal("6", clspConfigurations.GetValue("NewKey"))
        Exec("DELETE FROM pConfigurations WHERE pConfiurationKey = 'NewKey'")
    End Sub

    <Fact>
    Public Sub GetOppositionID_IsTheOtherClubOfTheActiveGameDay()
        Assert.Equal(Guid.Empty, clspGameDay.GetOppositionID(gguidHomeTeamID))
        clspGameDay.Insert(gguidHomeTeamID, AddPlayer(gguidHomeTeamID, 1, "Home"), Now, "", True)
        ' A game day holding only the home club still has no opposition; only an active row for
        ' another club gives one.
        Assert.Equal(Guid.Empty, clspGameDay.GetOppositionID(gguidHomeTeamID))
        Dim guidOppo As Guid = AddClub("Rivers")
        clspGameDay.Insert(guidOppo, AddPlayer(guidOppo, 1, "Away"), Now, "", True)
        Assert.Equal(guidOppo, clspGameDay.GetOppositionID(gguidHomeTeamID))
        Assert.Equal("Rivers", clspClubs.GetClubName(guidOppo))
        ' An unknown club ID gives an empty name, not Nothing.
        Assert.Equal("", clspClubs.GetClubName(Guid.Empty))
    End Sub

    <Fact>
    Public Sub ResetSelectedPlayer_ClearsOnlyGameDaysOlderThanTwoDays()
        Dim guidPlayer As Guid = AddPlayer(gguidHomeTeamID, 1, "Old")
        ' Three days back is past the two-day limit and one day back is inside it. The old game
        ' day also gets a journal row so that its deactivation in the journal can be checked.
        Dim guidOld As Guid = clspGameDay.Insert(gguidHomeTeamID, guidPlayer, Now.AddDays(-3), "", True)
        clspGameDayJournal.Insert(guidOld, gguidHomeTeamID, guidPlayer, Now.AddDays(-3), "", True)
        Dim guidRecent As Guid = clspGameDay.Insert(gguidHomeTeamID, AddPlayer(gguidHomeTeamID, 2, "Recent"), Now.AddDays(-1), "", True)
        Using frm As New frmGameDaySetup
            CallPrivate(frm, "ResetSelectedPlayer")
        End Using
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM pGameDay WHERE GameDayID = @ID", New SqlParameter("@ID", guidOld))))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM pGameDay WHERE GameDayID = @ID", New SqlParameter("@ID", guidRecent))))
        ' The old journal row is kept but must be marked inactive, while its pGameDay row is
        ' deleted.
        Assert.False(CBool(Scalar("SELECT GameDayIsActive FROM pGameDayJournal WHERE GameDayID = @ID", New SqlParameter("@ID", guidOld))))
    End Sub

End Class
