Imports System.Reflection

''' <summary>
''' Points the program at the SQL Server stand-in that tests/run.sh starts (port TEST_SQL_PORT),
''' empties the tables between tests, and reaches the forms' private handlers as their events do.
''' </summary>
Module TestSupport

    ''' <summary>
    ''' Sets the globals the program reads (connection string, home team name and ID), then deletes
    ''' rows earlier tests left behind, so each test starts from the same data.
    ''' </summary>
    Public Sub UseTestDatabase()
        ' When TEST_SQL_PORT is unset, the If operator falls back to 1433, the usual SQL Server
        ' port.
        Dim strPort As String = If(Environment.GetEnvironmentVariable("TEST_SQL_PORT"), "1433")
        gConnectionString = "Data Source=127.0.0.1," & strPort & ";Initial Catalog=PlayersManager;User ID=sa;Password=test;"
        gstrHomeTeam = "Harbour Hawks"
        For Each strTable As String In {"pRotationSetup", "pGameDay", "pGameDayJournal", "pPlayers", "pPlayCall", "pJournal", "pTimeOnGround"}
            Exec("DELETE FROM " & strTable)
        Next
        ' The home club row is kept so the lookup at the end of this method still finds it; every
        ' other club is removed.
        Exec("DELETE FROM pClubs WHERE ClubName <> 'Harbour Hawks'")
        ' Turns every RotationEnableColumn setting on and resets both synch values to 0, so
        ' configuration changed by one test does not carry into the next.
        Exec("UPDATE pConfigurations SET pConfigurtionValue = 'True' WHERE pConfiurationKey LIKE 'RotationEnableColumn%'")
        Exec("UPDATE pConfigurations SET pConfigurtionValue = '0' WHERE pConfiurationKey IN ('Synch', 'TimeOnFieldSynch')")
        gguidHomeTeamID = CType(Scalar("SELECT ClubID FROM pClubs WHERE ClubName = 'Harbour Hawks'"), Guid)
    End Sub

    ''' <summary>
    ''' Opens a fresh connection for each call and closes it when the Using block ends; values
    ''' passed in params are bound by name rather than pasted into the SQL text.
    ''' </summary>
    Public Sub Exec(ByVal strSql As String, ByVal ParamArray params() As SqlParameter)
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand(strSql, scnConn)
            scdComm.Parameters.AddRange(params)
            scnConn.Open()
            scdComm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Works like Exec but returns the first column of the first row, or Nothing when the query
    ''' returns no rows.
    ''' </summary>
    Public Function Scalar(ByVal strSql As String, ByVal ParamArray params() As SqlParameter) As Object
        Using scnConn As New SqlConnection(gConnectionString)
            Dim scdComm As New SqlCommand(strSql, scnConn)
            scdComm.Parameters.AddRange(params)
            scnConn.Open()
            Return scdComm.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Inserts an active club under a new random ID and returns that ID so tests can add players to
    ''' it.
    ''' </summary>
    Public Function AddClub(ByVal strName As String) As Guid
        Dim guidClub As Guid = Guid.NewGuid()
        Exec("INSERT INTO pClubs (ClubID, ClubName, ClubActive) VALUES (@ID, @Name, 1)", New SqlParameter("@ID", guidClub), New SqlParameter("@Name", strName))
        Return guidClub
    End Function

    ''' <summary>
    ''' The one name fills both the full and abbreviated name columns; each player starts active and
    ''' uninjured, coloured Blue unless a colour is given.
    ''' </summary>
    Public Function AddPlayer(ByVal guidClub As Guid, ByVal intNumber As Integer, ByVal strName As String, Optional ByVal strColour As String = "Blue") As Guid
        Dim guidPlayer As Guid = Guid.NewGuid()
        Exec("INSERT INTO pPlayers (PlayerID, ClubID, PlayerGuernseyNum, PlayerFullName, PlayerAbbrName, PlayerActive, PlayerIsInjured, PlayerColour) " &
             "VALUES (@ID, @Club, @Num, @Name, @Name, 1, 0, @Colour)",
             New SqlParameter("@ID", guidPlayer), New SqlParameter("@Club", guidClub), New SqlParameter("@Num", intNumber),
             New SqlParameter("@Name", strName), New SqlParameter("@Colour", strColour))
        Return guidPlayer
    End Function

    ''' <summary>Runs a form's private handler or method, as its event or caller would.</summary>
    Public Function CallPrivate(ByVal obj As Object, ByVal strName As String, ByVal ParamArray args() As Object) As Object
        ' Looks up instance methods, public or private, by name only, so an overloaded name makes
        ' GetMethod throw, and an unknown name leaves mi as Nothing.
        Dim mi As MethodInfo = obj.GetType().GetMethod(strName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            Return mi.Invoke(obj, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Public Function GetPrivate(ByVal obj As Object, ByVal strName As String) As Object
        ' Reads an instance field by name, such as a form's private control or state variable.
        Return obj.GetType().GetField(strName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(obj)
    End Function

End Module

''' <summary>
''' Closes the message boxes a screen shows while it is watched, and counts them, so that a
''' refusal can be asserted instead of waiting for a click.
''' </summary>
Public Class MessageBoxWatcher
    Implements IDisposable

    Public Property Count As Integer
    ''' <summary>
    ''' Polling starts as soon as the watcher is constructed, every 100 ms; ticks run on the UI
    ''' thread while messages are pumped, including while a modal box is open.
    ''' </summary>
    Private WithEvents tmrWatch As New Timer With {.Interval = 100, .Enabled = True}

    Private Sub tmrWatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrWatch.Tick
        ' ToList copies the open forms first, because closing one inside the loop would change
        ' Application.OpenForms while it is being enumerated.
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If frm.GetType().Name.Contains("MessageBox") Then
                Count += 1
                frm.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stops the polling; boxes shown after disposal stay open and are not counted.
        tmrWatch.Dispose()
    End Sub

End Class
