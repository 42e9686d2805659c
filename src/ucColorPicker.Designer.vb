<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucColorPicker
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.cmbColors = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'cmbColors
        '
        Me.cmbColors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbColors.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmbColors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColors.FormattingEnabled = True
        Me.cmbColors.Location = New System.Drawing.Point(0, 0)
        Me.cmbColors.Name = "cmbColors"
        Me.cmbColors.Size = New System.Drawing.Size(325, 21)
        Me.cmbColors.TabIndex = 0
        '
        'ucColorPicker
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.cmbColors)
        Me.Name = "ucColorPicker"
        Me.Size = New System.Drawing.Size(325, 54)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbColors As System.Windows.Forms.ComboBox

End Class
