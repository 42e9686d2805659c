Imports System.Data.SqlClient

''' <summary>
''' Data access for table pRotationSetup. A record places a player at (row, column) of a quarter's
''' rotation; column 99 is the squad.
''' </summary>
Public Class clspRotationSetup

    ''' <summary>
    ''' True if the quarter has any record in the column.
    ''' </summary>
    Public Shared Function CheckDataInTable(ByVal intQuarter As Integer, ByVal intColumn As Integer) As Boolean
        ' COUNT(*) yields one row even when nothing matches, so ExecuteScalar returns 0 rather
        ' than Nothing and CInt always has a number to convert. The same holds in
        ' CheckPlayerOnTeam.
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT COUNT(*) FROM pRotationSetup WHERE RotationSetupQuarter = @RotationSetupQuarter AND RotationSetupColumn = @RotationSetupColumn", scnConn)
            scdComm.Parameters.AddWithValue("@RotationSetupQuarter", intQuarter)
            scdComm.Parameters.AddWithValue("@RotationSetupColumn", intColumn)
            scnConn.Open()
            Return CInt(scdComm.ExecuteScalar()) > 0
        End Using
    End Function

    ''' <summary>
    ''' True if the player already has a record in the quarter's column.
    ''' </summary>
    Public Shared Function CheckPlayerOnTeam(ByVal intQuarter As Integer, ByVal intColumn As Integer, ByVal guidPlayerID As Guid) As Boolean
        ' Insert does no such check itself, so calling this first is how a caller keeps a player
        ' from appearing twice in one quarter's column. Records in other columns or quarters are
        ' not counted.
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT COUNT(*) FROM pRotationSetup WHERE RotationSetupQuarter = @RotationSetupQuarter AND RotationSetupColumn = @RotationSetupColumn AND PlayerID = @PlayerID", scnConn)
            scdComm.Parameters.AddWithValue("@RotationSetupQuarter", intQuarter)
            scdComm.Parameters.AddWithValue("@RotationSetupColumn", intColumn)
            scdComm.Parameters.AddWithValue("@PlayerID", guidPlayerID)
            scnConn.Open()
            Return CInt(scdComm.ExecuteScalar()) > 0
        End Using
    End Function

    ''' <summary>
    ''' The row is stored as given: records already at that row or below are not shifted, so two
    ''' records can share a slot until SortOrder or an Update renumbers them.
    ''' </summary>
    Public Shared Sub Insert(ByVal intQuarter As Integer, ByVal guidPlayerID As Guid, ByVal intRow As Integer, ByVal intColumn As Integer, ByVal strNote As String)
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("INSERT INTO pRotationSetup (RotationSetupID, RotationSetupQuarter, PlayerID, RotationSetupRow, RotationSetupColumn, RotationNote) " &
                                          "VALUES (@RotationSetupID, @RotationSetupQuarter, @PlayerID, @RotationSetupRow, @RotationSetupColumn, @RotationNote)", scnConn)
            With scdComm.Parameters
                .AddWithValue("@RotationSetupID", Guid.NewGuid())
                .AddWithValue("@RotationSetupQuarter", intQuarter)
                .AddWithValue("@PlayerID", guidPlayerID)
                .AddWithValue("@RotationSetupRow", intRow)
                .AddWithValue("@RotationSetupColumn", intColumn)
                ' A Nothing note is written as NULL; CObj gives the If operator an Object operand
                ' so a String and DBNull share one result type.
                .AddWithValue("@RotationNote", If(CObj(strNote), DBNull.Value))
            End With
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The quarter's records in the column with their players, in row order.
    ''' </summary>
    Public Shared Function GetDataSet(ByVal intQuarter As Integer, ByVal intColumn As Integer) As DataSet
        Dim dsData As New DataSet
        Using scnConn As New SqlConnection(gConnectionString)
            ' The inner join leaves out any record whose PlayerID has no pPlayers row.
            ' RotationSetupRow itself is not selected, so a caller gets each record's row only
            ' from its position in the table.
            Dim scdComm As New SqlCommand("SELECT pRotationSetup.RotationSetupID, pRotationSetup.PlayerID, pPlayers.PlayerGuernseyNum, pPlayers.PlayerAbbrName, pPlayers.PlayerColour, pRotationSetup.RotationNote " &
                                          "FROM pRotationSetup INNER JOIN pPlayers ON pRotationSetup.PlayerID = pPlayers.PlayerID " &
                                          "WHERE pRotationSetup.RotationSetupQuarter = @RotationSetupQuarter AND pRotationSetup.RotationSetupColumn = @RotationSetupColumn " &
                                          "ORDER BY pRotationSetup.RotationSetupRow", scnConn)
            scdComm.Parameters.AddWithValue("@RotationSetupQuarter", intQuarter)
            scdComm.Parameters.AddWithValue("@RotationSetupColumn", intColumn)
            Dim dadData As New SqlDataAdapter(scdComm)
            dadData.Fill(dsData, "pRotationSetup")
        End Using
        Return dsData
    End Function

    ''' <summary>
    ''' Returns every column of the record in a table named pRotationSetup. An unknown ID gives an
    ''' empty table, not Nothing, so callers test Rows.Count before reading Rows(0).
    ''' </summary>
    Public Shared Function GetRecord(ByVal guidRotationSetupID As Guid) As DataSet
        Dim dsData As New DataSet
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT * FROM pRotationSetup WHERE RotationSetupID = @RotationSetupID", scnConn)
            scdComm.Parameters.AddWithValue("@RotationSetupID", guidRotationSetupID)
            Dim dadData As New SqlDataAdapter(scdComm)
            dadData.Fill(dsData, "pRotationSetup")
        End Using
        Return dsData
    End Function

    ''' <summary>
    ''' The RotationSetupID at (row, column) of the quarter, Guid.Empty for an empty slot.
    ''' </summary>
    Public Shared Function GetIDFromLocation(ByVal intQuarter As Integer, ByVal intRow As Integer, ByVal intColumn As Integer) As Guid
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT RotationSetupID FROM pRotationSetup WHERE RotationSetupQuarter = @RotationSetupQuarter AND RotationSetupRow = @RotationSetupRow AND RotationSetupColumn = @RotationSetupColumn", scnConn)
            scdComm.Parameters.AddWithValue("@RotationSetupQuarter", intQuarter)
            scdComm.Parameters.AddWithValue("@RotationSetupRow", intRow)
            scdComm.Parameters.AddWithValue("@RotationSetupColumn", intColumn)
            scnConn.Open()
            ' The first row only.
            Dim objID As Object = scdComm.ExecuteScalar()
            ' Nothing comes back when the slot has no record; DBNull would mean a matching record
            ' whose ID column is NULL. Either way the caller sees Guid.Empty.
            If objID Is Nothing OrElse objID Is DBNull.Value Then Return Guid.Empty
            Return CType(objID, Guid)
        End Using
    End Function

    ''' <summary>
    ''' Overwrites every field of the record.
    ''' </summary>
    Public Shared Sub Update(ByVal guidRotationSetupID As Guid, ByVal intQuarter As Integer, ByVal guidPlayerID As Guid, ByVal intRow As Integer, ByVal intColumn As Integer, ByVal strNote As String)
        ' Moving a record this way changes only its own row and column; the records it lands among
        ' or leaves behind keep their numbers until SortOrder closes them up. An unknown ID
        ' updates nothing and raises no error.
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("UPDATE pRotationSetup SET RotationSetupQuarter = @RotationSetupQuarter, PlayerID = @PlayerID, RotationSetupRow = @RotationSetupRow, " &
                                          "RotationSetupColumn = @RotationSetupColumn, RotationNote = @RotationNote WHERE RotationSetupID = @RotationSetupID", scnConn)
            With scdComm.Parameters
                .AddWithValue("@RotationSetupQuarter", intQuarter)
                .AddWithValue("@PlayerID", guidPlayerID)
                .AddWithValue("@RotationSetupRow", intRow)
                .AddWithValue("@RotationSetupColumn", intColumn)
                .AddWithValue("@RotationNote", If(CObj(strNote), DBNull.Value))
                .AddWithValue("@RotationSetupID", guidRotationSetupID)
            End With
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Sets only the columns the parameters name (SET col = @col, ...).
    ''' </summary>
    Public Shared Sub Update(ByVal guidRotationSetupID As Guid, ByVal ParamArray params() As SqlParameter)
        UpdateColumns("pRotationSetup", "RotationSetupID", guidRotationSetupID, params)
    End Sub

    ''' <summary>
    ''' Called once the moved record already sits at (intToRow, intColumn): renumbers the quarter's
    ''' other records in the column 1, 2, ... in their present order, skipping intToRow, so the
    ''' moved record keeps intToRow and the rest close up around it. intFromRow is not needed.
    ''' </summary>
    Public Shared Sub SortOrder(ByVal intQuarter As Integer, ByVal intColumn As Integer, ByVal guidRotationSetupID As Guid, ByVal intFromRow As Integer, ByVal intToRow As Integer)
        ' Worked case: A, B, C, D sit at rows 1 to 4 and D has been moved to row 2 by an Update.
        ' The select excludes D and reads A1, B2, C3. The loop keeps A at 1, skips 2, sets B to 3
        ' and C to 4, leaving A1, D2, B3, C4.
        Dim dsData As New DataSet
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand("SELECT RotationSetupID, RotationSetupRow FROM pRotationSetup WHERE RotationSetupQuarter = @RotationSetupQuarter " &
                                          "AND RotationSetupColumn = @RotationSetupColumn AND RotationSetupID <> @RotationSetupID ORDER BY RotationSetupRow", scnConn)
            scdComm.Parameters.AddWithValue("@RotationSetupQuarter", intQuarter)
            scdComm.Parameters.AddWithValue("@RotationSetupColumn", intColumn)
            scdComm.Parameters.AddWithValue("@RotationSetupID", guidRotationSetupID)
            Dim dadData As New SqlDataAdapter(scdComm)
            ' Fill opens the closed connection for the select and closes it again, which is why it
            ' is opened explicitly below before the updates run.
            dadData.Fill(dsData, "pRotationSetup")

            scdComm.CommandText = "UPDATE pRotationSetup SET RotationSetupRow = @RotationSetupRow WHERE RotationSetupID = @RotationSetupID"
            ' The same command is reused for the updates; clearing drops the three select
            ' parameters so only the two the update names are sent.
            scdComm.Parameters.Clear()
            ' Typed parameters are created once and only their values change per row, so one
            ' command serves every update in the loop.
            Dim parRow As SqlParameter = scdComm.Parameters.Add("@RotationSetupRow", SqlDbType.Int)
            Dim parID As SqlParameter = scdComm.Parameters.Add("@RotationSetupID", SqlDbType.UniqueIdentifier)
            ' intRow is the last row number handed out, so the first record gets 1.
            Dim intRow As Integer = 0
            scnConn.Open()
            For Each drLoop As DataRow In dsData.Tables(0).Rows
                intRow += 1
                ' A single skip suffices because the moved record fills only one slot. If intToRow
                ' is 0 or beyond the last number handed out, no skip happens and the others are
                ' numbered 1, 2, ... straight through.
                If intRow = intToRow Then intRow += 1
                ' Only records whose number actually changes are written, so records above the
                ' moved one usually cost no update.
                If CInt(drLoop("RotationSetupRow")) <> intRow Then
                    parRow.Value = intRow
                    parID.Value = drLoop("RotationSetupID")
                    ' Each update runs on its own with no transaction, so a failure partway leaves
                    ' the column partly renumbered.
                    scdComm.ExecuteNonQuery()
                End If
            Next
        End Using
    End Sub

End Class
