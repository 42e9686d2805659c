''' <summary>
''' Rotation Setup: the squad column filled from the players, tiles moved between slots, and the
''' play call combo.
''' </summary>
Public Class RotationSetupTests

    Public Sub New()
        UseTestDatabase()
    End Sub

    ''' <summary>
    ''' Looks only in quarter 1; column 99 is where the squad rows are found.
    ''' </summary>
    Private Shared Function PlayerAt(ByVal intRow As Integer, ByVal intColumn As Integer) As Object
        Return Scalar("SELECT PlayerID FROM pRotationSetup WHERE RotationSetupQuarter = 1 AND RotationSetupRow = @Row AND RotationSetupColumn = @Column",
                      New SqlParameter("@Row", intRow), New SqlParameter("@Column", intColumn))
    End Function

    <Fact>
    Public Sub Load_FillsTheSquadAndUpdateLocationMovesATile()
        ' Three stays unplaced while Five sits in row 1 of column 4. After load, both players fill
        ' squad tiles 01 and 02, tile 03 stays empty, Five shows on bench tile 401, and Three
        ' takes row 1 of column 99.
        Dim guidFirst As Guid = AddPlayer(gguidHomeTeamID, 3, "Three", "Red")
        clspRotationSetup.Insert(1, AddPlayer(gguidHomeTeamID, 5, "Five"), 1, 4, "")
        Using frm As New frmRotationSetup(Nothing, 1, False)
            frm.Show()
            Assert.Equal(guidFirst, PlayerAt(1, 99))
            Assert.NotNull(frm.picBench401.Image)
            Assert.NotNull(frm.picTeamPlayer01.Image)
            Assert.NotNull(frm.picTeamPlayer02.Image)
            Assert.Null(frm.picTeamPlayer03.Image)
            ' Opening quarter 1 stores "1" under the Quarter key, which a viewer started by itself
            ' reads.
            Assert.Equal("1", clspConfigurations.GetValue("Quarter"))
            Dim dsLabels As DataSet = clspConfigurations.GetDataSet(New SqlParameter("@pConfigurationDescription", "Rotation Label"))
            ' lbl14 shows the 14th Rotation Label row, which is index 13.
            Assert.Equal(dsLabels.Tables(0).Rows(13)("pConfigurtionValue"), frm.lbl14.Text)

            ' With the squad's rows gone, loading a column fills the squad tiles and rows again.
            Exec("DELETE FROM pRotationSetup WHERE RotationSetupColumn = 99")
            ' With column 99 emptied, loading column 4 refills the squad rows, so Three is back in
            ' row 1.
            CallPrivate(frm, "LoadImagesToTempDataBase", 4)
            Assert.Equal(guidFirst, PlayerAt(1, 99))
            Assert.NotNull(frm.picTeamPlayer01.Image)

            ' The arguments are from-row, from-column, to-row, to-column, so Three goes from row 1
            ' of the squad to row 3 of column 1.
            CallPrivate(frm, "UpdateLocation", 1, 99, 3, 1)
            Assert.Equal(guidFirst, PlayerAt(3, 1))
        End Using
    End Sub

    <Fact>
    Public Sub PlayerNote_SavesAndClearsTheNoteOfTheTile()
        clspRotationSetup.Insert(1, AddPlayer(gguidHomeTeamID, 4, "Four"), 3, 1, "")
        Dim guidID As Guid = clspRotationSetup.GetIDFromLocation(1, 3, 1)
        Using frm As New frmPlayerNote(guidID)
            frm.Show()
            frm.txtNote.Text = "Rest after five minutes"
            frm.SaveToolStripMenuItem.PerformClick()
        End Using
        Using frm As New frmPlayerNote(guidID)
            frm.Show()
            Assert.Equal("Rest after five minutes", frm.txtNote.Text)
            frm.ClearNoteCloseToolStripMenuItem.PerformClick()
        End Using
        ' Clearing writes an empty string, unlike an Update with Nothing, which stores NULL.
        Assert.Equal("", clspRotationSetup.GetRecord(guidID).Tables(0).Rows(0)("RotationNote"))
    End Sub

    <Fact>
    Public Sub PlayCall_BindingChangesNothingAndAPickSetsTheCurrentPlay()
        clspPlayCall.Insert("Attack", True)
        clspPlayCall.Insert("Defend", True)
        Dim guidDefend As Guid = CType(Scalar("SELECT PlayCallID FROM pPlayCall WHERE PlayCallDescription = 'Defend'"), Guid)
        Using frm As New frmRotationSetup(Nothing, 1, False)
            frm.Show()
            ' Binding the play call combo at load writes nothing to pJournal. Only a pick by value
            ' does, and that pick becomes the current play.
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM pJournal")))
            frm.cmbPlayCall.Value = guidDefend
            Assert.Equal(guidDefend, clspPlayCall.GetCurrentPlayID)
            Assert.Equal(guidDefend, Scalar("SELECT PlayCallID FROM pJournal"))
        End Using
    End Sub

End Class
