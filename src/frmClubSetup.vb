Imports System.Data.SqlClient
''' <summary>
''' Setup of the club named gstrTeamName (set by frmParent before the form is created): its logo
''' and its players, active or not. A double-clicked player is edited by Save; with none selected
''' (after New), Save adds a player to the club.
''' </summary>
Public Class frmClubSetup

    'ID of the club being set up
    Private m_guidClubID As Guid

    'ID of the player selected in the grid, Guid.Empty when none is
    Private m_guidPlayerID As Guid

    Private Sub frmClubSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim ds As DataSet = clspClubs.GetDataSet(New SqlParameter("@ClubName", gstrTeamName))
            If ds.Tables(0).Rows.Count = 0 Then Exit Sub

            m_guidClubID = ds.Tables(0).Rows(0)("ClubID")
            lblClubName.Text = gstrTeamName
            If Not ds.Tables(0).Rows(0)("ClubLogo") Is DBNull.Value Then
                picLogo.Image = clsHelpers.ByteArrayToBitmap(ds.Tables(0).Rows(0)("ClubLogo"))
            End If

            PopulatePlayers()
        Catch ex As Exception
            MessageBox.Show("Club Setup - " & ex.Message)
        End Try
    End Sub

    Private Sub btnLoadLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadLogo.Click
        Using ofd As New OpenFileDialog
            ofd.Title = "Club Logo"
            ofd.Filter = "Images (*.bmp;*.jpg;*.jpeg;*.png;*.gif)|*.bmp;*.jpg;*.jpeg;*.png;*.gif|All files (*.*)|*.*"
            If ofd.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub

            Dim bytLogo As Byte() = clsImages.ReadImageToByteArray(ofd.FileName)
            If bytLogo Is Nothing Then Exit Sub
            Dim imgLogo As Image = clsHelpers.ByteArrayToBitmap(bytLogo)
            If imgLogo Is Nothing Then
                MessageBox.Show("The file is not an image.", "Club Setup", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Try
                clspClubs.Update(m_guidClubID, New SqlParameter("@ClubLogo", bytLogo))
                picLogo.Image = imgLogo
            Catch ex As Exception
                MessageBox.Show("Club Setup - " & ex.Message)
            End Try
        End Using
    End Sub

    'Binds the club's players, active or not, with no row selected
    Private Sub PopulatePlayers()
        dg.DataSource = clspPlayers.GetDataSet(m_guidClubID)
        dg.ActiveRow = Nothing
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.Bands(0).Columns("PlayerID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").Header.Caption = "No."
        dg.DisplayLayout.Bands(0).Columns("PlayerGuernseyNum").Width = 50
        dg.DisplayLayout.Bands(0).Columns("PlayerFullName").Header.Caption = "Full Name"
        dg.DisplayLayout.Bands(0).Columns("PlayerFullName").Width = 250
        dg.DisplayLayout.Bands(0).Columns("PlayerAbbrName").Header.Caption = "Abbr. Name"
        dg.DisplayLayout.Bands(0).Columns("PlayerColour").Header.Caption = "Colour"
        dg.DisplayLayout.Bands(0).Columns("PlayerIsInjured").Header.Caption = "Injured"
        dg.DisplayLayout.Bands(0).Columns("PlayerActive").Header.Caption = "Active"
    End Sub

    'Selecting a player fills the fields; Save then updates that player
    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow
        m_guidPlayerID = e.Row.Cells("PlayerID").Value
        txtGuernseyNum.Text = e.Row.Cells("PlayerGuernseyNum").Value.ToString
        txtFullName.Text = e.Row.Cells("PlayerFullName").Value.ToString
        txtAbbrName.Text = e.Row.Cells("PlayerAbbrName").Value.ToString

        ' PlayerColour holds a colour name such as "Blue"; NULL is no colour.
        Dim strColour As String = e.Row.Cells("PlayerColour").Value.ToString
        ucColour.ValueUnspecified = (strColour = "")
        If strColour <> "" Then ucColour.Value = Color.FromName(strColour)

        chkInjured.Checked = e.Row.Cells("PlayerIsInjured").Value.ToString = "True"
        chkActive.Checked = e.Row.Cells("PlayerActive").Value.ToString = "True"
    End Sub

    'Clears the selection and the fields, so that Save adds a new player
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        m_guidPlayerID = Guid.Empty
        txtGuernseyNum.Text = ""
        txtFullName.Text = ""
        txtAbbrName.Text = ""
        ucColour.ValueUnspecified = True
        chkInjured.Checked = False
        chkActive.Checked = True
        dg.ActiveRow = Nothing
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim intNumber As Integer
        If Not Integer.TryParse(txtGuernseyNum.Text.Trim, intNumber) OrElse String.IsNullOrEmpty(txtFullName.Text.Trim) Then
            MessageBox.Show("Please enter the guernsey number and the full name.", "Club Setup", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim strColour As String = If(ucColour.ValueUnspecified, Nothing, ucColour.Value.Name)
        Dim sqlParams() As SqlParameter = {New SqlParameter("@PlayerGuernseyNum", intNumber),
                                           New SqlParameter("@PlayerFullName", txtFullName.Text.Trim),
                                           New SqlParameter("@PlayerAbbrName", txtAbbrName.Text.Trim),
                                           New SqlParameter("@PlayerColour", strColour),
                                           New SqlParameter("@PlayerIsInjured", chkInjured.Checked),
                                           New SqlParameter("@PlayerActive", chkActive.Checked)}
        Try
            ' The new player stays selected, so a further Save updates it.
            If m_guidPlayerID = Guid.Empty Then
                m_guidPlayerID = clspPlayers.Insert(m_guidClubID, sqlParams)
            Else
                clspPlayers.Update(m_guidPlayerID, sqlParams)
            End If
            PopulatePlayers()
        Catch ex As Exception
            MessageBox.Show("Club Setup - " & ex.Message)
        End Try
    End Sub
End Class
