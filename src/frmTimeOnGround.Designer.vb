<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeOnGround
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.flpPlayers = New System.Windows.Forms.FlowLayoutPanel()
        Me.tmrSynch = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'flpPlayers
        '
        Me.flpPlayers.AutoScroll = True
        Me.flpPlayers.BackColor = System.Drawing.Color.Black
        Me.flpPlayers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpPlayers.Location = New System.Drawing.Point(0, 0)
        Me.flpPlayers.Name = "flpPlayers"
        Me.flpPlayers.Size = New System.Drawing.Size(984, 662)
        Me.flpPlayers.TabIndex = 0
        '
        'tmrSynch
        '
        Me.tmrSynch.Interval = 1000
        '
        'frmTimeOnGround
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(984, 662)
        Me.Controls.Add(Me.flpPlayers)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTimeOnGround"
        Me.Text = "Time On Ground"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents flpPlayers As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents tmrSynch As System.Windows.Forms.Timer
End Class
