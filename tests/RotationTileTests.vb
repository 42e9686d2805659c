''' <summary>
''' Rotation Setup's tiles under the mouse: a squad player dragged onto a column 2 tile, a column 2
''' or column 0 player double-clicked to the next-up slot, a column 2 player dragged back to the squad, and in Q2
''' a player dragged out of the squad and back again and again.
''' The events are raised on the tiles themselves, so the handlers their Handles clauses name run.
''' </summary>
Public Class RotationTileTests

    Public Sub New()
        UseTestDatabase()
    End Sub

    Private Shared Function PlayerAt(ByVal intRow As Integer, ByVal intColumn As Integer, Optional ByVal intQuarter As Integer = 1) As Object
        Return Scalar("SELECT PlayerID FROM pRotationSetup WHERE RotationSetupQuarter = @Quarter AND RotationSetupRow = @Row AND RotationSetupColumn = @Column",
                      New SqlParameter("@Quarter", intQuarter), New SqlParameter("@Row", intRow), New SqlParameter("@Column", intColumn))
    End Function

    ''' <summary>Adds home players numbered 1 to intSquad and puts the first intColumn2 of them in rows 1 and on of column 2 of the quarter.</summary>
    Private Shared Function AddPlayers(ByVal intSquad As Integer, ByVal intColumn2 As Integer, Optional ByVal intQuarter As Integer = 1) As List(Of Guid)
        Dim lstPlayers As New List(Of Guid)
        For intNumber As Integer = 1 To intSquad
            lstPlayers.Add(AddPlayer(gguidHomeTeamID, intNumber, "P" & intNumber))
            If intNumber <= intColumn2 Then clspRotationSetup.Insert(intQuarter, lstPlayers.Last, intNumber, 2, "")
        Next
        Return lstPlayers
    End Function

    Private Shared Function Tile(ByVal frm As Form, ByVal strName As String) As PictureBox
        Return CType(frm.Controls.Find(strName, True)(0), PictureBox)
    End Function

    ''' <summary>Raises the tile's event as the window's message does, running every handler tied to it.</summary>
    Private Shared Sub Raise(ByVal pic As PictureBox, ByVal strEvent As String, ByVal e As EventArgs)
        CallPrivate(pic, "On" & strEvent, e)
    End Sub

    Private Shared Sub Click(ByVal frm As Form, ByVal strTile As String, ByVal intClicks As Integer)
        Raise(Tile(frm, strTile), "MouseDown", New MouseEventArgs(MouseButtons.Left, intClicks, 20, 10, 0))
        Raise(Tile(frm, strTile), "MouseUp", New MouseEventArgs(MouseButtons.Left, intClicks, 20, 10, 0))
    End Sub

    ''' <summary>
    ''' A drag as the mouse gives it: the press on the source, the entry into the target with the
    ''' left button held (KeyState 1) carrying the source's picture, as DoDragDrop passes it, and
    ''' the drop once the button is released (KeyState 0).
    ''' </summary>
    Private Shared Sub Drag(ByVal frm As Form, ByVal strFrom As String, ByVal strTo As String)
        Dim picFrom As PictureBox = Tile(frm, strFrom)
        Raise(picFrom, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0))
        Dim data As New DataObject(picFrom.Image)
        Dim eEnter As New DragEventArgs(data, 1, 300, 200, DragDropEffects.Copy Or DragDropEffects.Move, DragDropEffects.None)
        Raise(Tile(frm, strTo), "DragEnter", eEnter)
        Assert.Equal(DragDropEffects.Move, eEnter.Effect)
        Raise(Tile(frm, strTo), "DragDrop", New DragEventArgs(data, 0, 300, 200, DragDropEffects.Copy Or DragDropEffects.Move, DragDropEffects.Move))
    End Sub

    ''' <summary>Runs the message loop until the reload timer that a move starts has ticked.</summary>
    Private Shared Sub WaitForReload(ByVal frm As frmRotationSetup)
        Dim tmrReload As Timer = CType(GetPrivate(frm, "_tmrReloadImage"), Timer)
        For intTry As Integer = 1 To 100
            If Not tmrReload.Enabled Then Exit For
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
        Assert.False(tmrReload.Enabled)
    End Sub

    <Fact>
    Public Sub Drag_FromTheSquadToAColumn2Tile_MovesTheRecordAndReloadsBothColumns()
        Dim lstPlayers As List(Of Guid) = AddPlayers(13, 4)
        Using watcher As New MessageBoxWatcher, frm As New frmRotationSetup(Nothing, 1, False)
            frm.Show()
            Dim imgSquad As Image = frm.picTeamPlayer013.Image
            Assert.Null(frm.picPlayer203.Image)

            Drag(frm, "picTeamPlayer013", "picPlayer203")
            Assert.Equal(lstPlayers(12), PlayerAt(5, 2))

            WaitForReload(frm)
            Assert.Equal(lstPlayers(12), PlayerAt(5, 2))
            Assert.NotNull(frm.picPlayer203.Image)
            Assert.Equal(lstPlayers(12), PlayerAt(13, 99))
            Assert.NotSame(imgSquad, frm.picTeamPlayer013.Image)
            Assert.Equal(0, watcher.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClick_OnAColumn2Or0FieldTile_SendsThePlayerToNextUp()
        Dim lstPlayers As List(Of Guid) = AddPlayers(10, 5)
        For intRow As Integer = 1 To 5
            clspRotationSetup.Insert(1, lstPlayers(4 + intRow), intRow, 0, "")
        Next
        Using watcher As New MessageBoxWatcher, frm As New frmRotationSetup(Nothing, 1, False)
            frm.Show()
            Click(frm, "picPlayer203", 1)
            Assert.Equal(lstPlayers(4), PlayerAt(5, 2))

            Click(frm, "picPlayer203", 2)
            Assert.Equal(lstPlayers(4), PlayerAt(2, 2))
            WaitForReload(frm)
            Assert.Equal(lstPlayers(4), PlayerAt(2, 2))

            Click(frm, "picPlayer003", 1)
            Click(frm, "picPlayer003", 2)
            Assert.Equal(lstPlayers(9), PlayerAt(2, 0))
            WaitForReload(frm)
            Assert.Equal(0, watcher.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Drag_FromAColumn2TileBackToTheSquad_TakesThePlayerOffColumn2()
        Dim lstPlayers As List(Of Guid) = AddPlayers(5, 5)
        Using watcher As New MessageBoxWatcher, frm As New frmRotationSetup(Nothing, 1, False)
            frm.Show()
            Drag(frm, "picPlayer203", "picTeamPlayer030")
            WaitForReload(frm)
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM pRotationSetup WHERE PlayerID = @ID AND RotationSetupColumn = 2", New SqlParameter("@ID", lstPlayers(4)))))
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM pRotationSetup WHERE PlayerID = @ID AND RotationSetupColumn = 99", New SqlParameter("@ID", lstPlayers(4)))))
            Assert.NotNull(frm.picPlayer202.Image)
            Assert.Null(frm.picPlayer203.Image)
            Assert.Equal(0, watcher.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Drag_InQ2ToTheSquadAndOutAgainTwice_LandsInTheFieldEachTime()
        Dim lstPlayers As List(Of Guid) = AddPlayers(8, 4, 2)
        Using watcher As New MessageBoxWatcher, frm As New frmRotationSetup(Nothing, 2, False)
            frm.Show()
            For intTime As Integer = 1 To 3
                Drag(frm, "picTeamPlayer05", "picPlayer203")
                WaitForReload(frm)
                Assert.Equal(lstPlayers(4), PlayerAt(5, 2, 2))
                Drag(frm, "picPlayer203", "picTeamPlayer030")
                WaitForReload(frm)
                Assert.Null(PlayerAt(5, 2, 2))
            Next
            Assert.Equal(0, watcher.Count)
        End Using
    End Sub

End Class
