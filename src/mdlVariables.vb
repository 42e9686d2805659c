''' <summary>
''' Global values shared by every form. Sub Main fills the connection string and home team from
''' the settings; the forms set the rest.
''' </summary>
Module mdlVariables

    Public gConnectionString As String
    Public gstrHomeTeam As String
    Public gstrTeamName As String
    Public gguidHomeTeamID As Guid
    Public gintQuarter As Integer
    Public gblnRestart As Boolean
    Public gstrImageBlue As String
    Public gstrImageRed As String
    Public gstrImageGreen As String

End Module
