' Loads the rotation note for one location into a text box, then either saves the edited text or
' blanks it, closing the form after either write.
Imports System.Data.SqlClient
Public Class frmPlayerNote
    ''' <summary>
    ''' Location key taken from the constructor; the load and both updates target this record.
    ''' </summary>
    Dim guidLocation As Guid
    
     Sub New(ByVal guidLocationID As Guid)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        guidLocation = guidLocationID
    End Sub
 
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Dim sqlParams(0) As SqlParameter
        sqlParams(0) = New SqlParameter("@RotationNote", txtNote.Text)

        clspRotationSetup.Update(guidLocation, sqlParams)
        Me.Close()
    End Sub

    Private Sub ClearNoteCloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearNoteCloseToolStripMenuItem.Click
        Dim sqlParams(0) As SqlParameter
        ' Blanks the note by writing an empty string rather than removing the value.
        sqlParams(0) = New SqlParameter("@RotationNote", "")

        clspRotationSetup.Update(guidLocation, sqlParams)
        Me.Close()
    End Sub

    Private Sub frmPlayerNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsLoc As New DataSet
        Try
            dsLoc = clspRotationSetup.GetRecord(guidLocation)
            ' With no matching row, the text box keeps its designer text.
            If dsLoc.Tables(0).Rows.Count > 0 Then
                txtNote.Text = dsLoc.Tables(0).Rows(0).Item("RotationNote")
            End If
        Catch ex As Exception
            ' Any load error is swallowed and the form stays open unchanged.
            Exit Sub
        End Try
    End Sub
End Class
