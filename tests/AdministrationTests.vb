Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Administration: play calls and the rotation's row labels.
''' </summary>
Public Class AdministrationTests

    Public Sub New()
        UseTestDatabase()
    End Sub

    <Fact>
    Public Sub PlayCall_SaveInsertsThenEditsTheDoubleClickedOneThenInsertsAgain()
        Using frm As New frmAdministration(0)
            frm.Show()
            frm.txtPlayDescription.Text = "Kick Long"
            frm.chkIsActive.Checked = True
            CallPrivate(frm, "btnSave_Click", frm.btnSave, EventArgs.Empty)
            Assert.Equal(1, frm.dg.Rows.Count)
            Assert.Equal("Kick Long", frm.dg.Rows(0).Cells("PlayCallDescription").Value)

            CallPrivate(frm, "dg_DoubleClickRow", frm.dg, New DoubleClickRowEventArgs(frm.dg.Rows(0)))
            Assert.Equal("Kick Long", frm.txtPlayDescription.Text)
            frm.txtPlayDescription.Text = "Kick Short"
            frm.chkIsActive.Checked = False
            CallPrivate(frm, "btnSave_Click", frm.btnSave, EventArgs.Empty)
            Assert.Equal(1, frm.dg.Rows.Count)
            Assert.Equal("Kick Short", frm.dg.Rows(0).Cells("PlayCallDescription").Value)
            Assert.Equal(False, frm.dg.Rows(0).Cells("PlayCallIsActive").Value)

            ' After a save no play is picked, so a new description is a new play call.
            frm.txtPlayDescription.Text = "Handball"
            CallPrivate(frm, "btnSave_Click", frm.btnSave, EventArgs.Empty)
            Assert.Equal(2, frm.dg.Rows.Count)
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM pPlayCall WHERE PlayCallDescription = 'Kick Short'")))
        End Using
    End Sub

    <Fact>
    Public Sub Label_SaveEditsTheDoubleClickedLabel()
        Using frm As New frmAdministration(1)
            frm.Show()
            Assert.Equal(14, frm.dgLabels.Rows.Count)
            Dim strOld As String = frm.dgLabels.Rows(2).Cells(1).Value
            CallPrivate(frm, "dgLabels_DoubleClickRow", frm.dgLabels, New DoubleClickRowEventArgs(frm.dgLabels.Rows(2)))
            frm.txtLabelDescription.Text = "Full Back"
            CallPrivate(frm, "btnSaveLabel_Click", frm.btnSaveLabel, EventArgs.Empty)
            Assert.Equal("Full Back", frm.dgLabels.Rows(2).Cells(1).Value)
            Assert.Equal("Rotation Label", frm.dgLabels.Rows(2).Cells(2).Value)
            clspConfigurations.Update(frm.dgLabels.Rows(2).Cells(0).Value, strOld, "Rotation Label")
        End Using
    End Sub

End Class
