Imports System.Data.SqlClient
''' <summary>
''' Administration screen with two tabs, one for play calls and one for rotation labels. Which
''' record a save applies to is held in fields that only a grid double-click or a matched
''' description sets. Each grid is reloaded after a save.
''' </summary>
Public Class frmAdministration

    'Stores the tab to be selected for the form
    Private intSelectTab As Integer

    ''' <summary>
    ''' The form has no border and opens maximized, so this menu item is the only way shown here to
    ''' close it.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    'Global variable storing the id of the selected play call.
    'Whenever the user selects a record in the grid, this variable stores its iD.
    Private m_PlayCallID As Guid

    'Global variable used in label tab to store the key of the configuration selected

    Private m_LabelKey As String

    'Global variable used in label tab to store the description of the configuration selected
    'This is specific to this form.
    Private m_strDescription As String

    'Constructor enables the caller to bring up a particular tab when the form loads.
    'We use this to call up the labels tab.
    Public Sub New(ByVal intTab As Integer)
        InitializeComponent()
        ' Stored and applied in Load, after InitializeComponent has built the tabs. 0 opens the
        ' play call tab and 1 opens the rotation label tab.
        intSelectTab = intTab
    End Sub

    'This method is used to populate all playcalls in the grid.
    Private Sub PopulatePlayCallDataGrid()
        ' Any failure while fetching or binding is swallowed without a message. The grid then
        ' keeps its previous data source.
        Try
            'Get the latest data
            dg.DataSource = clspPlayCall.GetDataSet()

            'This line ensures that the focus is not set to the first row in the grid
            dg.ActiveRow = Nothing

        Catch ex As Exception

        End Try
    End Sub

    'Event triggered when the user double clicks on a play call in the grid
    'We populated the play description in the text box for editing
    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow

        'Set the ID of the play call selected by the user
        m_PlayCallID = e.Row.Cells(0).Value

        'Populate the play call's description in the text box
        txtPlayDescription.Text = e.Row.Cells(1).Value

        'Populate whether play call is active or not
        chkIsActive.Checked = e.Row.Cells(2).Value

    End Sub

    'The grid is initialized
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        'Sets the border style of the grid
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        'Hide the play call key column
        dg.DisplayLayout.Bands(0).Columns("PlayCallID").Hidden = True

        'Set the caption
        dg.DisplayLayout.Bands(0).Columns("PlayCallDescription").Header.Caption = "Play Description"

        'Set the width
        dg.DisplayLayout.Bands(0).Columns("PlayCallDescription").Width = 300

        'Set the caption
        dg.DisplayLayout.Bands(0).Columns("PlayCallIsActive").Header.Caption = "Play Is Active"


    End Sub

    'User clicks on save after entering the play call description in the text box
    'Here we handle both edit and new play call insertion.
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click

        'If the user has entered play call description, then proceed. 
        If Not String.IsNullOrEmpty(txtPlayDescription.Text) Then

            'If the is no play selected in grid, then we consider this as a new play call entry
            If m_PlayCallID = Nothing Then

                'Pass the play call name to the select procedure and get all play calls 
                'matching the play call description
                Dim ds As DataSet = clspPlayCall.GetDataSet(New SqlParameter("@PlayCallDescription", txtPlayDescription.Text))

                'If the play description already exists, then do an update, 
                'else insert the play call
                If ds.Tables(0).Rows.Count <= 0 Then

                    'Insert the play call
                    clspPlayCall.Insert(txtPlayDescription.Text, chkIsActive.Checked)
                Else
                    ' Comparing a Guid to Nothing tests for Guid.Empty, so this branch runs only
                    ' when no play has been double-clicked or matched yet. When the typed
                    ' description already exists, the first matching row's ID is reused. That play
                    ' is then saved as active whatever the checkbox shows.
                    m_PlayCallID = ds.Tables(0).Rows(0)(0)
                    'Update the play call
                    clspPlayCall.Update(m_PlayCallID, txtPlayDescription.Text, True)

                End If
            Else
                'This condition occurs when we update the description of an existing play

                'Update the play call
                clspPlayCall.Update(m_PlayCallID, txtPlayDescription.Text, chkIsActive.Checked)

            End If

            'Refresh the play call grid
            PopulatePlayCallDataGrid()

            'The refreshed grid has no play selected, so the next save is a new play call entry
            m_PlayCallID = Nothing

        End If

    End Sub

    'This method is used to populate all labels in the grid.
    Private Sub PopulateLabelDataGrid()
        ' "Rotation Label" must match the stored configuration description exactly, or the grid
        ' stays empty. As with the play call grid, any failure is swallowed and the previous rows
        ' remain.
        Try

            'Pass the label nature to the procedure to get all labels of the nature.
            'In our case the nature is rotational labels.
            dgLabels.DataSource = clspConfigurations.GetDataSet(New SqlParameter("@pConfigurationDescription", "Rotation Label"))

            'This line ensures that the focus is not set to the first row in the grid
            dgLabels.ActiveRow = Nothing

        Catch ex As Exception

        End Try
    End Sub

    'Triggered when the user double clicks on the configuration in the grid.
    'We populate it in the text box and allow the user to edit it.
    Private Sub dgLabels_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dgLabels.DoubleClickRow

        'Get the configuration key and store it in a global variable. To be used when the configuration has to be edited
        m_LabelKey = e.Row.Cells(0).Value

        'Populate the configuration key in the label
        lblLabelDescription.Text = e.Row.Cells(0).Value

        'Populate the configuration value in the text box
        txtLabelDescription.Text = e.Row.Cells(1).Value

        'Get the configuration description from the grid and store it in a global variable. To be used when the configuration is edited.
        m_strDescription = e.Row.Cells(2).Value

    End Sub

    'This is the initalize layout event of the configuration grid. It is used to set the layout for the grid.
    Private Sub dgLabels_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgLabels.InitializeLayout

        'Sets the border style of the grid
        dgLabels.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        'Change the caption of the configuration key column
        dgLabels.DisplayLayout.Bands(0).Columns("pConfiurationKey").Header.Caption = "Label"

        'Set the width of the configuration key column
        dgLabels.DisplayLayout.Bands(0).Columns("pConfiurationKey").Width = 300

        'Change the caption of the configuration value column
        dgLabels.DisplayLayout.Bands(0).Columns("pConfigurtionValue").Header.Caption = "Description"

        'Set the width of the configuration value column
        dgLabels.DisplayLayout.Bands(0).Columns("pConfigurtionValue").Width = 300

        'Hide the configuration description column
        dgLabels.DisplayLayout.Bands(0).Columns("pConfigurationDescription").Hidden = True

    End Sub

    'Load event
    Private Sub frmAdministration_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'Display the requested tab
        Me.TabControl1.SelectedIndex = intSelectTab

        'Populate the play calls grid
        PopulatePlayCallDataGrid()

        'Populate the labels grid
        PopulateLabelDataGrid()
    End Sub

    'Triggered when the user clicks on save in the label tab
    Private Sub btnSaveLabel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveLabel.Click

        'If a record is selected then proceed
        If Not String.IsNullOrEmpty(m_LabelKey) Then

            'Update the configuration
            clspConfigurations.Update(m_LabelKey, txtLabelDescription.Text, m_strDescription)

            'Refresh the configution grid. 
            PopulateLabelDataGrid()
        End If

    End Sub

End Class
