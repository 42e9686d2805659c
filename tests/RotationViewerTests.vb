Imports System.ComponentModel

''' <summary>
''' The rotation viewer following the setup screen through pConfigurations ("Quarter", "Synch",
''' the current play call, the column switches), and its Admin item.
''' </summary>
Public Class RotationViewerTests
    Implements IDisposable

    ''' <summary>
    ''' Holds every form opened through Open, so Dispose can close the ones a test leaves open.
    ''' </summary>
    Private ReadOnly lstOpened As New List(Of Form)

    Public Sub New()
        UseTestDatabase()
    End Sub

    ''' <summary>
    ''' Closed, not only disposed: FormClosing stops the viewer's timers, which would otherwise
    ''' tick on into the next test and take its "Synch".
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Skips forms already disposed, as the Admin tests leave their viewer disposed.
        For Each frm As Form In lstOpened.Where(Function(f) Not f.IsDisposed)
            frm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Registers the form before showing it, so Dispose reaches it even if Show fails, and returns
    ''' it with its own type so tests can reach its controls.
    ''' </summary>
    Private Function Open(Of T As Form)(ByVal frm As T) As T
        lstOpened.Add(frm)
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub RotationTick_FollowsTheQuarterThenTheColumnTheSetupScreenChanged()
        Dim guidRivers As Guid = AddClub("Rivers")
        ' An active game-day row for Rivers makes it the opposition named after Vs; its player ID
        ' points at no player.
        Exec("INSERT INTO pGameDay (GameDayID, ClubID, PlayerID, GameDayIsActive) VALUES (@ID, @Club, @Player, 1)",
             New SqlParameter("@ID", Guid.NewGuid()), New SqlParameter("@Club", guidRivers), New SqlParameter("@Player", Guid.NewGuid()))
        AddPlayer(gguidHomeTeamID, 3, "Three")
        AddPlayer(gguidHomeTeamID, 5, "Five")
        Using watcher As New MessageBoxWatcher
            Dim frmSetup As frmRotationSetup = Open(New frmRotationSetup(Nothing, 2, False))
            Dim frmViewer As frmRotationGameDay = Open(New frmRotationGameDay())
            ' The timer's handler is called at once rather than waiting for its interval, so each
            ' assert follows a known number of ticks.
            CallPrivate(frmViewer, "tmrRotation_Tick", Nothing, EventArgs.Empty)
            Assert.Equal("Q 2 Vs Rivers", frmViewer.lblQuarter.Text)
            Assert.NotNull(frmViewer.picTeamPlayer01.Image)
            ' No player sits in column 1 yet, so its first bench tile is empty.
            Assert.Null(frmViewer.picBench101.Image)

            ' A tile moved on the setup screen from the squad to column 1 ("Synch" = 1).
            CallPrivate(frmSetup, "UpdateLocation", 1, 99, 3, 1)
            ' The setup screen's reload tick runs before the viewer's, so the viewer sees both the
            ' move and its Synch.
            CallPrivate(frmSetup, "tmrReloadImage_Tick", Nothing, EventArgs.Empty)
            CallPrivate(frmViewer, "tmrRotation_Tick", Nothing, EventArgs.Empty)
            Assert.NotNull(frmViewer.picBench101.Image)
            ' Written back as a number the setup screen never writes, so the change reloads once.
            Assert.DoesNotContain(CDbl(clspConfigurations.GetValue("Synch")), {0.0, 1.0, 2.0, 3.0, 4.0, 22.0, 99.0})
            Assert.Equal(0, watcher.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FirstRotationTick_LoadsTheQuarterAtOnceWithoutTakingTheSynch()
        Dim guidRivers As Guid = AddClub("Rivers")
        Exec("INSERT INTO pGameDay (GameDayID, ClubID, PlayerID, GameDayIsActive) VALUES (@ID, @Club, @Player, 1)",
             New SqlParameter("@ID", Guid.NewGuid()), New SqlParameter("@Club", guidRivers), New SqlParameter("@Player", Guid.NewGuid()))
        ' Quarter 3 has a player in row 1 of column 1 while the Quarter setting says 2, so the
        ' tiles show which quarter was loaded.
        clspRotationSetup.Insert(3, AddPlayer(gguidHomeTeamID, 3, "Three"), 1, 1, "")
        clspConfigurations.Update("Quarter", 2, "Current Quarter")

        ' Change Screen hands the quarter on.
        Dim frmViewer As frmRotationGameDay = Open(New frmRotationGameDay(New Form, 3))
        CallPrivate(frmViewer, "tmrRotation_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("Q 3 Vs Rivers", frmViewer.lblQuarter.Text)
        Assert.NotNull(frmViewer.picTeamPlayer01.Image)
        Assert.NotNull(frmViewer.picBench101.Image)
        Assert.Equal("0", clspConfigurations.GetValue("Synch"))

        ' A viewer started by itself takes the quarter the setup screen last opened.
        Dim frmAlone As frmRotationGameDay = Open(New frmRotationGameDay())
        ' Without a quarter handed on, the Quarter setting decides, giving Q 2.
        CallPrivate(frmAlone, "tmrRotation_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("Q 2 Vs Rivers", frmAlone.lblQuarter.Text)
    End Sub

    <Fact>
    Public Sub PlayCallTick_ShowsAndFlashesThePlayPickedOnTheSetupScreen()
        clspPlayCall.Insert("Attack", True)
        clspPlayCall.Insert("Defend", True)
        Dim frmSetup As frmRotationSetup = Open(New frmRotationSetup(Nothing, 1, False))
        Dim frmViewer As frmRotationGameDay = Open(New frmRotationGameDay())
        ' The pick writes the current play, which the viewer's play-call tick reads into lblPlay.
        frmSetup.cmbPlayCall.Value = CType(Scalar("SELECT PlayCallID FROM pPlayCall WHERE PlayCallDescription = 'Defend'"), Guid)
        CallPrivate(frmViewer, "tmrPlayCall_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("Defend", frmViewer.lblPlay.Text)
        ' IsBusy is read right after the tick, so the flashing worker must still be running at
        ' that point.
        Assert.True(CType(GetPrivate(frmViewer, "_NewPlayChange"), BackgroundWorker).IsBusy)
    End Sub

    <Fact>
    Public Sub Admin_WritesModeAdminSetsRestartAndCloses()
        ' Mode is kept here and written back in Finally, and gblnRestart is reset, so later tests
        ' see neither change.
        Dim strMode As String = clsAppConfigSettings.ReadSetting("Mode")
        clsAppConfigSettings.WriteSetting("Mode", "Viewer")
        gblnRestart = False
        Try
            Dim frmViewer As frmRotationGameDay = Open(New frmRotationGameDay())
            ' In Viewer mode, with no parent, Admin writes Mode Admin, sets gblnRestart and closes
            ' the form, which disposes it.
            frmViewer.AdminToolStripMenuItem.PerformClick()
            Assert.Equal("Admin", clsAppConfigSettings.ReadSetting("Mode"))
            Assert.True(gblnRestart)
            Assert.True(frmViewer.IsDisposed)
        Finally
            clsAppConfigSettings.WriteSetting("Mode", strMode)
            gblnRestart = False
        End Try
    End Sub

    <Fact>
    Public Sub Admin_OnAViewerOpenedFromTheMainWindow_OnlyClosesIt()
        gblnRestart = False
        ' Opened from the main window with a parent and a quarter, Admin only closes the viewer
        ' and leaves gblnRestart False.
        Dim frmViewer As frmRotationGameDay = Open(New frmRotationGameDay(New Form, 1))
        frmViewer.AdminToolStripMenuItem.PerformClick()
        Assert.False(gblnRestart)
        Assert.True(frmViewer.IsDisposed)
    End Sub

    <Fact>
    Public Sub ColumnSwitch_SavesTheSettingHidesTheColumnAndTheNextLoadHonoursIt()
        Dim frmSetup As frmRotationSetup = Open(New frmRotationSetup(Nothing, 1, False))
        ' Unticking hides Column3 at once and stores the string "False" under
        ' RotationEnableColumn3.
        frmSetup.chkEnableColumn3.Checked = False
        Assert.False(frmSetup.Column3.Visible)
        Assert.Equal("False", clspConfigurations.GetValue("RotationEnableColumn3"))
        ' The viewer reads the same setting at load, and its own switch saves it back on.
        Dim frmViewer As frmRotationGameDay = Open(New frmRotationGameDay())
        Assert.False(frmViewer.chkEnableColumn3.Checked)
        Assert.False(frmViewer.Column3.Visible)
        ' Ticking the viewer's switch saves the setting on, so a setup screen opened next shows
        ' column 3 again.
        frmViewer.chkEnableColumn3.Checked = True
        Assert.True(frmViewer.Column3.Visible)
        Assert.True(Open(New frmRotationSetup(Nothing, 1, False)).Column3.Visible)
    End Sub

End Class
