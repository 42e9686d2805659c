''' <summary>
''' Shows the program's controls that no screen opens: two ucMatchUpPlayer tiles (the second with
''' its bench count) and a ucPlayerRotation on one form, and frmTest, with three more tiles, beside
''' it. No database is needed.
''' </summary>
Module Parts

    Public Sub Main()
        Application.EnableVisualStyles()

        Dim flpParts As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
        flpParts.Controls.Add(New ucMatchUpPlayer With {.PlayerName = "Adam One", .JerseyNumber = "1"})
        flpParts.Controls.Add(New ucMatchUpPlayer With {.PlayerName = "Ben Two", .JerseyNumber = "2", .BenchCount = 3, .DisplayBenchCount = True})
        flpParts.Controls.Add(New ucPlayerRotation)

        Dim frmParts As New Form With {.Text = "Parts", .AutoSize = True, .StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0)}
        frmParts.Controls.Add(flpParts)
        Dim frmTestParts As New frmTest With {.StartPosition = FormStartPosition.Manual}
        AddHandler frmParts.Shown, Sub()
                                       frmTestParts.Location = New Point(frmParts.Right + 8, 0)
                                       frmTestParts.Show(frmParts)
                                   End Sub
        Application.Run(frmParts)
    End Sub

End Module
