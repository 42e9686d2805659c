<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGameDaySetup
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ShowText4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.grpHomeMain = New System.Windows.Forms.GroupBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.grpSquad = New System.Windows.Forms.GroupBox()
        Me.dgHomeSquad = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lblHomeSquad = New Infragistics.Win.Misc.UltraLabel()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnTeamSelectAll = New System.Windows.Forms.Button()
        Me.lblHomeSelected = New Infragistics.Win.Misc.UltraLabel()
        Me.btnDeselect = New System.Windows.Forms.Button()
        Me.grpSelected = New System.Windows.Forms.GroupBox()
        Me.dgHomeSelected = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.dtGameDay = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.picHomeLogo = New System.Windows.Forms.PictureBox()
        Me.lblHomeTeamName = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.btnOppoSquadSelect = New System.Windows.Forms.Button()
        Me.lblOppoSquad = New Infragistics.Win.Misc.UltraLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgOppoSquad = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.btnOppoSelect = New System.Windows.Forms.Button()
        Me.btnOppoSquadDeselect = New System.Windows.Forms.Button()
        Me.lblOppoSelected = New Infragistics.Win.Misc.UltraLabel()
        Me.btnOppoDeselect = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgOppoSelected = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.picOppLogo = New System.Windows.Forms.PictureBox()
        Me.cmbClubs = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHomeMain.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.grpSquad.SuspendLayout()
        CType(Me.dgHomeSquad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSelected.SuspendLayout()
        CType(Me.dgHomeSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtGameDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHomeLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgOppoSquad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgOppoSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOppLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbClubs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpHomeMain
        '
        Me.grpHomeMain.BackColor = System.Drawing.Color.Black
        Me.grpHomeMain.Controls.Add(Me.SplitContainer2)
        Me.grpHomeMain.Controls.Add(Me.UltraLabel2)
        Me.grpHomeMain.Controls.Add(Me.dtGameDay)
        Me.grpHomeMain.Controls.Add(Me.picHomeLogo)
        Me.grpHomeMain.Controls.Add(Me.lblHomeTeamName)
        Me.grpHomeMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpHomeMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHomeMain.ForeColor = System.Drawing.Color.AliceBlue
        Me.grpHomeMain.Location = New System.Drawing.Point(0, 0)
        Me.grpHomeMain.Name = "grpHomeMain"
        Me.grpHomeMain.Size = New System.Drawing.Size(576, 588)
        Me.grpHomeMain.TabIndex = 0
        Me.grpHomeMain.TabStop = False
        Me.grpHomeMain.Text = "Home Team"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 159)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnSelectAll)
        Me.SplitContainer2.Panel1.Controls.Add(Me.grpSquad)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblHomeSquad)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnSelect)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnTeamSelectAll)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblHomeSelected)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnDeselect)
        Me.SplitContainer2.Panel2.Controls.Add(Me.grpSelected)
        Me.SplitContainer2.Size = New System.Drawing.Size(576, 426)
        Me.SplitContainer2.SplitterDistance = 264
        Me.SplitContainer2.TabIndex = 2
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.Location = New System.Drawing.Point(153, 3)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(46, 31)
        Me.btnSelectAll.TabIndex = 6
        Me.btnSelectAll.Text = "Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'grpSquad
        '
        Me.grpSquad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSquad.Controls.Add(Me.dgHomeSquad)
        Me.grpSquad.Location = New System.Drawing.Point(0, 40)
        Me.grpSquad.Name = "grpSquad"
        Me.grpSquad.Size = New System.Drawing.Size(260, 382)
        Me.grpSquad.TabIndex = 2
        Me.grpSquad.TabStop = False
        Me.grpSquad.Text = "Squad"
        '
        'dgHomeSquad
        '
        Appearance1.BackColor = System.Drawing.Color.Black
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance1.ForeColor = System.Drawing.Color.AliceBlue
        Me.dgHomeSquad.DisplayLayout.Appearance = Appearance1
        Me.dgHomeSquad.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgHomeSquad.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.dgHomeSquad.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgHomeSquad.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.dgHomeSquad.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgHomeSquad.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.dgHomeSquad.DisplayLayout.MaxColScrollRegions = 1
        Me.dgHomeSquad.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgHomeSquad.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.SystemColors.Highlight
        Appearance14.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgHomeSquad.DisplayLayout.Override.ActiveRowAppearance = Appearance14
        Me.dgHomeSquad.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgHomeSquad.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgHomeSquad.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgHomeSquad.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgHomeSquad.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.dgHomeSquad.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgHomeSquad.DisplayLayout.Override.CellAppearance = Appearance22
        Me.dgHomeSquad.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgHomeSquad.DisplayLayout.Override.CellPadding = 0
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.dgHomeSquad.DisplayLayout.Override.GroupByRowAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.Black
        Appearance6.BackColor2 = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Left"
        Me.dgHomeSquad.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.dgHomeSquad.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgHomeSquad.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance7.BackColor = System.Drawing.Color.Black
        Appearance7.BackColor2 = System.Drawing.Color.Black
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.dgHomeSquad.DisplayLayout.Override.RowAppearance = Appearance7
        Me.dgHomeSquad.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgHomeSquad.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgHomeSquad.DisplayLayout.Override.TemplateAddRowAppearance = Appearance8
        Me.dgHomeSquad.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgHomeSquad.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgHomeSquad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgHomeSquad.Location = New System.Drawing.Point(3, 25)
        Me.dgHomeSquad.Name = "dgHomeSquad"
        Me.dgHomeSquad.Size = New System.Drawing.Size(254, 354)
        Me.dgHomeSquad.TabIndex = 0
        Me.dgHomeSquad.Text = "UltraGrid1"
        '
        'lblHomeSquad
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblHomeSquad.Appearance = Appearance23
        Me.lblHomeSquad.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeSquad.Location = New System.Drawing.Point(4, 3)
        Me.lblHomeSquad.Name = "lblHomeSquad"
        Me.lblHomeSquad.Size = New System.Drawing.Size(143, 31)
        Me.lblHomeSquad.TabIndex = 4
        Me.lblHomeSquad.Text = "22"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Location = New System.Drawing.Point(205, 3)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(52, 31)
        Me.btnSelect.TabIndex = 5
        Me.btnSelect.Text = ">>"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnTeamSelectAll
        '
        Me.btnTeamSelectAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTeamSelectAll.Location = New System.Drawing.Point(61, 3)
        Me.btnTeamSelectAll.Name = "btnTeamSelectAll"
        Me.btnTeamSelectAll.Size = New System.Drawing.Size(88, 31)
        Me.btnTeamSelectAll.TabIndex = 9
        Me.btnTeamSelectAll.Text = "Select All"
        Me.btnTeamSelectAll.UseVisualStyleBackColor = True
        '
        'lblHomeSelected
        '
        Me.lblHomeSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblHomeSelected.Appearance = Appearance24
        Me.lblHomeSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeSelected.Location = New System.Drawing.Point(155, 3)
        Me.lblHomeSelected.Name = "lblHomeSelected"
        Me.lblHomeSelected.Size = New System.Drawing.Size(146, 31)
        Me.lblHomeSelected.TabIndex = 8
        Me.lblHomeSelected.Text = "22"
        '
        'btnDeselect
        '
        Me.btnDeselect.Location = New System.Drawing.Point(3, 3)
        Me.btnDeselect.Name = "btnDeselect"
        Me.btnDeselect.Size = New System.Drawing.Size(52, 31)
        Me.btnDeselect.TabIndex = 6
        Me.btnDeselect.Text = "<<"
        Me.btnDeselect.UseVisualStyleBackColor = True
        '
        'grpSelected
        '
        Me.grpSelected.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSelected.Controls.Add(Me.dgHomeSelected)
        Me.grpSelected.Location = New System.Drawing.Point(0, 40)
        Me.grpSelected.Name = "grpSelected"
        Me.grpSelected.Size = New System.Drawing.Size(304, 382)
        Me.grpSelected.TabIndex = 3
        Me.grpSelected.TabStop = False
        Me.grpSelected.Text = "Selected"
        '
        'dgHomeSelected
        '
        Appearance25.BackColor = System.Drawing.Color.Black
        Appearance25.BackColor2 = System.Drawing.Color.Black
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance25.ForeColor = System.Drawing.Color.AliceBlue
        Me.dgHomeSelected.DisplayLayout.Appearance = Appearance25
        Me.dgHomeSelected.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgHomeSelected.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.dgHomeSelected.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgHomeSelected.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.dgHomeSelected.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgHomeSelected.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.dgHomeSelected.DisplayLayout.MaxColScrollRegions = 1
        Me.dgHomeSelected.DisplayLayout.MaxRowScrollRegions = 1
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgHomeSelected.DisplayLayout.Override.ActiveCellAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Highlight
        Appearance28.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgHomeSelected.DisplayLayout.Override.ActiveRowAppearance = Appearance28
        Me.dgHomeSelected.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgHomeSelected.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Me.dgHomeSelected.DisplayLayout.Override.CardAreaAppearance = Appearance29
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Appearance30.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgHomeSelected.DisplayLayout.Override.CellAppearance = Appearance30
        Me.dgHomeSelected.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgHomeSelected.DisplayLayout.Override.CellPadding = 0
        Appearance46.BackColor = System.Drawing.SystemColors.Control
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.dgHomeSelected.DisplayLayout.Override.GroupByRowAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.Black
        Appearance47.BackColor2 = System.Drawing.Color.Black
        Appearance47.TextHAlignAsString = "Left"
        Me.dgHomeSelected.DisplayLayout.Override.HeaderAppearance = Appearance47
        Me.dgHomeSelected.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgHomeSelected.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance55.BackColor = System.Drawing.Color.Black
        Appearance55.BackColor2 = System.Drawing.Color.Black
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.dgHomeSelected.DisplayLayout.Override.RowAppearance = Appearance55
        Me.dgHomeSelected.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance56.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgHomeSelected.DisplayLayout.Override.TemplateAddRowAppearance = Appearance56
        Me.dgHomeSelected.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgHomeSelected.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgHomeSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgHomeSelected.Location = New System.Drawing.Point(3, 25)
        Me.dgHomeSelected.Name = "dgHomeSelected"
        Me.dgHomeSelected.Size = New System.Drawing.Size(298, 354)
        Me.dgHomeSelected.TabIndex = 1
        Me.dgHomeSelected.Text = "UltraGrid1"
        '
        'UltraLabel2
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance31
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(10, 66)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(135, 23)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "Game Day :"
        '
        'dtGameDay
        '
        Me.dtGameDay.DateButtons.Add(ShowText4)
        Me.dtGameDay.Location = New System.Drawing.Point(151, 63)
        Me.dtGameDay.Name = "dtGameDay"
        Me.dtGameDay.NonAutoSizeHeight = 28
        Me.dtGameDay.Size = New System.Drawing.Size(154, 28)
        Me.dtGameDay.TabIndex = 2
        Me.dtGameDay.Value = New Date(2012, 8, 21, 0, 0, 0, 0)
        '
        'picHomeLogo
        '
        Me.picHomeLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picHomeLogo.Location = New System.Drawing.Point(423, 28)
        Me.picHomeLogo.Name = "picHomeLogo"
        Me.picHomeLogo.Size = New System.Drawing.Size(150, 120)
        Me.picHomeLogo.TabIndex = 1
        Me.picHomeLogo.TabStop = False
        '
        'lblHomeTeamName
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblHomeTeamName.Appearance = Appearance32
        Me.lblHomeTeamName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeTeamName.Location = New System.Drawing.Point(10, 28)
        Me.lblHomeTeamName.Name = "lblHomeTeamName"
        Me.lblHomeTeamName.Size = New System.Drawing.Size(327, 32)
        Me.lblHomeTeamName.TabIndex = 0
        Me.lblHomeTeamName.Text = "Team Name :"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grpHomeMain)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1200, 592)
        Me.SplitContainer1.SplitterDistance = 580
        Me.SplitContainer1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Black
        Me.GroupBox2.Controls.Add(Me.SplitContainer3)
        Me.GroupBox2.Controls.Add(Me.picOppLogo)
        Me.GroupBox2.Controls.Add(Me.cmbClubs)
        Me.GroupBox2.Controls.Add(Me.UltraLabel1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.AliceBlue
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(612, 588)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Opposition"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 159)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnOppoSquadSelect)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblOppoSquad)
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnOppoSelect)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnOppoSquadDeselect)
        Me.SplitContainer3.Panel2.Controls.Add(Me.lblOppoSelected)
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnOppoDeselect)
        Me.SplitContainer3.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer3.Size = New System.Drawing.Size(606, 426)
        Me.SplitContainer3.SplitterDistance = 277
        Me.SplitContainer3.TabIndex = 5
        '
        'btnOppoSquadSelect
        '
        Me.btnOppoSquadSelect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOppoSquadSelect.Location = New System.Drawing.Point(166, 3)
        Me.btnOppoSquadSelect.Name = "btnOppoSquadSelect"
        Me.btnOppoSquadSelect.Size = New System.Drawing.Size(46, 31)
        Me.btnOppoSquadSelect.TabIndex = 8
        Me.btnOppoSquadSelect.Text = "Select All"
        Me.btnOppoSquadSelect.UseVisualStyleBackColor = True
        '
        'lblOppoSquad
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblOppoSquad.Appearance = Appearance33
        Me.lblOppoSquad.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOppoSquad.Location = New System.Drawing.Point(3, 3)
        Me.lblOppoSquad.Name = "lblOppoSquad"
        Me.lblOppoSquad.Size = New System.Drawing.Size(157, 31)
        Me.lblOppoSquad.TabIndex = 6
        Me.lblOppoSquad.Text = "22"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.dgOppoSquad)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(273, 382)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Squad"
        '
        'dgOppoSquad
        '
        Appearance34.BackColor = System.Drawing.Color.Black
        Appearance34.BackColor2 = System.Drawing.Color.Black
        Appearance34.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance34.ForeColor = System.Drawing.Color.AliceBlue
        Me.dgOppoSquad.DisplayLayout.Appearance = Appearance34
        Me.dgOppoSquad.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgOppoSquad.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.dgOppoSquad.DisplayLayout.GroupByBox.Appearance = Appearance35
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgOppoSquad.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance43
        Me.dgOppoSquad.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance44.BackColor2 = System.Drawing.SystemColors.Control
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgOppoSquad.DisplayLayout.GroupByBox.PromptAppearance = Appearance44
        Me.dgOppoSquad.DisplayLayout.MaxColScrollRegions = 1
        Me.dgOppoSquad.DisplayLayout.MaxRowScrollRegions = 1
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgOppoSquad.DisplayLayout.Override.ActiveCellAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.SystemColors.Highlight
        Appearance53.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgOppoSquad.DisplayLayout.Override.ActiveRowAppearance = Appearance53
        Me.dgOppoSquad.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgOppoSquad.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Me.dgOppoSquad.DisplayLayout.Override.CardAreaAppearance = Appearance61
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Appearance62.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgOppoSquad.DisplayLayout.Override.CellAppearance = Appearance62
        Me.dgOppoSquad.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgOppoSquad.DisplayLayout.Override.CellPadding = 0
        Appearance70.BackColor = System.Drawing.SystemColors.Control
        Appearance70.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance70.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance70.BorderColor = System.Drawing.SystemColors.Window
        Me.dgOppoSquad.DisplayLayout.Override.GroupByRowAppearance = Appearance70
        Appearance78.BackColor = System.Drawing.Color.Black
        Appearance78.BackColor2 = System.Drawing.Color.Black
        Appearance78.TextHAlignAsString = "Left"
        Me.dgOppoSquad.DisplayLayout.Override.HeaderAppearance = Appearance78
        Me.dgOppoSquad.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgOppoSquad.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance79.BackColor = System.Drawing.Color.Black
        Appearance79.BackColor2 = System.Drawing.Color.Black
        Appearance79.BorderColor = System.Drawing.Color.Silver
        Me.dgOppoSquad.DisplayLayout.Override.RowAppearance = Appearance79
        Me.dgOppoSquad.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance80.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgOppoSquad.DisplayLayout.Override.TemplateAddRowAppearance = Appearance80
        Me.dgOppoSquad.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgOppoSquad.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgOppoSquad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOppoSquad.Location = New System.Drawing.Point(3, 25)
        Me.dgOppoSquad.Name = "dgOppoSquad"
        Me.dgOppoSquad.Size = New System.Drawing.Size(267, 354)
        Me.dgOppoSquad.TabIndex = 2
        Me.dgOppoSquad.Text = "UltraGrid1"
        '
        'btnOppoSelect
        '
        Me.btnOppoSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOppoSelect.Location = New System.Drawing.Point(218, 3)
        Me.btnOppoSelect.Name = "btnOppoSelect"
        Me.btnOppoSelect.Size = New System.Drawing.Size(52, 31)
        Me.btnOppoSelect.TabIndex = 7
        Me.btnOppoSelect.Text = ">>"
        Me.btnOppoSelect.UseVisualStyleBackColor = True
        '
        'btnOppoSquadDeselect
        '
        Me.btnOppoSquadDeselect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOppoSquadDeselect.Location = New System.Drawing.Point(61, 3)
        Me.btnOppoSquadDeselect.Name = "btnOppoSquadDeselect"
        Me.btnOppoSquadDeselect.Size = New System.Drawing.Size(103, 31)
        Me.btnOppoSquadDeselect.TabIndex = 10
        Me.btnOppoSquadDeselect.Text = "Select All"
        Me.btnOppoSquadDeselect.UseVisualStyleBackColor = True
        '
        'lblOppoSelected
        '
        Me.lblOppoSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblOppoSelected.Appearance = Appearance36
        Me.lblOppoSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOppoSelected.Location = New System.Drawing.Point(170, 3)
        Me.lblOppoSelected.Name = "lblOppoSelected"
        Me.lblOppoSelected.Size = New System.Drawing.Size(148, 31)
        Me.lblOppoSelected.TabIndex = 9
        Me.lblOppoSelected.Text = "22"
        '
        'btnOppoDeselect
        '
        Me.btnOppoDeselect.Location = New System.Drawing.Point(3, 3)
        Me.btnOppoDeselect.Name = "btnOppoDeselect"
        Me.btnOppoDeselect.Size = New System.Drawing.Size(52, 31)
        Me.btnOppoDeselect.TabIndex = 8
        Me.btnOppoDeselect.Text = "<<"
        Me.btnOppoDeselect.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.dgOppoSelected)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(321, 382)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Selected"
        '
        'dgOppoSelected
        '
        Appearance37.BackColor = System.Drawing.Color.Black
        Appearance37.BackColor2 = System.Drawing.Color.Black
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance37.ForeColor = System.Drawing.Color.AliceBlue
        Me.dgOppoSelected.DisplayLayout.Appearance = Appearance37
        Me.dgOppoSelected.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgOppoSelected.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.dgOppoSelected.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgOppoSelected.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11
        Me.dgOppoSelected.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance12.BackColor2 = System.Drawing.SystemColors.Control
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgOppoSelected.DisplayLayout.GroupByBox.PromptAppearance = Appearance12
        Me.dgOppoSelected.DisplayLayout.MaxColScrollRegions = 1
        Me.dgOppoSelected.DisplayLayout.MaxRowScrollRegions = 1
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgOppoSelected.DisplayLayout.Override.ActiveCellAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Highlight
        Appearance40.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgOppoSelected.DisplayLayout.Override.ActiveRowAppearance = Appearance40
        Me.dgOppoSelected.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgOppoSelected.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Me.dgOppoSelected.DisplayLayout.Override.CardAreaAppearance = Appearance48
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgOppoSelected.DisplayLayout.Override.CellAppearance = Appearance49
        Me.dgOppoSelected.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgOppoSelected.DisplayLayout.Override.CellPadding = 0
        Appearance57.BackColor = System.Drawing.SystemColors.Control
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.dgOppoSelected.DisplayLayout.Override.GroupByRowAppearance = Appearance57
        Appearance58.BackColor = System.Drawing.Color.Black
        Appearance58.BackColor2 = System.Drawing.Color.Black
        Appearance58.TextHAlignAsString = "Left"
        Me.dgOppoSelected.DisplayLayout.Override.HeaderAppearance = Appearance58
        Me.dgOppoSelected.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgOppoSelected.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance66.BackColor = System.Drawing.Color.Black
        Appearance66.BackColor2 = System.Drawing.Color.Black
        Appearance66.BorderColor = System.Drawing.Color.Silver
        Me.dgOppoSelected.DisplayLayout.Override.RowAppearance = Appearance66
        Me.dgOppoSelected.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgOppoSelected.DisplayLayout.Override.TemplateAddRowAppearance = Appearance67
        Me.dgOppoSelected.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgOppoSelected.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgOppoSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOppoSelected.Location = New System.Drawing.Point(3, 25)
        Me.dgOppoSelected.Name = "dgOppoSelected"
        Me.dgOppoSelected.Size = New System.Drawing.Size(315, 354)
        Me.dgOppoSelected.TabIndex = 3
        Me.dgOppoSelected.Text = "UltraGrid1"
        '
        'picOppLogo
        '
        Me.picOppLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picOppLogo.Location = New System.Drawing.Point(456, 28)
        Me.picOppLogo.Name = "picOppLogo"
        Me.picOppLogo.Size = New System.Drawing.Size(150, 120)
        Me.picOppLogo.TabIndex = 4
        Me.picOppLogo.TabStop = False
        '
        'cmbClubs
        '
        Me.cmbClubs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbClubs.CheckedListSettings.CheckStateMember = ""
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbClubs.DisplayLayout.Appearance = Appearance86
        Me.cmbClubs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbClubs.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance81.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance81.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance81.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbClubs.DisplayLayout.GroupByBox.Appearance = Appearance81
        Appearance116.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbClubs.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance116
        Me.cmbClubs.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance115.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance115.BackColor2 = System.Drawing.SystemColors.Control
        Appearance115.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance115.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbClubs.DisplayLayout.GroupByBox.PromptAppearance = Appearance115
        Me.cmbClubs.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbClubs.DisplayLayout.MaxRowScrollRegions = 1
        Appearance109.BackColor = System.Drawing.SystemColors.Window
        Appearance109.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbClubs.DisplayLayout.Override.ActiveCellAppearance = Appearance109
        Appearance93.BackColor = System.Drawing.SystemColors.Highlight
        Appearance93.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbClubs.DisplayLayout.Override.ActiveRowAppearance = Appearance93
        Me.cmbClubs.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbClubs.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Me.cmbClubs.DisplayLayout.Override.CardAreaAppearance = Appearance83
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Appearance84.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbClubs.DisplayLayout.Override.CellAppearance = Appearance84
        Me.cmbClubs.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbClubs.DisplayLayout.Override.CellPadding = 0
        Appearance85.BackColor = System.Drawing.SystemColors.Control
        Appearance85.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance85.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance85.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbClubs.DisplayLayout.Override.GroupByRowAppearance = Appearance85
        Appearance91.TextHAlignAsString = "Left"
        Me.cmbClubs.DisplayLayout.Override.HeaderAppearance = Appearance91
        Me.cmbClubs.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbClubs.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Me.cmbClubs.DisplayLayout.Override.RowAppearance = Appearance92
        Me.cmbClubs.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance82.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbClubs.DisplayLayout.Override.TemplateAddRowAppearance = Appearance82
        Me.cmbClubs.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbClubs.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbClubs.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbClubs.Location = New System.Drawing.Point(148, 28)
        Me.cmbClubs.Name = "cmbClubs"
        Me.cmbClubs.Size = New System.Drawing.Size(269, 32)
        Me.cmbClubs.TabIndex = 1
        Me.cmbClubs.Text = "Select Team"
        '
        'UltraLabel1
        '
        Appearance94.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance94
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 33)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(135, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Club Name :"
        '
        'frmGameDaySetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 592)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGameDaySetup"
        Me.Text = "frmGameDaySetup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpHomeMain.ResumeLayout(False)
        Me.grpHomeMain.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.grpSquad.ResumeLayout(False)
        CType(Me.dgHomeSquad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSelected.ResumeLayout(False)
        CType(Me.dgHomeSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtGameDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHomeLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgOppoSquad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgOppoSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOppLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbClubs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpHomeMain As System.Windows.Forms.GroupBox
    Friend WithEvents lblHomeTeamName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbClubs As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dtGameDay As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents picHomeLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picOppLogo As System.Windows.Forms.PictureBox
    Friend WithEvents grpSelected As System.Windows.Forms.GroupBox
    Friend WithEvents grpSquad As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgHomeSquad As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dgHomeSelected As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgOppoSquad As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgOppoSelected As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblHomeSquad As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnDeselect As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents lblHomeSelected As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblOppoSquad As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnOppoSelect As System.Windows.Forms.Button
    Friend WithEvents lblOppoSelected As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnOppoDeselect As System.Windows.Forms.Button
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnTeamSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnOppoSquadSelect As System.Windows.Forms.Button
    Friend WithEvents btnOppoSquadDeselect As System.Windows.Forms.Button
End Class
