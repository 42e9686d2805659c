<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTest))
        Me.UcMatchUpPlayer1 = New PlayersManager.ucMatchUpPlayer
        Me.UcMatchUpPlayer2 = New PlayersManager.ucMatchUpPlayer
        Me.UcMatchUpPlayer3 = New PlayersManager.ucMatchUpPlayer
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'UcMatchUpPlayer1
        '
        Me.UcMatchUpPlayer1.Location = New System.Drawing.Point(31, 30)
        Me.UcMatchUpPlayer1.Name = "UcMatchUpPlayer1"
        Me.UcMatchUpPlayer1.Size = New System.Drawing.Size(117, 36)
        Me.UcMatchUpPlayer1.TabIndex = 0
        '
        'UcMatchUpPlayer2
        '
        Me.UcMatchUpPlayer2.Location = New System.Drawing.Point(31, 72)
        Me.UcMatchUpPlayer2.Name = "UcMatchUpPlayer2"
        Me.UcMatchUpPlayer2.Size = New System.Drawing.Size(117, 36)
        Me.UcMatchUpPlayer2.TabIndex = 1
        '
        'UcMatchUpPlayer3
        '
        Me.UcMatchUpPlayer3.Location = New System.Drawing.Point(31, 114)
        Me.UcMatchUpPlayer3.Name = "UcMatchUpPlayer3"
        Me.UcMatchUpPlayer3.Size = New System.Drawing.Size(117, 36)
        Me.UcMatchUpPlayer3.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(235, 30)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 36)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(235, 72)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 36)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(235, 114)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 36)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'frmTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 375)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.UcMatchUpPlayer3)
        Me.Controls.Add(Me.UcMatchUpPlayer2)
        Me.Controls.Add(Me.UcMatchUpPlayer1)
        Me.Name = "frmTest"
        Me.Text = "frmTest"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UcMatchUpPlayer1 As PlayersManager.ucMatchUpPlayer
    Friend WithEvents UcMatchUpPlayer2 As PlayersManager.ucMatchUpPlayer
    Friend WithEvents UcMatchUpPlayer3 As PlayersManager.ucMatchUpPlayer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
