' Lets the user pick which players of the home club and of one chosen opposing club make up a game
' day. Two squad grids list active players who have no pGameDay row, and two selected grids list
' each club's active pGameDay rows. Ticking rows and pressing a select or deselect button inserts
' or deletes a pGameDay row and its journal row, then requeries both grids of that side and
' refreshes the count labels. The home club ID is loaded first and every home query depends on it;
' the opposition ID comes from the club combo and drives every opposition query. Database errors
' are caught and dropped in almost every method, so a failed step simply leaves its controls as
' they were.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Imports System.Resources
Imports System.Drawing
Imports System.Drawing.Imaging
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Public Class frmGameDaySetup
    ''' <summary>
    ''' Set only by LoadImageLogoHome from the row matching gstrHomeTeam; stays Guid.Empty if that
    ''' lookup fails, and the home queries then run against the empty Guid.
    ''' </summary>
    Private m_guidHomeTeamID As Guid
    ''' <summary>
    ''' Scratch value reused by both select buttons for the player of the row being inserted; it
    ''' holds no meaning between clicks.
    ''' </summary>
    Private m_guidPlayerID As Guid
    ''' <summary>
    ''' Set from the stored opposition in PopulateCombo and from each combo change; the opposition
    ''' queries and inserts read it, so it must be set before those grids are filled.
    ''' </summary>
    Private m_guidOppoTeamID As Guid

#Region "Populate Data - Combo & Grid"
    ''' <summary>
    ''' Fills the opposition combo with every active club except the home club, then selects the
    ''' opposition stored for the home club, if there is one.
    ''' </summary>
    Private Sub PopulateCombo()
        Dim dsData As New DataSet()
        Dim blnActive As Boolean = True
        Dim strSQL As String = ""

        Try
            ' Club(s) Data
            strSQL = "SELECT ClubID, ClubName, ClubActive " & _
                     "FROM pClubs " & _
                     "WHERE (ClubID <> @ClubID) AND (ClubActive = @ClubActive) " & _
                     "ORDER BY ClubName"

            ' The connection is closed when the Using ends, but the filled DataSet stays usable,
            ' so the combo is bound after the block.
            Using scnConn As New SqlClient.SqlConnection(gConnectionString)
                Dim scdComm As New SqlClient.SqlCommand(strSQL, scnConn)
                scnConn.Open()
                With scdComm
                    .Parameters.AddWithValue("@ClubID", m_guidHomeTeamID).Value = m_guidHomeTeamID
                    .Parameters.AddWithValue("@ClubActive", blnActive).Value = blnActive
                End With

                Dim dadData As New SqlClient.SqlDataAdapter(scdComm)
                dadData.Fill(dsData, "pClubs")
            End Using

            ' Populate Combo
            cmbClubs.DataSource = dsData
            cmbClubs.ValueMember = "ClubID"
            cmbClubs.DisplayMember = "ClubName"
            ' Binding raises cmbClubs.InitializeLayout, which hides the ID and active columns by
            ' name, so those column names must match the query.
            cmbClubs.DataBind()

            ' Get Opposition ID
            m_guidOppoTeamID = clspGameDay.GetOppositionID(m_guidHomeTeamID)
            ' GetOppositionID gives Guid.Empty when nothing is stored, and comparing a Guid with
            ' Nothing tests for that value. Assigning the combo's Value raises
            ' cmbClubs_ValueChanged, which loads the opposition logo and grids. If no opposition
            ' is stored, those grids stay empty until the user picks a club.
            If m_guidOppoTeamID <> Nothing Then
                cmbClubs.Value = m_guidOppoTeamID
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbClubs_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbClubs.InitializeLayout
        cmbClubs.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded1Etched
        cmbClubs.DisplayLayout.Bands(0).Columns("ClubID").Hidden = True
        cmbClubs.DisplayLayout.Bands(0).Columns("ClubName").Width = 400
        cmbClubs.DisplayLayout.Bands(0).Columns("ClubName").Header.Caption = "Club Name"
        cmbClubs.DisplayLayout.Bands(0).Columns("ClubActive").Hidden = True
    End Sub

    ''' <summary>
    ''' Runs whenever the chosen club changes, including the assignment made in PopulateCombo, and
    ''' rebuilds the whole opposition side with nothing ticked.
    ''' </summary>
    Private Sub cmbClubs_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbClubs.ValueChanged
        ' Each callee catches its own errors, so this Try mainly covers converting the combo's
        ' value to a Guid; if that fails, none of the refresh below runs.
        Try
            m_guidOppoTeamID = cmbClubs.Value
            Me.LoadImageLogoOppo(cmbClubs.Value)
            Me.PopulateOppoPlayers(False)
            Me.PopulateOppoSelectedPlayers(False)
            Call Me.CountSelectedOppoPlayers()
            Call Me.CountDeselectedOppoPlayers()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up the home club by the name in gstrHomeTeam and takes the first matching row. It sets
    ''' m_guidHomeTeamID, which the combo and both home grids need, so it must run before them. With
    ''' no matching row, Rows(0) throws and both the ID and the logo are left unset.
    ''' </summary>
    Private Sub LoadImageLogoHome()
        Dim dsData As New DataSet()

        Try
            Dim parClubsGet(0) As SqlParameter
            parClubsGet(0) = New SqlParameter("@ClubName", gstrHomeTeam)
            dsData = clspClubs.GetDataSet(parClubsGet)

            m_guidHomeTeamID = dsData.Tables(0).Rows(0).Item("ClubID")

            ' Image
            If dsData.Tables(0).Rows(0).Item("ClubLogo") IsNot System.DBNull.Value Then
                ' GDI+ needs the source stream for the life of an Image made from it, so copying
                ' into a new Bitmap lets the MemoryStream be disposed here. A DBNull logo leaves
                ' the picture box unchanged.
                Using msTemp = New MemoryStream(CType(dsData.Tables(0).Rows(0).Item("ClubLogo"), Byte()))
                    Me.picHomeLogo.Image = New Bitmap(Image.FromStream(msTemp))
                    Me.picHomeLogo.SizeMode = PictureBoxSizeMode.StretchImage
                End Using
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same logo load as the home side, keyed by club ID. When the chosen club has no logo, the
    ''' picture box keeps whatever was shown before.
    ''' </summary>
    Private Sub LoadImageLogoOppo(ByVal guidClubID As Guid)
        Dim dsData As New DataSet()

        Try

            Dim parClubsGet(0) As SqlParameter
            parClubsGet(0) = New SqlParameter("@ClubID", guidClubID)
            dsData = clspClubs.GetDataSet(parClubsGet)

            ' Image
            If dsData.Tables(0).Rows(0).Item("ClubLogo") IsNot System.DBNull.Value Then
                Using msTemp = New MemoryStream(CType(dsData.Tables(0).Rows(0).Item("ClubLogo"), Byte()))
                    Me.picOppLogo.Image = New Bitmap(Image.FromStream(msTemp))
                    Me.picOppLogo.SizeMode = PictureBoxSizeMode.StretchImage
                End Using
            End If
            ' Processes pending window messages so the new logo can paint before the grid reloads
            ' that follow in cmbClubs_ValueChanged, then blocks the UI thread for 100 ms.
            System.Windows.Forms.Application.DoEvents()
            Thread.Sleep(100)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Populate Data - Home Players Grid"
    ''' <summary>
    ''' Moves every ticked home squad player into the game day. Example: with 3 of 20 rows ticked,
    ''' three Insert pairs run; after the reload the squad grid shows 17 rows and the selected grid
    ''' has 3 more.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim guidNewGameDayID As Guid

        ' Loop through selected rows
        For i As Integer = 0 To dgHomeSquad.Rows.Count - 1
            ' The Selected column exists only because PopulateHomePlayers adds it; the comparison
            ' is late bound on the cell's Object value.
            If dgHomeSquad.Rows(i).Cells("Selected").Value = True Then
                ' The game day ID returned by clspGameDay.Insert is passed to the journal insert,
                ' so both rows share one GameDayID and btnDeselect_Click can remove the pair by
                ' that single ID.
                m_guidPlayerID = dgHomeSquad.Rows(i).Cells("PlayerID").Value

                ' Insert Player
                guidNewGameDayID = clspGameDay.Insert(m_guidHomeTeamID, m_guidPlayerID, dtGameDay.Value, "", True)
                ' Insert GameDayJournal Player
                clspGameDayJournal.Insert(guidNewGameDayID, m_guidHomeTeamID, m_guidPlayerID, dtGameDay.Value, "", True)
            End If
        Next

        Thread.Sleep(100)

        ' PopulateHomePlayers leaves out any player with a pGameDay row, so the players just
        ' inserted drop out of the squad grid and appear in the selected grid.
        Call Me.PopulateHomePlayers(False)
        Call Me.PopulateHomeSelectedPlayers(False)
        ' Both grids are rebuilt with nothing ticked, so both Select All captions are put back to
        ' match.
        Me.btnSelectAll.Text = "Select All"
        Me.btnTeamSelectAll.Text = "Select All"

        ' Count
        Call Me.CountSelectedPlayers()
        Call Me.CountDeselectPlayers()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Counts ticked rows, not all rows: 20 rows with 3 ticked shows "Selected : 3".
    ''' CountDeselectPlayers, by contrast, counts every row of its grid.
    ''' </summary>
    Private Sub CountSelectedPlayers()
        Dim intTotal As Integer = 0

        For i As Integer = 0 To dgHomeSquad.Rows.Count - 1
            If dgHomeSquad.Rows(i).Cells("Selected").Value Then
                intTotal += 1
            End If
        Next
        lblHomeSquad.Text = "Selected : " & intTotal
    End Sub

    ''' <summary>
    ''' Loads the active players of the home club who have no pGameDay row at all and binds them
    ''' with a Selected tick column set to blnSelect. Passing True gives the Select All state. If
    ''' the query fails, the grid keeps its previous data.
    ''' </summary>
    Private Sub PopulateHomePlayers(ByVal blnSelect As Boolean)
        Dim dsData As New DataSet()
        Dim blnActive As Boolean = True
        Dim blnIsInjured As Boolean = False
        Dim strSQL As String = ""

        Try
            ' Club(s) Data
            strSQL = "SELECT pPlayers.PlayerID, pPlayers.PlayerGuernseyNum, pPlayers.PlayerFullName, pPlayers.PlayerIsInjured " & _
                     "FROM pPlayers LEFT OUTER JOIN pGameDay ON pPlayers.PlayerID = pGameDay.PlayerID " & _
                     "WHERE(pGameDay.PlayerID Is NULL) AND (pPlayers.ClubID = @ClubID) AND (pPlayers.PlayerActive = @PlayerActive) " & _
                     "ORDER BY PlayerGuernseyNum"

            Using scnConn As New SqlClient.SqlConnection(gConnectionString)
                Dim scdComm As New SqlClient.SqlCommand(strSQL, scnConn)
                scnConn.Open()
                With scdComm
                    .Parameters.AddWithValue("@ClubID", m_guidHomeTeamID).Value = m_guidHomeTeamID
                    .Parameters.AddWithValue("@PlayerActive", blnActive).Value = blnActive
                    .Parameters.AddWithValue("@PlayerIsInjured", blnIsInjured).Value = blnIsInjured
                End With

                Dim dadData As New SqlClient.SqlDataAdapter(scdComm)
                dadData.Fill(dsData, "pPlayers")
            End Using

            ' Add Boolean Column
            dsData.Tables(0).Columns.Add("Selected", blnSelect.GetType())
            For Each drLoop As DataRow In dsData.Tables(0).Rows
                drLoop.Item("Selected") = blnSelect
            Next
            ' Populate Grid
            dgHomeSquad.DataSource = dsData
            ' Clears the current row after rebinding so no player starts out highlighted as
            ' active.
            dgHomeSquad.ActiveRow = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toggles a tick by hand on a single click. Only Boolean cells react, which in the visible
    ''' columns means Selected; the injury flag is also Boolean but is hidden. A DBNull cell has
    ''' type DBNull and is ignored.
    ''' </summary>
    Private Sub dgHomeSquad_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles dgHomeSquad.ClickCell
        If e.Cell.Value.GetType().ToString = "System.Boolean" Then
            If e.Cell.Value = False Then
                e.Cell.Value = True
            Else
                e.Cell.Value = False
            End If
            ' Count
            Call Me.CountSelectedPlayers()
            ' Deactivates the cell once the value has been flipped and counted, so the grid is not
            ' left with an active cell.
            e.Cell.Activated = False
        End If
    End Sub

    ''' <summary>
    ''' Column names here must match the query in PopulateHomePlayers plus the added Selected
    ''' column. Only Selected is editable; number and name are read-only and the IDs and injury flag
    ''' are hidden.
    ''' </summary>
    Private Sub dgHomeSquad_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgHomeSquad.InitializeLayout
        dgHomeSquad.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded1Etched

        dgHomeSquad.DisplayLayout.Bands(0).Columns("PlayerID").Hidden = True

        dgHomeSquad.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").Header.Caption = "No."
        dgHomeSquad.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").Width = 50
        dgHomeSquad.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").CellActivation = Activation.NoEdit

        dgHomeSquad.DisplayLayout.Bands(0).Columns("PlayerFullName").Header.Caption = "Name"
        dgHomeSquad.DisplayLayout.Bands(0).Columns("PlayerFullName").CellActivation = Activation.NoEdit

        dgHomeSquad.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = "Select"
        dgHomeSquad.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Activation.AllowEdit

        dgHomeSquad.DisplayLayout.Bands(0).Columns("PlayerIsInjured").Hidden = True
    End Sub

    ''' <summary>
    ''' Paints injured players' rows red. The check relies on column order: index 3 is
    ''' PlayerIsInjured only while the SELECT lists PlayerID, number, name and injury flag in that
    ''' order.
    ''' </summary>
    Private Sub dgHomeSquad_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgHomeSquad.InitializeRow
        If e.Row.Cells(3).Value = True Then
            e.Row.CellAppearance.ForeColor = Color.Red
        End If
    End Sub
#End Region

#Region "Populate Data - Home Selected Players Grid"
    ''' <summary>
    ''' Removes every ticked player in the selected grid from the game day by deleting the pGameDay
    ''' row and its journal row, both keyed by the row's GameDayID. The reload then returns those
    ''' players to the squad grid.
    ''' </summary>
    Private Sub btnDeselect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeselect.Click
        For i As Integer = 0 To dgHomeSelected.Rows.Count - 1
            If dgHomeSelected.Rows(i).Cells("Selected").Value Then

                ' Remove Player
                clspGameDay.Delete(dgHomeSelected.Rows(i).Cells("GameDayID").Value)

                ' Remove GameDayJournal Player
                clspGameDayJournal.Delete(dgHomeSelected.Rows(i).Cells("GameDayID").Value)
            End If
        Next

        Me.btnTeamSelectAll.Text = "Select All"
        Me.btnSelectAll.Text = "Select All"
        Thread.Sleep(100)

        Call Me.PopulateHomePlayers(False)
        Call Me.PopulateHomeSelectedPlayers(False)

        ' Count
        Call Me.CountSelectedPlayers()
        Call Me.CountDeselectPlayers()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shows the number of rows in the selected grid whether or not they are ticked, so ticking
    ''' rows here does not change the label.
    ''' </summary>
    Private Sub CountDeselectPlayers()

        lblHomeSelected.Text = "Players : " & dgHomeSelected.Rows.Count
    End Sub

    ''' <summary>
    ''' Loads one row per active pGameDay entry of the home club, with no date filter. Each row
    ''' carries the GameDayID that the deselect button needs. The Selected column is added and
    ''' filled the same way as in PopulateHomePlayers.
    ''' </summary>
    Private Sub PopulateHomeSelectedPlayers(ByVal blnSelect As Boolean)
        Dim dsData As New DataSet()
        Dim blnActive As Boolean = True
        Dim strSQL As String = ""

        Try
            ' Club(s) Data
            strSQL = "SELECT pGameDay.GameDayID, pPlayers.PlayerID, pPlayers.PlayerGuernseyNum, pPlayers.PlayerFullName, pGameDay.GameDayIsActive " & _
                     "FROM pGameDay INNER JOIN pPlayers ON pGameDay.PlayerID = pPlayers.PlayerID " & _
                     "WHERE (pGameDay.GameDayIsActive = @GameDayIsActive) AND (pGameDay.ClubID = @ClubID) " & _
                     "ORDER BY pPlayers.PlayerGuernseyNum"

            Using scnConn As New SqlClient.SqlConnection(gConnectionString)
                Dim scdComm As New SqlClient.SqlCommand(strSQL, scnConn)
                scnConn.Open()
                With scdComm
                    .Parameters.AddWithValue("@ClubID", m_guidHomeTeamID).Value = m_guidHomeTeamID
                    .Parameters.AddWithValue("@GameDayIsActive", blnActive).Value = blnActive
                End With

                Dim dadData As New SqlClient.SqlDataAdapter(scdComm)
                dadData.Fill(dsData, "pGameDay")
            End Using

            ' Add Boolean Column
            dsData.Tables(0).Columns.Add("Selected", blnSelect.GetType())
            For Each drLoop As DataRow In dsData.Tables(0).Rows
                drLoop.Item("Selected") = blnSelect
            Next

            ' Populate Grid
            dgHomeSelected.DataSource = dsData
            dgHomeSelected.ActiveRow = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same manual toggle as the squad grid. GameDayIsActive is also Boolean but is hidden, so only
    ''' Selected can be clicked.
    ''' </summary>
    Private Sub dgHomeSelected_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles dgHomeSelected.ClickCell
        If e.Cell.Value.GetType().ToString = "System.Boolean" Then
            If e.Cell.Value = False Then
                e.Cell.Value = True
            Else
                e.Cell.Value = False
            End If
            ' Count
            Call Me.CountDeselectPlayers()
            e.Cell.Activated = False
        End If
    End Sub

    ''' <summary>
    ''' Hides both IDs and the active flag, leaving number, name and the editable Select column.
    ''' </summary>
    Private Sub dgHomeSelected_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgHomeSelected.InitializeLayout
        dgHomeSelected.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded1Etched

        dgHomeSelected.DisplayLayout.Bands(0).Columns("GameDayID").Hidden = True
        dgHomeSelected.DisplayLayout.Bands(0).Columns("PlayerID").Hidden = True

        dgHomeSelected.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").Header.Caption = "No."
        dgHomeSelected.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").Width = 50
        dgHomeSelected.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").CellActivation = Activation.NoEdit

        dgHomeSelected.DisplayLayout.Bands(0).Columns("PlayerFullName").Header.Caption = "Name"
        dgHomeSelected.DisplayLayout.Bands(0).Columns("PlayerFullName").CellActivation = Activation.NoEdit

        dgHomeSelected.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = "Select"
        dgHomeSelected.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Activation.AllowEdit
        dgHomeSelected.DisplayLayout.Bands(0).Columns("GameDayIsActive").Hidden = True
    End Sub

#End Region

#Region "Populate Data - Opposition Players Grid"
    ''' <summary>
    ''' Opposition counterpart of btnSelect_Click, inserting under m_guidOppoTeamID. Before a club
    ''' is chosen the squad grid has no rows, so nothing can be inserted.
    ''' </summary>
    Private Sub btnOppoSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOppoSelect.Click
        Dim guidNewGameDayID As Guid

        ' Loop through selected rows
        For i As Integer = 0 To dgOppoSquad.Rows.Count - 1
            If dgOppoSquad.Rows(i).Cells("Selected").Value = True Then
                m_guidPlayerID = dgOppoSquad.Rows(i).Cells("PlayerID").Value

                ' Insert Player
                guidNewGameDayID = clspGameDay.Insert(m_guidOppoTeamID, m_guidPlayerID, dtGameDay.Value, "", True)
                ' Insert GameDayJournal Player
                clspGameDayJournal.Insert(guidNewGameDayID, m_guidOppoTeamID, m_guidPlayerID, dtGameDay.Value, "", True)
            End If
        Next

        Thread.Sleep(100)

        Call Me.PopulateOppoPlayers(False)
        Call Me.PopulateOppoSelectedPlayers(False)
        ' Both opposition grids are rebuilt unticked, so both of their toggle captions go back to
        ' "Select All".
        Me.btnOppoSquadSelect.Text = "Select All"
        Me.btnOppoSquadDeselect.Text = "Select All"

        ' Count
        Call Me.CountSelectedOppoPlayers()
        Call Me.CountDeselectedOppoPlayers()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Counts ticked opposition squad rows, the same way CountSelectedPlayers does for the home
    ''' side.
    ''' </summary>
    Private Sub CountSelectedOppoPlayers()
        Dim intTotal As Integer = 0

        For i As Integer = 0 To dgOppoSquad.Rows.Count - 1
            If dgOppoSquad.Rows(i).Cells("Selected").Value Then
                intTotal += 1
            End If
        Next
        lblOppoSquad.Text = "Selected : " & intTotal
    End Sub

    ''' <summary>
    ''' Same anti-join as PopulateHomePlayers but keyed by m_guidOppoTeamID. It does not fetch the
    ''' injury flag, and the grid has no InitializeRow colouring, so Selected here is the fourth
    ''' column.
    ''' </summary>
    Private Sub PopulateOppoPlayers(ByVal blnSelect As Boolean)
        Dim dsData As New DataSet()
        Dim blnActive As Boolean = True
        Dim strSQL As String = ""

        Try
            ' Club(s) Data
            strSQL = "SELECT pPlayers.PlayerID, pPlayers.PlayerGuernseyNum, pPlayers.PlayerFullName " & _
                     "FROM pPlayers LEFT OUTER JOIN pGameDay ON pPlayers.PlayerID = pGameDay.PlayerID " & _
                     "WHERE(pGameDay.PlayerID Is NULL) AND (pPlayers.ClubID = @ClubID) AND (pPlayers.PlayerActive = @PlayerActive) " & _
                     "ORDER BY PlayerGuernseyNum"

            Using scnConn As New SqlClient.SqlConnection(gConnectionString)
                Dim scdComm As New SqlClient.SqlCommand(strSQL, scnConn)
                scnConn.Open()
                With scdComm
                    .Parameters.AddWithValue("@ClubID", m_guidOppoTeamID).Value = m_guidOppoTeamID
                    .Parameters.AddWithValue("@PlayerActive", blnActive).Value = blnActive
                End With

                Dim dadData As New SqlClient.SqlDataAdapter(scdComm)
                dadData.Fill(dsData, "pPlayers")
            End Using

            ' Add Boolean Column
            dsData.Tables(0).Columns.Add("Selected", blnSelect.GetType())
            For Each drLoop As DataRow In dsData.Tables(0).Rows
                drLoop.Item("Selected") = blnSelect
            Next

            ' Populate Grid
            dgOppoSquad.DataSource = dsData
            dgOppoSquad.ActiveRow = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Manual tick toggle for the opposition squad grid; only the Boolean Selected column reacts.
    ''' </summary>
    Private Sub dgOppoSquad_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles dgOppoSquad.ClickCell
        If e.Cell.Value.GetType().ToString = "System.Boolean" Then
            If e.Cell.Value = False Then
                e.Cell.Value = True
            Else
                e.Cell.Value = False
            End If
            ' Count
            Call Me.CountSelectedOppoPlayers()
            e.Cell.Activated = False
        End If
    End Sub

    ''' <summary>
    ''' Hides the player ID and leaves only the Select column editable.
    ''' </summary>
    Private Sub dgOppoSquad_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgOppoSquad.InitializeLayout
        dgOppoSquad.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded1Etched

        dgOppoSquad.DisplayLayout.Bands(0).Columns("PlayerID").Hidden = True

        dgOppoSquad.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").Header.Caption = "No."
        dgOppoSquad.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").Width = 50
        dgOppoSquad.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").CellActivation = Activation.NoEdit

        dgOppoSquad.DisplayLayout.Bands(0).Columns("PlayerFullName").Header.Caption = "Name"
        dgOppoSquad.DisplayLayout.Bands(0).Columns("PlayerFullName").CellActivation = Activation.NoEdit

        dgOppoSquad.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = "Select"
        dgOppoSquad.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Activation.AllowEdit
    End Sub
#End Region

#Region "Populate Data - Opposition Selected Players Grid"
    ''' <summary>
    ''' Deletes the game day and journal rows for each ticked opposition row by its GameDayID, then
    ''' rebuilds both opposition grids.
    ''' </summary>
    Private Sub btnOppoDeselect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOppoDeselect.Click
        For i As Integer = 0 To dgOppoSelected.Rows.Count - 1
            If dgOppoSelected.Rows(i).Cells("Selected").Value Then

                ' Remove Player
                clspGameDay.Delete(dgOppoSelected.Rows(i).Cells("GameDayID").Value)

                ' Remove GameDayJournal Player
                clspGameDayJournal.Delete(dgOppoSelected.Rows(i).Cells("GameDayID").Value)
            End If
        Next

        Thread.Sleep(100)

        Call Me.PopulateOppoPlayers(False)
        Call Me.PopulateOppoSelectedPlayers(False)
        Me.btnOppoSquadDeselect.Text = "Select All"
        Me.btnOppoSquadSelect.Text = "Select All"

        ' Count
        Call Me.CountSelectedOppoPlayers()
        Call Me.CountDeselectedOppoPlayers()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Counts all rows in the opposition selected grid, ticked or not.
    ''' </summary>
    Private Sub CountDeselectedOppoPlayers()
        lblOppoSelected.Text = "Players : " & dgOppoSelected.Rows.Count
    End Sub

    ''' <summary>
    ''' Loads the opposition club's active pGameDay rows with a Selected column set to blnSelect. As
    ''' in the home version there is no date filter.
    ''' </summary>
    Private Sub PopulateOppoSelectedPlayers(ByVal blnSelect As Boolean)
        Dim dsData As New DataSet()
        Dim blnActive As Boolean = True
        Dim strSQL As String = ""

        Try
            ' Club(s) Data
            strSQL = "SELECT pGameDay.GameDayID, pPlayers.PlayerID, pPlayers.PlayerGuernseyNum, pPlayers.PlayerFullName, pGameDay.GameDayIsActive " & _
                     "FROM pGameDay INNER JOIN pPlayers ON pGameDay.PlayerID = pPlayers.PlayerID " & _
                     "WHERE (pGameDay.GameDayIsActive = @GameDayIsActive) AND (pGameDay.ClubID = @ClubID) " & _
                     "ORDER BY pPlayers.PlayerGuernseyNum"

            Using scnConn As New SqlClient.SqlConnection(gConnectionString)
                Dim scdComm As New SqlClient.SqlCommand(strSQL, scnConn)
                scnConn.Open()
                With scdComm
                    .Parameters.AddWithValue("@ClubID", m_guidOppoTeamID).Value = m_guidOppoTeamID
                    .Parameters.AddWithValue("@GameDayIsActive", blnActive).Value = blnActive
                End With

                Dim dadData As New SqlClient.SqlDataAdapter(scdComm)
                dadData.Fill(dsData, "pGameDay")
            End Using

            ' Add Boolean Column
            dsData.Tables(0).Columns.Add("Selected", blnSelect.GetType())
            For Each drLoop As DataRow In dsData.Tables(0).Rows
                drLoop.Item("Selected") = blnSelect
            Next

            ' Populate Grid
            dgOppoSelected.DataSource = dsData
            dgOppoSelected.ActiveRow = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This grid gets no ClickCell toggle in this class, so its ticks change through the editable
    ''' Select column or its Select All button.
    ''' </summary>
    Private Sub dgOppoSelected_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgOppoSelected.InitializeLayout
        dgOppoSelected.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded1Etched

        dgOppoSelected.DisplayLayout.Bands(0).Columns("GameDayID").Hidden = True
        dgOppoSelected.DisplayLayout.Bands(0).Columns("PlayerID").Hidden = True

        dgOppoSelected.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").Header.Caption = "No."
        dgOppoSelected.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").Width = 50
        dgOppoSelected.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").CellActivation = Activation.NoEdit

        dgOppoSelected.DisplayLayout.Bands(0).Columns("PlayerFullName").Header.Caption = "Name"
        dgOppoSelected.DisplayLayout.Bands(0).Columns("PlayerFullName").CellActivation = Activation.NoEdit
        dgOppoSelected.DisplayLayout.Bands(0).Columns("GameDayIsActive").Hidden = True

        dgOppoSelected.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = "Select"
        dgOppoSelected.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Activation.AllowEdit
    End Sub
#End Region

    ''' <summary>
    ''' Clears game days whose date lies between the fixed lower bound in the SQL and 23:59:59 two
    ''' days before now. Journal rows are only marked inactive, while pGameDay rows are deleted.
    ''' Example: run on day D, the end bound is D-2 23:59:59, so rows dated D-1 or later survive.
    ''' </summary>
    Private Sub ResetSelectedPlayer()
        Dim strSQL As String

        Try
            ' Reset pGameDayJournal
            strSQL = "UPDATE pGameDayJournal SET GameDayIsActive = 0 WHERE (GameDayDate BETWEEN CONVERT(DATETIME, " & _
                     "'2012-01-01 00:00:00', 102) AND CONVERT(DATETIME, @EndDate, 102))"

            ' Each statement runs in its own Try with its own connection, so a failed journal
            ' update does not stop the pGameDay delete.
            Using scnConn As New SqlConnection(gConnectionString)
                scnConn.Open()

                Using scmDelete As New SqlCommand(strSQL, scnConn)
                    scmDelete.Parameters.AddWithValue("@EndDate", Format(Now.AddDays(-2), "yyyy-MM-dd") & " 23:59:59")
                    scmDelete.ExecuteNonQuery()
                End Using

                scnConn.Close()
            End Using
        Catch ex As Exception

        End Try

        Try
            ' Reset pGameDay
            strSQL = "DELETE FROM pGameDay WHERE (GameDayDate BETWEEN CONVERT(DATETIME, " & _
                     "'2012-01-01 00:00:00', 102) AND CONVERT(DATETIME, @EndDate, 102))"

            Using scnConn As New SqlConnection(gConnectionString)
                scnConn.Open()

                Using scmDelete As New SqlCommand(strSQL, scnConn)
                    scmDelete.Parameters.AddWithValue("@EndDate", Format(Now.AddDays(-2), "yyyy-MM-dd") & " 23:59:59")
                    scmDelete.ExecuteNonQuery()
                End Using

                scnConn.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves every active row in both tables to the picked date at 08:00:00, for all clubs, not
    ''' just the two on screen. Journal rows already made inactive by ResetSelectedPlayer keep their
    ''' dates.
    ''' </summary>
    Private Sub UpdateDate()
        Dim strSQL As String

        Try
            ' Update GameDayJournal
            strSQL = "UPDATE pGameDayJournal SET GameDayDate = CONVERT(DATETIME, @GameDayDate, 102) WHERE(GameDayIsActive = 1)"

            Using scnConn As New SqlConnection(gConnectionString)
                scnConn.Open()

                Using scmDelete As New SqlCommand(strSQL, scnConn)
                    ' Builds the text form, such as "yyyy-MM-dd 08:00:00" with the picked day
                    ' filled in, that the CONVERT in the SQL turns back into a DATETIME.
                    scmDelete.Parameters.AddWithValue("@GameDayDate", Format(dtGameDay.Value, "yyyy-MM-dd") & " 08:00:00")
                    scmDelete.ExecuteNonQuery()
                End Using

                scnConn.Close()
            End Using
        Catch ex As Exception

        End Try

        Try
            ' Update GameDay
            strSQL = "UPDATE pGameDay SET GameDayDate = CONVERT(DATETIME, @GameDayDate, 102) WHERE(GameDayIsActive = 1)"

            Using scnConn As New SqlConnection(gConnectionString)
                scnConn.Open()

                Using scmDelete As New SqlCommand(strSQL, scnConn)
                    scmDelete.Parameters.AddWithValue("@GameDayDate", Format(dtGameDay.Value, "yyyy-MM-dd") & " 08:00:00")
                    scmDelete.ExecuteNonQuery()
                End Using

                scnConn.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The reset runs before the date is set, so that the game days it clears
    ''' are not first moved to today by UpdateDate. The home club ID is loaded before the
    ''' combo and the home grids (both read m_guidHomeTeamID), and the combo is filled before the
    ''' opposition grids. Assigning dtGameDay.Value can raise dtGameDay_ValueChanged, which runs
    ''' UpdateDate against every active row.
    ''' </summary>
    Private Sub frmGameDaySetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsData As DataSet

        Me.lblHomeTeamName.Text = "Club Name : " & gstrHomeTeam
        ' The division gives a Double that is rounded to an Integer on assignment: a width of 801
        ' gives 400.5, which rounds to 400.
        SplitContainer1.SplitterDistance = SplitContainer1.Size.Width / 2
        SplitContainer2.SplitterDistance = (Me.grpHomeMain.Width - 5) / 2
        SplitContainer3.SplitterDistance = (Me.grpHomeMain.Width - 5) / 2

        ' Reset Players
        Call Me.ResetSelectedPlayer()

        Dim parGameDayGetActive(0) As SqlParameter
        parGameDayGetActive(0) = New SqlParameter("@GameDayIsActive", True)
        ' Takes the date of the first active game day left after the reset, so reopening the form
        ' shows the date already in use; with none it falls back to now.
        dsData = clspGameDay.GetRecord(parGameDayGetActive)
        If dsData.Tables(0).Rows.Count > 0 Then
            Me.dtGameDay.Value = dsData.Tables(0).Rows(0).Item("GameDayDate")
        Else
            Me.dtGameDay.Value = Now
        End If

        ' Home Logo
        Call Me.LoadImageLogoHome()

        ' Opposition - Combo
        Call Me.PopulateCombo()

        ' Home Team
        Call Me.PopulateHomePlayers(False)
        Call Me.PopulateHomeSelectedPlayers(False)

        ' If PopulateCombo selected an opposition, its ValueChanged handler has already counted
        ' that side. These calls also set the labels when no club was selected, because an unbound
        ' grid has zero rows.
        Call CountSelectedPlayers()
        CountDeselectPlayers()

        ' Opposition Team
        CountSelectedOppoPlayers()
        CountDeselectedOppoPlayers()
    End Sub

    ''' <summary>
    ''' Rejects only dates more than 24 hours before now. Example: at 10:00 on day D, a restored
    ''' game day of D-1 08:00 is earlier than D-1 10:00, so it is refused and replaced by now.
    ''' Setting Value re-raises this handler, which then passes the check and runs UpdateDate,
    ''' moving every active row to today.
    ''' </summary>
    Private Sub dtGameDay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtGameDay.ValueChanged
        If Me.dtGameDay.Value < Now.AddDays(-1) Then
            MessageBox.Show("Error - date selected is in the past. Please select a new date...", "Date Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Me.dtGameDay.Value = Now
        Else
            Call Me.UpdateDate()
        End If
    End Sub

    ''' <summary>
    ''' The caption doubles as the toggle state. Each press requeries the squad from the database
    ''' with every tick set or cleared, so any ticks made by hand are replaced.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        If Me.btnSelectAll.Text = "Select All" Then
            Me.btnSelectAll.Text = "Unselect All"
            Call Me.PopulateHomePlayers(True)
        Else
            Me.btnSelectAll.Text = "Select All"
            Call Me.PopulateHomePlayers(False)
        End If
        Call CountSelectedPlayers()
    End Sub

    ''' <summary>
    ''' Same caption-driven toggle for the home selected grid. The label counts rows, so it stays
    ''' the same after a toggle.
    ''' </summary>
    Private Sub btnTeamSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeamSelectAll.Click
        If Me.btnTeamSelectAll.Text = "Select All" Then
            Me.btnTeamSelectAll.Text = "Unselect All"
            Call Me.PopulateHomeSelectedPlayers(True)
        Else
            Me.btnTeamSelectAll.Text = "Select All"
            Call Me.PopulateHomeSelectedPlayers(False)
        End If
        Call CountDeselectPlayers()
    End Sub

    ''' <summary>
    ''' Caption-driven Select All toggle for the opposition squad; it requeries with
    ''' m_guidOppoTeamID and recounts the ticked rows.
    ''' </summary>
    Private Sub btnOppoSquadSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOppoSquadSelect.Click
        If Me.btnOppoSquadSelect.Text = "Select All" Then
            Me.btnOppoSquadSelect.Text = "Unselect All"
            Call Me.PopulateOppoPlayers(True)
        Else
            Me.btnOppoSquadSelect.Text = "Select All"
            Call Me.PopulateOppoPlayers(False)
        End If
        Call CountSelectedOppoPlayers()
    End Sub

    ''' <summary>
    ''' Caption-driven toggle for the opposition selected grid; it reloads that grid with every tick
    ''' set or cleared.
    ''' </summary>
    Private Sub btnOppoSquadDeselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOppoSquadDeselect.Click
        If Me.btnOppoSquadDeselect.Text = "Select All" Then
            Me.btnOppoSquadDeselect.Text = "Unselect All"
            Call Me.PopulateOppoSelectedPlayers(True)
        Else
            Me.btnOppoSquadDeselect.Text = "Select All"
            Call Me.PopulateOppoSelectedPlayers(False)
        End If
        Call CountDeselectedOppoPlayers()
    End Sub
End Class
