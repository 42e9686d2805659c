''' <summary>
''' Drives the connection dialog through its Save button. A string of one space brings up one
''' message box and leaves the dialog open, while a real string is written to the ConnectionString
''' setting and the dialog answers DialogResult.Yes.
''' </summary>
Public Class DatabaseConnectionTests

    <Fact>
    Public Sub Save_RefusesAnEmptyStringThenWritesTheSettingAndAnswersYes()
        Using frm As New frmDatabaseConnection("Check the connection")
            frm.Show()
            Assert.Equal("Check the connection", frm.lblMessage.Text)
            frm.txtConnectionString.Text = " "
            Using watcher As New MessageBoxWatcher
                frm.btnSave.PerformClick()
                Assert.Equal(1, watcher.Count)
            End Using
            Assert.True(frm.Visible)
            frm.txtConnectionString.Text = "Data Source=127.0.0.1,1500;"
            frm.btnSave.PerformClick()
            Assert.Equal(DialogResult.Yes, frm.DialogResult)
            Assert.Equal("Data Source=127.0.0.1,1500;", clsAppConfigSettings.ReadSetting("ConnectionString"))
        End Using
    End Sub

End Class
