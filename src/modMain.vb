''' <summary>
''' Start of the program: reads the settings, then runs the rotation viewer when Mode is "Viewer"
''' and the main window otherwise, again each time a closed window has set gblnRestart.
''' </summary>
Module modMain

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        Do
            gblnRestart = False
            gConnectionString = clsAppConfigSettings.ReadSetting("ConnectionString")
            gstrHomeTeam = clsAppConfigSettings.ReadSetting("HomeTeam")

            If clsAppConfigSettings.ReadSetting("Mode") = "Viewer" Then
                ' The main window looks the home club up at load; the viewer reads it from here.
                Dim ds As DataSet = clspClubs.GetDataSet(New SqlClient.SqlParameter("@ClubName", gstrHomeTeam))
                If ds.Tables(0).Rows.Count > 0 Then gguidHomeTeamID = CType(ds.Tables(0).Rows(0)("ClubID"), Guid)
                Application.Run(New frmRotationGameDay())
            Else
                Application.Run(New frmParent())
            End If
        Loop While gblnRestart
    End Sub

End Module
