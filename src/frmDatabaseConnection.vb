''' <summary>
''' Shows a message and the ConnectionString setting for editing. Save writes the setting and
''' closes with DialogResult.Yes (the caller then restarts the program); Cancel closes with
''' DialogResult.Cancel.
''' </summary>
Public Class frmDatabaseConnection

    Public Sub New(ByVal strMessage As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblMessage.Text = strMessage
    End Sub

    Private Sub frmDatabaseConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtConnectionString.Text = clsAppConfigSettings.ReadSetting("ConnectionString")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' An empty connection string is refused and the dialog stays open.
        If String.IsNullOrEmpty(txtConnectionString.Text.Trim) Then
            MessageBox.Show("Please enter the connection string.", "Database Connection", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        clsAppConfigSettings.WriteSetting("ConnectionString", txtConnectionString.Text.Trim)

        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
