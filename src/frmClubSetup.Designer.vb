<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClubSetup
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.btnLoadLogo = New System.Windows.Forms.Button()
        Me.lblClubName = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGuernseyNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtFullName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAbbrName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ucColour = New PlayersManager.ucColorPicker()
        Me.chkInjured = New System.Windows.Forms.CheckBox()
        Me.chkActive = New System.Windows.Forms.CheckBox()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.dg = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGuernseyNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFullName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAbbrName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.White
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogo.Location = New System.Drawing.Point(12, 12)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(120, 120)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'btnLoadLogo
        '
        Me.btnLoadLogo.Location = New System.Drawing.Point(12, 138)
        Me.btnLoadLogo.Name = "btnLoadLogo"
        Me.btnLoadLogo.Size = New System.Drawing.Size(120, 28)
        Me.btnLoadLogo.TabIndex = 1
        Me.btnLoadLogo.Text = "Load Logo"
        Me.btnLoadLogo.UseVisualStyleBackColor = True
        '
        'lblClubName
        '
        Me.lblClubName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClubName.Location = New System.Drawing.Point(150, 12)
        Me.lblClubName.Name = "lblClubName"
        Me.lblClubName.Size = New System.Drawing.Size(400, 28)
        Me.lblClubName.TabIndex = 2
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(150, 53)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(120, 18)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Guernsey No. :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(150, 79)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(120, 18)
        Me.UltraLabel2.TabIndex = 5
        Me.UltraLabel2.Text = "Full Name :"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(150, 105)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(120, 18)
        Me.UltraLabel3.TabIndex = 7
        Me.UltraLabel3.Text = "Abbr. Name :"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(150, 131)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(120, 18)
        Me.UltraLabel4.TabIndex = 9
        Me.UltraLabel4.Text = "Colour :"
        '
        'txtGuernseyNum
        '
        Me.txtGuernseyNum.Location = New System.Drawing.Point(280, 50)
        Me.txtGuernseyNum.Name = "txtGuernseyNum"
        Me.txtGuernseyNum.Size = New System.Drawing.Size(60, 20)
        Me.txtGuernseyNum.TabIndex = 4
        '
        'txtFullName
        '
        Me.txtFullName.Location = New System.Drawing.Point(280, 76)
        Me.txtFullName.Name = "txtFullName"
        Me.txtFullName.Size = New System.Drawing.Size(250, 20)
        Me.txtFullName.TabIndex = 6
        '
        'txtAbbrName
        '
        Me.txtAbbrName.Location = New System.Drawing.Point(280, 102)
        Me.txtAbbrName.Name = "txtAbbrName"
        Me.txtAbbrName.Size = New System.Drawing.Size(150, 20)
        Me.txtAbbrName.TabIndex = 8
        '
        'ucColour
        '
        Me.ucColour.Location = New System.Drawing.Point(280, 128)
        Me.ucColour.Name = "ucColour"
        Me.ucColour.Size = New System.Drawing.Size(200, 21)
        Me.ucColour.TabIndex = 10
        '
        'chkInjured
        '
        Me.chkInjured.Location = New System.Drawing.Point(280, 156)
        Me.chkInjured.Name = "chkInjured"
        Me.chkInjured.Size = New System.Drawing.Size(90, 20)
        Me.chkInjured.TabIndex = 11
        Me.chkInjured.Text = "Injured"
        Me.chkInjured.UseVisualStyleBackColor = True
        '
        'chkActive
        '
        Me.chkActive.Checked = True
        Me.chkActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActive.Location = New System.Drawing.Point(380, 156)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(90, 20)
        Me.chkActive.TabIndex = 12
        Me.chkActive.Text = "Active"
        Me.chkActive.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(560, 48)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 28)
        Me.btnNew.TabIndex = 13
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(560, 82)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 28)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'dg
        '
        Me.dg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Black
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dg.DisplayLayout.Appearance = Appearance1
        Me.dg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.Highlight
        Appearance2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dg.DisplayLayout.Override.ActiveRowAppearance = Appearance2
        Me.dg.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dg.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dg.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.dg.DisplayLayout.Override.CellAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.Black
        Appearance4.ForeColor = System.Drawing.Color.AliceBlue
        Appearance4.TextHAlignAsString = "Left"
        Me.dg.DisplayLayout.Override.HeaderAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.Black
        Appearance5.BackColor2 = System.Drawing.Color.Black
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.ForeColor = System.Drawing.Color.AliceBlue
        Me.dg.DisplayLayout.Override.RowAppearance = Appearance5
        Me.dg.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dg.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.dg.Location = New System.Drawing.Point(12, 184)
        Me.dg.Name = "dg"
        Me.dg.Size = New System.Drawing.Size(760, 366)
        Me.dg.TabIndex = 15
        Me.dg.Text = "UltraGrid1"
        '
        'frmClubSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.chkActive)
        Me.Controls.Add(Me.chkInjured)
        Me.Controls.Add(Me.ucColour)
        Me.Controls.Add(Me.txtAbbrName)
        Me.Controls.Add(Me.txtFullName)
        Me.Controls.Add(Me.txtGuernseyNum)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.lblClubName)
        Me.Controls.Add(Me.btnLoadLogo)
        Me.Controls.Add(Me.picLogo)
        Me.ForeColor = System.Drawing.Color.AliceBlue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmClubSetup"
        Me.Text = "Club Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGuernseyNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFullName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAbbrName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnLoadLogo As System.Windows.Forms.Button
    Friend WithEvents lblClubName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGuernseyNum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFullName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAbbrName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ucColour As PlayersManager.ucColorPicker
    Friend WithEvents chkInjured As System.Windows.Forms.CheckBox
    Friend WithEvents chkActive As System.Windows.Forms.CheckBox
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents dg As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
