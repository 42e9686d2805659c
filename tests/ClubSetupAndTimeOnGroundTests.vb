Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Time On Ground: a player's click moving them between bench and ground, and the reload showing
''' it. Club Setup: entering and editing the named club's players, and loading its logo.
''' </summary>
Public Class ClubSetupAndTimeOnGroundTests

    Public Sub New()
        UseTestDatabase()
    End Sub

    Private Shared Function OnGroundRow(ByVal guidPlayer As Guid) As Integer
        Return CInt(Scalar("SELECT TimeOnGroundRow FROM pTimeOnGround WHERE PlayerID = @ID", New SqlParameter("@ID", guidPlayer)))
    End Function

    <Fact>
    Public Sub TimeOnGround_ClickMovesThePlayerAndTheTickReloadsIt()
        Dim guidPlayer As Guid = AddPlayer(gguidHomeTeamID, 7, "Seven")
        Dim guidOppo As Guid = AddClub("Rivers")
        For Each guidRow As Guid() In {New Guid() {gguidHomeTeamID, guidPlayer}, New Guid() {guidOppo, AddPlayer(guidOppo, 9, "Nine")}}
            Exec("INSERT INTO pGameDay (ClubID, PlayerID, GameDayIsActive) VALUES (@Club, @Player, 1)", New SqlParameter("@Club", guidRow(0)), New SqlParameter("@Player", guidRow(1)))
        Next
        Using frm As New frmTimeOnGround
            frm.Show()
            Assert.Equal(1, frm.flpPlayers.Controls.Count)
            Dim uc As ucFieldRotationPlayer = frm.flpPlayers.Controls(0)
            Assert.Equal("Seven", uc.PlayerName)
            Assert.Equal("Bench", uc.PlayerStatus)
            Assert.Equal(99, OnGroundRow(guidPlayer))

            ' The click starts the count of the time since it, which ends with the tile.
            frm.tmrSynch.Enabled = False
            uc.btnPlayer.PerformClick()
            Dim dtEnd As Date = Now.AddSeconds(1.6)
            Do While Now < dtEnd
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.NotEqual("00:00", uc.lblTimeCurrentStatus.Text)
            Dim worker As ComponentModel.BackgroundWorker = GetPrivate(uc, "_TimeCounter")

            For Each strStatus As String In {"On Ground", "Bench"}
                uc.btnPlayer.PerformClick()
                Assert.Equal(If(strStatus = "Bench", 99, 1), OnGroundRow(guidPlayer))
                Assert.Equal("1", clspConfigurations.GetValue("TimeOnFieldSynch"))
                CallPrivate(frm, "tmrSynch_Tick", frm.tmrSynch, EventArgs.Empty)
                Assert.Equal("0", clspConfigurations.GetValue("TimeOnFieldSynch"))
                uc = frm.flpPlayers.Controls(0)
                Assert.Equal(strStatus, uc.PlayerStatus)
            Next
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM pTimeOnGround")))
            dtEnd = Now.AddSeconds(0.6)
            Do While Now < dtEnd
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.False(worker.IsBusy)
        End Using
    End Sub

    <Fact>
    Public Sub ColorPicker_AValueSetBeforeLoadIsSelectedAtLoad()
        Using frm As New Form, uc As New ucColorPicker
            ' The order a designer sets them in.
            uc.Value = Color.Red
            uc.ValueUnspecified = False
            frm.Controls.Add(uc)
            frm.Show()
            Assert.Equal(KnownColor.Red, uc.cmbColors.SelectedItem)
        End Using
    End Sub

    <Fact>
    Public Sub ClubSetup_SaveInsertsForTheNamedClubThenEditsTheDoubleClickedPlayer()
        Dim guidClub As Guid = AddClub("Rivers")
        gstrTeamName = "Rivers"
        Using frm As New frmClubSetup
            frm.Show()
            frm.txtGuernseyNum.Text = "5"
            frm.txtFullName.Text = "Sam Five"
            frm.ucColour.cmbColors.SelectedItem = KnownColor.Red
            frm.btnSave.PerformClick()
            Assert.Equal(1, frm.dg.Rows.Count)
            Assert.Equal("Red", Scalar("SELECT PlayerColour FROM pPlayers WHERE ClubID = @ID", New SqlParameter("@ID", guidClub)))

            frm.btnNew.PerformClick()
            CallPrivate(frm, "dg_DoubleClickRow", frm.dg, New DoubleClickRowEventArgs(frm.dg.Rows(0)))
            Assert.Equal("Sam Five", frm.txtFullName.Text)
            Assert.Equal("Red", frm.ucColour.Value.Name)
            frm.txtGuernseyNum.Text = "12"
            frm.ucColour.cmbColors.SelectedItem = KnownColor.Green
            frm.btnSave.PerformClick()
            Assert.Equal(1, frm.dg.Rows.Count)
            Assert.Equal(12, frm.dg.Rows(0).Cells("PlayerGuernseyNum").Value)
            Assert.Equal("Green", frm.dg.Rows(0).Cells("PlayerColour").Value)
        End Using
    End Sub

    <Fact>
    Public Sub ClubSetup_SaveRefusesAMissingNumberOrName()
        gstrTeamName = "Harbour Hawks"
        Using frm As New frmClubSetup, watcher As New MessageBoxWatcher
            frm.Show()
            frm.txtFullName.Text = "No Number"
            frm.btnSave.PerformClick()
            frm.txtGuernseyNum.Text = "3"
            frm.txtFullName.Text = " "
            frm.btnSave.PerformClick()
            Assert.Equal(2, watcher.Count)
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM pPlayers")))
        End Using
    End Sub

    ''' <summary>Clicks Load Logo and answers its file dialog with strFile, as the user would.</summary>
    Private Shared Sub LoadLogo(ByVal frm As frmClubSetup, ByVal strFile As String)
        Dim tmrAnswer As New Timer With {.Interval = 200}
        AddHandler tmrAnswer.Tick, Sub()
                                       Dim dlg As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = "Club Logo")
                                       If dlg Is Nothing Then Exit Sub
                                       tmrAnswer.Stop()
                                       dlg.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = strFile
                                       dlg.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                   End Sub
        tmrAnswer.Start()
        frm.btnLoadLogo.PerformClick()
        tmrAnswer.Dispose()
    End Sub

    <Fact>
    Public Sub ClubSetup_LoadLogoSavesTheChosenImageAndTheNextOpeningShowsIt()
        gstrTeamName = "Harbour Hawks"
        Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "club-logo-test.png")
        Using bmp As New Bitmap(30, 20)
            bmp.Save(strFile, Imaging.ImageFormat.Png)
        End Using
        Using frm As New frmClubSetup
            frm.Show()
            LoadLogo(frm, strFile)
            Assert.Equal(IO.File.ReadAllBytes(strFile), Scalar("SELECT ClubLogo FROM pClubs WHERE ClubName = 'Harbour Hawks'"))
            Assert.Equal(New Size(30, 20), frm.picLogo.Image.Size)
        End Using
        Using frm As New frmClubSetup
            frm.Show()
            Assert.Equal(New Size(30, 20), frm.picLogo.Image.Size)
        End Using
    End Sub

End Class
