''' <summary>
''' Hosts the main window: a collapsible Infragistics explorer-bar menu on the left and one embedded
''' child form in the right split panel. On load it finds the home club's ID from gstrHomeTeam, sets
''' null injury flags to 0 in the database, then builds the menu. A menu click closes the previous
''' child form and opens the one chosen by the item's group key and item key. Quarter and team
''' choices pass to those forms through the globals gintQuarter and gstrTeamName. Tool-strip items
''' toggle the menu, open a separate rotation window, or flag a restart and close.
''' </summary>
Public Class frmParent

    ''' <summary>
    ''' Builds four groups in display order. Items are added by looking up the group Key, and
    ''' MainMenu_ItemClick compares the same strings, so Text, Key and those comparisons must stay
    ''' in step. Item keys are unique only within a group: Game Day uses 1 to 4 for quarters and 5
    ''' for Time On Ground, Game Day Setup uses 0 for team selection and 1 to 4 for quarters, and
    ''' Administration uses 0 and 1. Any exception stops the build, leaving the groups already
    ''' added, and shows a message.
    ''' </summary>
    Private Function PopulateMenuList() As System.Guid

        Dim ds As New DataSet
        Dim instancebmp As Bitmap
        Dim imgLogo As Image = Nothing
        Dim strClubName As String
        ' Every fixed item loads its own Bitmap from this one file; if the file is missing, the
        ' Bitmap constructor throws and the Catch ends the build.
        Dim strPath As String = Application.StartupPath & "/Images/" & "Harbour Hawks.bmp"

        Try

            Dim gdGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            Dim sgdGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            Dim adminGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            Dim btnGD As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
            Dim btnAdmin As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
            Dim btnSetup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
            Dim btnClub As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
            Dim btnRTG As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem

            Dim i As Integer
            Dim j As Integer

            'Create Game Day Item
            gdGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            gdGroup.Text = "Game Day"
            gdGroup.Key = "Game Day"
            Me.MainMenu.Groups.Add(gdGroup)
            instancebmp = New Bitmap(strPath, True)

            'Create Game Day Quarters
            For i = 1 To 4
                btnGD = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
                btnGD.Key = CStr(i)
                btnGD.Text = "Rotation View - Q " & i
                instancebmp = New Bitmap(strPath, True)
                btnGD.Settings.AppearancesSmall.Appearance.Image = instancebmp
                btnGD.Settings.AppearancesLarge.Appearance.Image = instancebmp
                Me.MainMenu.Groups.Item("Game Day").Items.Add(btnGD)
            Next

            btnRTG = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
            btnRTG.Key = CStr(5)
            btnRTG.Text = "Time On Ground"
            instancebmp = New Bitmap(strPath, True)
            btnRTG.Settings.AppearancesSmall.Appearance.Image = instancebmp
            btnRTG.Settings.AppearancesLarge.Appearance.Image = instancebmp
            Me.MainMenu.Groups.Item("Game Day").Items.Add(btnRTG)

            'Create Game Day Setup Item
            sgdGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            sgdGroup.Text = "Game Day Setup"
            sgdGroup.Key = "Game Day Setup"
            Me.MainMenu.Groups.Add(sgdGroup)

            btnSetup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
            btnSetup.Key = CStr(0)
            btnSetup.Text = "Select Team"
            instancebmp = New Bitmap(strPath, True)
            btnSetup.Settings.AppearancesSmall.Appearance.Image = instancebmp
            btnSetup.Settings.AppearancesLarge.Appearance.Image = instancebmp
            Me.MainMenu.Groups.Item("Game Day Setup").Items.Add(btnSetup)

            'Create Game Day Quarters Setups
            For j = 1 To 4
                btnSetup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
                btnSetup.Key = CStr(j)
                btnSetup.Text = "Rotation Setup - Q " & j
                instancebmp = New Bitmap(strPath, True)
                btnSetup.Settings.AppearancesSmall.Appearance.Image = instancebmp
                btnSetup.Settings.AppearancesLarge.Appearance.Image = instancebmp
                Me.MainMenu.Groups.Item("Game Day Setup").Items.Add(btnSetup)
            Next

            'Create Clubs Setup Items
            gdGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            gdGroup.Text = "Clubs Setup"
            gdGroup.Key = "Clubs Setup"
            Me.MainMenu.Groups.Add(gdGroup)


            'add clubsactive only...19.4.2009
            Dim args(0) As SqlClient.SqlParameter
            ' Only clubs with ClubActive true are requested; an empty result leaves the Clubs
            ' Setup group with no items.
            args(0) = New SqlClient.SqlParameter("@ClubActive", True)
            ds = clspClubs.GetDataSet(args)

            If ds.Tables(0).Rows.Count > 0 Then
                Dim dv As DataView = ds.Tables(0).DefaultView
                ' Sorting the default view lists clubs alphabetically without reordering the table
                ' itself.
                dv.Sort = "ClubName"

                For j = 0 To dv.Count - 1
                    strClubName = dv(j)("ClubName")
                    ' A null logo leaves the item without an image; imgLogo is reset on each pass,
                    ' so one club's logo never carries over to the next.
                    If Not (dv(j)("ClubLogo") Is DBNull.Value) Then
                        imgLogo = clsHelpers.ByteArrayToBitmap(CType(dv(j)("ClubLogo"), Byte()))
                    Else
                        imgLogo = Nothing
                    End If

                    btnClub = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
                    ' The club name is the key because ItemClick passes it on as gstrTeamName; two
                    ' active clubs with the same name would share a key here.
                    btnClub.Key = dv(j)("ClubName").ToString
                    btnClub.Text = dv(j)("ClubName")

                    If imgLogo Is Nothing = False Then
                        btnClub.Settings.AppearancesSmall.Appearance.Image = imgLogo
                        btnClub.Settings.AppearancesLarge.Appearance.Image = imgLogo
                    End If
                    Me.MainMenu.Groups.Item("Clubs Setup").Items.Add(btnClub)
                Next

            End If

            'Create Administration Item
            adminGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            adminGroup.Text = "Administration"
            adminGroup.Key = "Administration"
            Me.MainMenu.Groups.Add(adminGroup)

            btnAdmin = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
            btnAdmin.Key = CStr(0)
            btnAdmin.Text = "Play Call"
            instancebmp = New Bitmap(strPath, True)
            btnAdmin.Settings.AppearancesSmall.Appearance.Image = instancebmp
            btnAdmin.Settings.AppearancesLarge.Appearance.Image = instancebmp
            Me.MainMenu.Groups.Item("Administration").Items.Add(btnAdmin)

            btnAdmin = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
            btnAdmin.Key = CStr(1)
            btnAdmin.Text = "Rotation - Label Name "
            instancebmp = New Bitmap(strPath, True)
            btnAdmin.Settings.AppearancesSmall.Appearance.Image = instancebmp
            btnAdmin.Settings.AppearancesLarge.Appearance.Image = instancebmp
            Me.MainMenu.Groups.Item("Administration").Items.Add(btnAdmin)

            Me.MainMenu.Refresh()
        Catch ex As Exception
            MessageBox.Show("PopulateMenuList - " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Child forms opened since the last menu click; each click resets it to 0 and then adds at
    ''' most 1, so it is only ever 0 or 1.
    ''' </summary>
    Private m_ChildFormNumber As Integer

    Private Sub MainMenu_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles MainMenu.ItemClick

        Dim strItem As String
        Dim I As Integer

        ' Get rid of any "extra" forms...
        For I = 0 To m_ChildFormNumber - 1
            ' The loop bound is fixed on entry, and the counter is at most 1, so this closes the
            ' previous child form in frm once, leaving Panel2 for the form opened below.
            frm.Close()
            m_ChildFormNumber = 0
        Next

        Try
            ' Dispatch is by group key, then item key; item keys are strings, and comparing them
            ' with integers converts them numerically, so key "5" = 5 is true.
            strItem = e.Item.Group.Key
            If strItem = "Game Day" Then

                If e.Item.Key = 5 Then
                    frm = New frmTimeOnGround
                    ' A Form must have TopLevel set to False before it can be parented to a
                    ' control; Panel2 then hosts it inside this window.
                    frm.TopLevel = False
                    frm.Parent = Me.SplitContainer1.Panel2
                    m_ChildFormNumber += 1
                    frm.Text = "TimeOnGround"
                    frm.Show()
                Else
                    ' The quarter is stored globally as well as passed in. For example, Rotation
                    ' View - Q 3 has key "3", so gintQuarter becomes 3 and the form opens with
                    ' True, while the Game Day Setup item with the same key opens it with False.
                    gintQuarter = e.Item.Key
                    frm = New frmRotationSetup(Me, gintQuarter, True)
                    frm.TopLevel = False
                    frm.Parent = Me.SplitContainer1.Panel2
                    m_ChildFormNumber += 1
                    frm.Text = "Rotation Setup"
                    frm.Show()
                End If
            ElseIf strItem = "Game Day Setup" Then

                If e.Item.Key = 0 Then
                    frm = New frmGameDaySetup
                    frm.TopLevel = False
                    frm.Parent = Me.SplitContainer1.Panel2
                    m_ChildFormNumber += 1
                    frm.Text = "Game Day Setup"
                    frm.Show()
                Else
                    gintQuarter = e.Item.Key
                    frm = New frmRotationSetup(Me, gintQuarter, False)
                    frm.TopLevel = False
                    frm.Parent = Me.SplitContainer1.Panel2
                    m_ChildFormNumber += 1
                    frm.Text = "Rotation Setup"
                    frm.Show()
                End If

            ElseIf strItem = "Clubs Setup" Then
                ' The club name reaches the club form only through gstrTeamName, so it is set
                ' before the form is created.
                gstrTeamName = e.Item.Key
                frm = New frmClubSetup
                frm.TopLevel = False
                frm.Parent = Me.SplitContainer1.Panel2
                m_ChildFormNumber += 1
                frm.Text = "Club Setup"
                frm.Show()

            ElseIf strItem = "Administration" Then

                ' The item key, 0 for Play Call or 1 for Rotation - Label Name, is passed to the
                ' form as an integer.
                frm = New frmAdministration(CInt(e.Item.Key))
                frm.TopLevel = False
                frm.Parent = Me.SplitContainer1.Panel2
                m_ChildFormNumber += 1
                frm.Text = "Administration"
                frm.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ClearPlayerInjuryNull()

        Dim strSQL As String
        Try

            ' Turns every NULL injury flag into 0 so later reads see a definite value, while rows
            ' already set are untouched; any database error is ignored and loading continues.
            strSQL = "UPDATE pPlayers SET PlayerIsInjured = 0 WHERE(PlayerIsInjured IS NULL)"

            Using con As New SqlClient.SqlConnection(gConnectionString)
                con.Open()
                Using com As New SqlClient.SqlCommand(strSQL, con)
                    com.ExecuteNonQuery()
                End Using
                con.Close()
            End Using


        Catch ex As Exception

        Finally

        End Try


    End Sub

    Private Sub frmParent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ds As DataSet

        Me.Text = "HH Game Day - Ver:2.4"
        Try
            Dim args(0) As SqlClient.SqlParameter
            args(0) = New SqlClient.SqlParameter("@ClubName", gstrHomeTeam)
            ' Rows(0) throws if no club matches gstrHomeTeam. The Catch then skips the injury
            ' cleanup and the menu build, leaving the side menu empty, and shows the error.
            ds = clspClubs.GetDataSet(args)

            ' If() substitutes an empty Guid only when the field is Nothing; the result is kept in
            ' the global gguidHomeTeamID.
            gguidHomeTeamID = CType(If(ds.Tables(0).Rows(0)("ClubID"), New Guid), Guid)

            ' The cleanup and the menu build run only after the home club is found, since any
            ' earlier exception jumps straight to the Catch.
            ClearPlayerInjuryNull()

            PopulateMenuList()

        Catch ex As Exception
            MessageBox.Show("frmParent_Load - " & ex.Message)
        End Try

    End Sub

    

    ''' <summary>
    ''' The single embedded child form shown in Panel2; each menu click closes it and replaces it.
    ''' </summary>
    Private frm As Form


    Private Sub GameRotationalScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameRotationalScreenToolStripMenuItem.Click
        Dim frm2 As Form
        ' Opens a separate top-level window for the quarter last chosen through the menu; it is
        ' not kept in frm, so menu clicks never close it.
        frm2 = New frmRotationGameDay(Me, gintQuarter)
        frm2.Show()
    End Sub

    Private Sub HideMenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideMenuToolStripMenuItem.Click

        ' The caption is the only record of the menu state: "Show Menu" means the left panel is
        ' collapsed. DoEvents lets the layout change paint before the handler returns.
        If HideMenuToolStripMenuItem.Text = "Show Menu" Then
            Me.HideMenuToolStripMenuItem.Text = "Hide Menu"
            Me.SplitContainer1.Panel1Collapsed = False
            System.Windows.Forms.Application.DoEvents()
        Else
            Me.HideMenuToolStripMenuItem.Text = "Show Menu"
            Me.SplitContainer1.Panel1Collapsed = True
            System.Windows.Forms.Application.DoEvents()
        End If

    End Sub

    Private Sub ViewerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewerToolStripMenuItem.Click

        ' Saves Mode as Viewer, then sets gblnRestart and closes this window.
        Call clsAppConfigSettings.WriteSetting("Mode", "Viewer")

        gblnRestart = True
        Me.Close()

    End Sub

    Private Sub DatabaseConnectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseConnectionToolStripMenuItem.Click

        ' This local frm hides the field of the same name, so the embedded child form is
        ' untouched. Only a Yes result flags a restart and closes the window, and the dialog is
        ' disposed on both paths.
        Dim frm As New frmDatabaseConnection("")
        Dim dres As DialogResult

        dres = frm.ShowDialog

        If dres = System.Windows.Forms.DialogResult.Yes Then
            gblnRestart = True
            MessageBox.Show("Application will need to restart for changes to take affect...")
            frm.Dispose()
            Me.Close()
        Else
            frm.Dispose()
        End If

    End Sub
End Class
