Partial Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Column99 = New System.Windows.Forms.Panel()
        Me.picTeamPlayer039 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer040 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer01 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer038 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer02 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer037 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer03 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer036 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer04 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer035 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer05 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer034 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer06 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer033 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer07 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer032 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer08 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer031 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer09 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer030 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer010 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer029 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer011 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer028 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer012 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer027 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer013 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer026 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer014 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer025 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer015 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer024 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer016 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer023 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer017 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer022 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer018 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer021 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer019 = New System.Windows.Forms.PictureBox()
        Me.picTeamPlayer020 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblTotalTimePlayed = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblGameTimeRemaining = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbPlayCall = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lblQuarter = New Infragistics.Win.Misc.UltraLabel()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.chkEnableColumn4 = New System.Windows.Forms.CheckBox()
        Me.chkEnableColumn3 = New System.Windows.Forms.CheckBox()
        Me.chkEnableColumn2 = New System.Windows.Forms.CheckBox()
        Me.chkEnableColumn1 = New System.Windows.Forms.CheckBox()
        Me.Column3 = New System.Windows.Forms.Panel()
        Me.picBench301 = New System.Windows.Forms.PictureBox()
        Me.picPlayer307 = New System.Windows.Forms.PictureBox()
        Me.picPlayer308 = New System.Windows.Forms.PictureBox()
        Me.picPlayer306 = New System.Windows.Forms.PictureBox()
        Me.picPlayer312 = New System.Windows.Forms.PictureBox()
        Me.picPlayer305 = New System.Windows.Forms.PictureBox()
        Me.picPlayer309 = New System.Windows.Forms.PictureBox()
        Me.picPlayer304 = New System.Windows.Forms.PictureBox()
        Me.picPlayer303 = New System.Windows.Forms.PictureBox()
        Me.picPlayer310 = New System.Windows.Forms.PictureBox()
        Me.picNext301 = New System.Windows.Forms.PictureBox()
        Me.picPlayer302 = New System.Windows.Forms.PictureBox()
        Me.picPlayer301 = New System.Windows.Forms.PictureBox()
        Me.picPlayer311 = New System.Windows.Forms.PictureBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.lblColumn3 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.chkEnableColumn0 = New System.Windows.Forms.CheckBox()
        Me.Column2 = New System.Windows.Forms.Panel()
        Me.picBench201 = New System.Windows.Forms.PictureBox()
        Me.picPlayer207 = New System.Windows.Forms.PictureBox()
        Me.picPlayer208 = New System.Windows.Forms.PictureBox()
        Me.picPlayer206 = New System.Windows.Forms.PictureBox()
        Me.picPlayer212 = New System.Windows.Forms.PictureBox()
        Me.picPlayer205 = New System.Windows.Forms.PictureBox()
        Me.picPlayer209 = New System.Windows.Forms.PictureBox()
        Me.picPlayer204 = New System.Windows.Forms.PictureBox()
        Me.picPlayer203 = New System.Windows.Forms.PictureBox()
        Me.picPlayer210 = New System.Windows.Forms.PictureBox()
        Me.picNext201 = New System.Windows.Forms.PictureBox()
        Me.picPlayer202 = New System.Windows.Forms.PictureBox()
        Me.picPlayer201 = New System.Windows.Forms.PictureBox()
        Me.picPlayer211 = New System.Windows.Forms.PictureBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.lblColumn2 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Column1 = New System.Windows.Forms.Panel()
        Me.picBench101 = New System.Windows.Forms.PictureBox()
        Me.picPlayer107 = New System.Windows.Forms.PictureBox()
        Me.picPlayer108 = New System.Windows.Forms.PictureBox()
        Me.picPlayer106 = New System.Windows.Forms.PictureBox()
        Me.picPlayer112 = New System.Windows.Forms.PictureBox()
        Me.picPlayer105 = New System.Windows.Forms.PictureBox()
        Me.picPlayer109 = New System.Windows.Forms.PictureBox()
        Me.picPlayer104 = New System.Windows.Forms.PictureBox()
        Me.picPlayer103 = New System.Windows.Forms.PictureBox()
        Me.picPlayer110 = New System.Windows.Forms.PictureBox()
        Me.picNext101 = New System.Windows.Forms.PictureBox()
        Me.picPlayer102 = New System.Windows.Forms.PictureBox()
        Me.picPlayer101 = New System.Windows.Forms.PictureBox()
        Me.picPlayer111 = New System.Windows.Forms.PictureBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.lblColumn1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Column0 = New System.Windows.Forms.Panel()
        Me.picBench001 = New System.Windows.Forms.PictureBox()
        Me.picPlayer006 = New System.Windows.Forms.PictureBox()
        Me.picPlayer005 = New System.Windows.Forms.PictureBox()
        Me.picPlayer008 = New System.Windows.Forms.PictureBox()
        Me.picPlayer009 = New System.Windows.Forms.PictureBox()
        Me.picPlayer007 = New System.Windows.Forms.PictureBox()
        Me.picPlayer004 = New System.Windows.Forms.PictureBox()
        Me.picPlayer003 = New System.Windows.Forms.PictureBox()
        Me.picPlayer010 = New System.Windows.Forms.PictureBox()
        Me.picPlayer002 = New System.Windows.Forms.PictureBox()
        Me.picPlayer001 = New System.Windows.Forms.PictureBox()
        Me.picNext001 = New System.Windows.Forms.PictureBox()
        Me.picPlayer011 = New System.Windows.Forms.PictureBox()
        Me.picPlayer012 = New System.Windows.Forms.PictureBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.lblColumn0 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Column4 = New System.Windows.Forms.Panel()
        Me.picBench401 = New System.Windows.Forms.PictureBox()
        Me.picPlayer407 = New System.Windows.Forms.PictureBox()
        Me.picPlayer408 = New System.Windows.Forms.PictureBox()
        Me.picPlayer406 = New System.Windows.Forms.PictureBox()
        Me.picPlayer412 = New System.Windows.Forms.PictureBox()
        Me.picPlayer405 = New System.Windows.Forms.PictureBox()
        Me.picPlayer409 = New System.Windows.Forms.PictureBox()
        Me.picPlayer404 = New System.Windows.Forms.PictureBox()
        Me.picPlayer403 = New System.Windows.Forms.PictureBox()
        Me.picPlayer410 = New System.Windows.Forms.PictureBox()
        Me.picNext401 = New System.Windows.Forms.PictureBox()
        Me.picPlayer402 = New System.Windows.Forms.PictureBox()
        Me.picPlayer401 = New System.Windows.Forms.PictureBox()
        Me.picPlayer411 = New System.Windows.Forms.PictureBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HidePlayersListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lbl1 = New Infragistics.Win.Misc.UltraLabel()
        Me.pnlLabels = New System.Windows.Forms.Panel()
        Me.lbl14 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl13 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl12 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl11 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl10 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl9 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl8 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl7 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl4 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl3 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lbl2 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.btnStart = New System.Windows.Forms.Button()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Column99.SuspendLayout()
        CType(Me.picTeamPlayer039, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer040, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer038, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer037, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer036, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer035, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer034, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer033, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer032, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer031, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer030, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer029, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer028, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer027, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer026, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer025, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer015, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer024, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer016, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer023, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer017, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer022, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer018, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer021, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer019, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamPlayer020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.cmbPlayCall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Column3.SuspendLayout()
        CType(Me.picBench301, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer307, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer308, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer306, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer312, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer305, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer309, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer304, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer303, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer310, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNext301, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer302, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer301, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer311, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel18.SuspendLayout()
        Me.Column2.SuspendLayout()
        CType(Me.picBench201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer207, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer208, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer206, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer212, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer205, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer209, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer204, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer203, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer210, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNext201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer211, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        Me.Column1.SuspendLayout()
        CType(Me.picBench101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNext101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer111, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        Me.Column0.SuspendLayout()
        CType(Me.picBench001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer006, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer005, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer009, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer007, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer004, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNext001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer012, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        Me.Column4.SuspendLayout()
        CType(Me.picBench401, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer407, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer408, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer406, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer412, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer405, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer409, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer404, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer403, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer410, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNext401, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer402, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer401, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer411, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlLabels.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Column99)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Black
        Me.SplitContainer1.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnClear)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRefresh)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkEnableColumn4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkEnableColumn3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkEnableColumn2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkEnableColumn1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Column3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkEnableColumn0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Column2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Column1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Column0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Column4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MenuStrip1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlLabels)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnStart)
        Me.SplitContainer1.Size = New System.Drawing.Size(1600, 900)
        Me.SplitContainer1.SplitterDistance = 330
        Me.SplitContainer1.TabIndex = 0
        '
        'Column99
        '
        Me.Column99.AutoScroll = True
        Me.Column99.BackColor = System.Drawing.Color.Black
        Me.Column99.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Column99.Controls.Add(Me.picTeamPlayer039)
        Me.Column99.Controls.Add(Me.picTeamPlayer040)
        Me.Column99.Controls.Add(Me.picTeamPlayer01)
        Me.Column99.Controls.Add(Me.picTeamPlayer038)
        Me.Column99.Controls.Add(Me.picTeamPlayer02)
        Me.Column99.Controls.Add(Me.picTeamPlayer037)
        Me.Column99.Controls.Add(Me.picTeamPlayer03)
        Me.Column99.Controls.Add(Me.picTeamPlayer036)
        Me.Column99.Controls.Add(Me.picTeamPlayer04)
        Me.Column99.Controls.Add(Me.picTeamPlayer035)
        Me.Column99.Controls.Add(Me.picTeamPlayer05)
        Me.Column99.Controls.Add(Me.picTeamPlayer034)
        Me.Column99.Controls.Add(Me.picTeamPlayer06)
        Me.Column99.Controls.Add(Me.picTeamPlayer033)
        Me.Column99.Controls.Add(Me.picTeamPlayer07)
        Me.Column99.Controls.Add(Me.picTeamPlayer032)
        Me.Column99.Controls.Add(Me.picTeamPlayer08)
        Me.Column99.Controls.Add(Me.picTeamPlayer031)
        Me.Column99.Controls.Add(Me.picTeamPlayer09)
        Me.Column99.Controls.Add(Me.picTeamPlayer030)
        Me.Column99.Controls.Add(Me.picTeamPlayer010)
        Me.Column99.Controls.Add(Me.picTeamPlayer029)
        Me.Column99.Controls.Add(Me.picTeamPlayer011)
        Me.Column99.Controls.Add(Me.picTeamPlayer028)
        Me.Column99.Controls.Add(Me.picTeamPlayer012)
        Me.Column99.Controls.Add(Me.picTeamPlayer027)
        Me.Column99.Controls.Add(Me.picTeamPlayer013)
        Me.Column99.Controls.Add(Me.picTeamPlayer026)
        Me.Column99.Controls.Add(Me.picTeamPlayer014)
        Me.Column99.Controls.Add(Me.picTeamPlayer025)
        Me.Column99.Controls.Add(Me.picTeamPlayer015)
        Me.Column99.Controls.Add(Me.picTeamPlayer024)
        Me.Column99.Controls.Add(Me.picTeamPlayer016)
        Me.Column99.Controls.Add(Me.picTeamPlayer023)
        Me.Column99.Controls.Add(Me.picTeamPlayer017)
        Me.Column99.Controls.Add(Me.picTeamPlayer022)
        Me.Column99.Controls.Add(Me.picTeamPlayer018)
        Me.Column99.Controls.Add(Me.picTeamPlayer021)
        Me.Column99.Controls.Add(Me.picTeamPlayer019)
        Me.Column99.Controls.Add(Me.picTeamPlayer020)
        Me.Column99.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Column99.Location = New System.Drawing.Point(0, 0)
        Me.Column99.Name = "Column99"
        Me.Column99.Size = New System.Drawing.Size(326, 896)
        Me.Column99.TabIndex = 67
        '
        'picTeamPlayer039
        '
        Me.picTeamPlayer039.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer039.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer039.Location = New System.Drawing.Point(157, 872)
        Me.picTeamPlayer039.Name = "picTeamPlayer039"
        Me.picTeamPlayer039.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer039.TabIndex = 67
        Me.picTeamPlayer039.TabStop = False
        Me.picTeamPlayer039.Tag = "39"
        '
        'picTeamPlayer040
        '
        Me.picTeamPlayer040.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer040.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer040.Location = New System.Drawing.Point(157, 920)
        Me.picTeamPlayer040.Name = "picTeamPlayer040"
        Me.picTeamPlayer040.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer040.TabIndex = 68
        Me.picTeamPlayer040.TabStop = False
        Me.picTeamPlayer040.Tag = "40"
        '
        'picTeamPlayer01
        '
        Me.picTeamPlayer01.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer01.Location = New System.Drawing.Point(8, 8)
        Me.picTeamPlayer01.Name = "picTeamPlayer01"
        Me.picTeamPlayer01.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer01.TabIndex = 29
        Me.picTeamPlayer01.TabStop = False
        Me.picTeamPlayer01.Tag = "1"
        '
        'picTeamPlayer038
        '
        Me.picTeamPlayer038.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer038.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer038.Location = New System.Drawing.Point(157, 824)
        Me.picTeamPlayer038.Name = "picTeamPlayer038"
        Me.picTeamPlayer038.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer038.TabIndex = 66
        Me.picTeamPlayer038.TabStop = False
        Me.picTeamPlayer038.Tag = "38"
        '
        'picTeamPlayer02
        '
        Me.picTeamPlayer02.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer02.Location = New System.Drawing.Point(8, 56)
        Me.picTeamPlayer02.Name = "picTeamPlayer02"
        Me.picTeamPlayer02.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer02.TabIndex = 30
        Me.picTeamPlayer02.TabStop = False
        Me.picTeamPlayer02.Tag = "2"
        '
        'picTeamPlayer037
        '
        Me.picTeamPlayer037.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer037.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer037.Location = New System.Drawing.Point(157, 776)
        Me.picTeamPlayer037.Name = "picTeamPlayer037"
        Me.picTeamPlayer037.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer037.TabIndex = 65
        Me.picTeamPlayer037.TabStop = False
        Me.picTeamPlayer037.Tag = "37"
        '
        'picTeamPlayer03
        '
        Me.picTeamPlayer03.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer03.Location = New System.Drawing.Point(8, 104)
        Me.picTeamPlayer03.Name = "picTeamPlayer03"
        Me.picTeamPlayer03.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer03.TabIndex = 31
        Me.picTeamPlayer03.TabStop = False
        Me.picTeamPlayer03.Tag = "3"
        '
        'picTeamPlayer036
        '
        Me.picTeamPlayer036.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer036.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer036.Location = New System.Drawing.Point(157, 728)
        Me.picTeamPlayer036.Name = "picTeamPlayer036"
        Me.picTeamPlayer036.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer036.TabIndex = 64
        Me.picTeamPlayer036.TabStop = False
        Me.picTeamPlayer036.Tag = "36"
        '
        'picTeamPlayer04
        '
        Me.picTeamPlayer04.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer04.Location = New System.Drawing.Point(8, 152)
        Me.picTeamPlayer04.Name = "picTeamPlayer04"
        Me.picTeamPlayer04.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer04.TabIndex = 32
        Me.picTeamPlayer04.TabStop = False
        Me.picTeamPlayer04.Tag = "4"
        '
        'picTeamPlayer035
        '
        Me.picTeamPlayer035.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer035.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer035.Location = New System.Drawing.Point(157, 680)
        Me.picTeamPlayer035.Name = "picTeamPlayer035"
        Me.picTeamPlayer035.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer035.TabIndex = 63
        Me.picTeamPlayer035.TabStop = False
        Me.picTeamPlayer035.Tag = "35"
        '
        'picTeamPlayer05
        '
        Me.picTeamPlayer05.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer05.Location = New System.Drawing.Point(8, 200)
        Me.picTeamPlayer05.Name = "picTeamPlayer05"
        Me.picTeamPlayer05.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer05.TabIndex = 33
        Me.picTeamPlayer05.TabStop = False
        Me.picTeamPlayer05.Tag = "5"
        '
        'picTeamPlayer034
        '
        Me.picTeamPlayer034.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer034.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer034.Location = New System.Drawing.Point(157, 632)
        Me.picTeamPlayer034.Name = "picTeamPlayer034"
        Me.picTeamPlayer034.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer034.TabIndex = 62
        Me.picTeamPlayer034.TabStop = False
        Me.picTeamPlayer034.Tag = "34"
        '
        'picTeamPlayer06
        '
        Me.picTeamPlayer06.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer06.Location = New System.Drawing.Point(8, 248)
        Me.picTeamPlayer06.Name = "picTeamPlayer06"
        Me.picTeamPlayer06.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer06.TabIndex = 34
        Me.picTeamPlayer06.TabStop = False
        Me.picTeamPlayer06.Tag = "6"
        '
        'picTeamPlayer033
        '
        Me.picTeamPlayer033.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer033.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer033.Location = New System.Drawing.Point(157, 584)
        Me.picTeamPlayer033.Name = "picTeamPlayer033"
        Me.picTeamPlayer033.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer033.TabIndex = 61
        Me.picTeamPlayer033.TabStop = False
        Me.picTeamPlayer033.Tag = "33"
        '
        'picTeamPlayer07
        '
        Me.picTeamPlayer07.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer07.Location = New System.Drawing.Point(8, 296)
        Me.picTeamPlayer07.Name = "picTeamPlayer07"
        Me.picTeamPlayer07.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer07.TabIndex = 35
        Me.picTeamPlayer07.TabStop = False
        Me.picTeamPlayer07.Tag = "7"
        '
        'picTeamPlayer032
        '
        Me.picTeamPlayer032.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer032.Location = New System.Drawing.Point(157, 536)
        Me.picTeamPlayer032.Name = "picTeamPlayer032"
        Me.picTeamPlayer032.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer032.TabIndex = 60
        Me.picTeamPlayer032.TabStop = False
        Me.picTeamPlayer032.Tag = "32"
        '
        'picTeamPlayer08
        '
        Me.picTeamPlayer08.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer08.Location = New System.Drawing.Point(8, 344)
        Me.picTeamPlayer08.Name = "picTeamPlayer08"
        Me.picTeamPlayer08.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer08.TabIndex = 36
        Me.picTeamPlayer08.TabStop = False
        Me.picTeamPlayer08.Tag = "8"
        '
        'picTeamPlayer031
        '
        Me.picTeamPlayer031.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer031.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer031.Location = New System.Drawing.Point(157, 488)
        Me.picTeamPlayer031.Name = "picTeamPlayer031"
        Me.picTeamPlayer031.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer031.TabIndex = 59
        Me.picTeamPlayer031.TabStop = False
        Me.picTeamPlayer031.Tag = "31"
        '
        'picTeamPlayer09
        '
        Me.picTeamPlayer09.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer09.Location = New System.Drawing.Point(8, 392)
        Me.picTeamPlayer09.Name = "picTeamPlayer09"
        Me.picTeamPlayer09.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer09.TabIndex = 37
        Me.picTeamPlayer09.TabStop = False
        Me.picTeamPlayer09.Tag = "9"
        '
        'picTeamPlayer030
        '
        Me.picTeamPlayer030.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer030.Location = New System.Drawing.Point(157, 440)
        Me.picTeamPlayer030.Name = "picTeamPlayer030"
        Me.picTeamPlayer030.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer030.TabIndex = 58
        Me.picTeamPlayer030.TabStop = False
        Me.picTeamPlayer030.Tag = "30"
        '
        'picTeamPlayer010
        '
        Me.picTeamPlayer010.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer010.Location = New System.Drawing.Point(8, 440)
        Me.picTeamPlayer010.Name = "picTeamPlayer010"
        Me.picTeamPlayer010.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer010.TabIndex = 38
        Me.picTeamPlayer010.TabStop = False
        Me.picTeamPlayer010.Tag = "10"
        '
        'picTeamPlayer029
        '
        Me.picTeamPlayer029.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer029.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer029.Location = New System.Drawing.Point(157, 392)
        Me.picTeamPlayer029.Name = "picTeamPlayer029"
        Me.picTeamPlayer029.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer029.TabIndex = 57
        Me.picTeamPlayer029.TabStop = False
        Me.picTeamPlayer029.Tag = "29"
        '
        'picTeamPlayer011
        '
        Me.picTeamPlayer011.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer011.Location = New System.Drawing.Point(8, 488)
        Me.picTeamPlayer011.Name = "picTeamPlayer011"
        Me.picTeamPlayer011.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer011.TabIndex = 39
        Me.picTeamPlayer011.TabStop = False
        Me.picTeamPlayer011.Tag = "11"
        '
        'picTeamPlayer028
        '
        Me.picTeamPlayer028.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer028.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer028.Location = New System.Drawing.Point(157, 344)
        Me.picTeamPlayer028.Name = "picTeamPlayer028"
        Me.picTeamPlayer028.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer028.TabIndex = 56
        Me.picTeamPlayer028.TabStop = False
        Me.picTeamPlayer028.Tag = "28"
        '
        'picTeamPlayer012
        '
        Me.picTeamPlayer012.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer012.Location = New System.Drawing.Point(8, 536)
        Me.picTeamPlayer012.Name = "picTeamPlayer012"
        Me.picTeamPlayer012.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer012.TabIndex = 40
        Me.picTeamPlayer012.TabStop = False
        Me.picTeamPlayer012.Tag = "12"
        '
        'picTeamPlayer027
        '
        Me.picTeamPlayer027.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer027.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer027.Location = New System.Drawing.Point(157, 296)
        Me.picTeamPlayer027.Name = "picTeamPlayer027"
        Me.picTeamPlayer027.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer027.TabIndex = 55
        Me.picTeamPlayer027.TabStop = False
        Me.picTeamPlayer027.Tag = "27"
        '
        'picTeamPlayer013
        '
        Me.picTeamPlayer013.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer013.Location = New System.Drawing.Point(8, 584)
        Me.picTeamPlayer013.Name = "picTeamPlayer013"
        Me.picTeamPlayer013.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer013.TabIndex = 41
        Me.picTeamPlayer013.TabStop = False
        Me.picTeamPlayer013.Tag = "13"
        '
        'picTeamPlayer026
        '
        Me.picTeamPlayer026.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer026.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer026.Location = New System.Drawing.Point(157, 248)
        Me.picTeamPlayer026.Name = "picTeamPlayer026"
        Me.picTeamPlayer026.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer026.TabIndex = 54
        Me.picTeamPlayer026.TabStop = False
        Me.picTeamPlayer026.Tag = "26"
        '
        'picTeamPlayer014
        '
        Me.picTeamPlayer014.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer014.Location = New System.Drawing.Point(8, 632)
        Me.picTeamPlayer014.Name = "picTeamPlayer014"
        Me.picTeamPlayer014.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer014.TabIndex = 42
        Me.picTeamPlayer014.TabStop = False
        Me.picTeamPlayer014.Tag = "14"
        '
        'picTeamPlayer025
        '
        Me.picTeamPlayer025.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer025.Location = New System.Drawing.Point(157, 200)
        Me.picTeamPlayer025.Name = "picTeamPlayer025"
        Me.picTeamPlayer025.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer025.TabIndex = 53
        Me.picTeamPlayer025.TabStop = False
        Me.picTeamPlayer025.Tag = "25"
        '
        'picTeamPlayer015
        '
        Me.picTeamPlayer015.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer015.Location = New System.Drawing.Point(8, 680)
        Me.picTeamPlayer015.Name = "picTeamPlayer015"
        Me.picTeamPlayer015.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer015.TabIndex = 43
        Me.picTeamPlayer015.TabStop = False
        Me.picTeamPlayer015.Tag = "15"
        '
        'picTeamPlayer024
        '
        Me.picTeamPlayer024.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer024.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer024.Location = New System.Drawing.Point(157, 152)
        Me.picTeamPlayer024.Name = "picTeamPlayer024"
        Me.picTeamPlayer024.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer024.TabIndex = 52
        Me.picTeamPlayer024.TabStop = False
        Me.picTeamPlayer024.Tag = "24"
        '
        'picTeamPlayer016
        '
        Me.picTeamPlayer016.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer016.Location = New System.Drawing.Point(8, 728)
        Me.picTeamPlayer016.Name = "picTeamPlayer016"
        Me.picTeamPlayer016.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer016.TabIndex = 44
        Me.picTeamPlayer016.TabStop = False
        Me.picTeamPlayer016.Tag = "16"
        '
        'picTeamPlayer023
        '
        Me.picTeamPlayer023.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer023.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer023.Location = New System.Drawing.Point(157, 104)
        Me.picTeamPlayer023.Name = "picTeamPlayer023"
        Me.picTeamPlayer023.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer023.TabIndex = 51
        Me.picTeamPlayer023.TabStop = False
        Me.picTeamPlayer023.Tag = "23"
        '
        'picTeamPlayer017
        '
        Me.picTeamPlayer017.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer017.Location = New System.Drawing.Point(8, 776)
        Me.picTeamPlayer017.Name = "picTeamPlayer017"
        Me.picTeamPlayer017.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer017.TabIndex = 45
        Me.picTeamPlayer017.TabStop = False
        Me.picTeamPlayer017.Tag = "17"
        '
        'picTeamPlayer022
        '
        Me.picTeamPlayer022.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer022.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer022.Location = New System.Drawing.Point(157, 56)
        Me.picTeamPlayer022.Name = "picTeamPlayer022"
        Me.picTeamPlayer022.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer022.TabIndex = 50
        Me.picTeamPlayer022.TabStop = False
        Me.picTeamPlayer022.Tag = "22"
        '
        'picTeamPlayer018
        '
        Me.picTeamPlayer018.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer018.Location = New System.Drawing.Point(8, 824)
        Me.picTeamPlayer018.Name = "picTeamPlayer018"
        Me.picTeamPlayer018.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer018.TabIndex = 46
        Me.picTeamPlayer018.TabStop = False
        Me.picTeamPlayer018.Tag = "18"
        '
        'picTeamPlayer021
        '
        Me.picTeamPlayer021.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer021.Location = New System.Drawing.Point(157, 8)
        Me.picTeamPlayer021.Name = "picTeamPlayer021"
        Me.picTeamPlayer021.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer021.TabIndex = 49
        Me.picTeamPlayer021.TabStop = False
        Me.picTeamPlayer021.Tag = "21"
        '
        'picTeamPlayer019
        '
        Me.picTeamPlayer019.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer019.Location = New System.Drawing.Point(8, 872)
        Me.picTeamPlayer019.Name = "picTeamPlayer019"
        Me.picTeamPlayer019.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer019.TabIndex = 47
        Me.picTeamPlayer019.TabStop = False
        Me.picTeamPlayer019.Tag = "19"
        '
        'picTeamPlayer020
        '
        Me.picTeamPlayer020.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer020.Location = New System.Drawing.Point(8, 920)
        Me.picTeamPlayer020.Name = "picTeamPlayer020"
        Me.picTeamPlayer020.Size = New System.Drawing.Size(143, 45)
        Me.picTeamPlayer020.TabIndex = 48
        Me.picTeamPlayer020.TabStop = False
        Me.picTeamPlayer020.Tag = "20"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.lblTotalTimePlayed)
        Me.Panel3.Location = New System.Drawing.Point(1062, 26)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 80)
        Me.Panel3.TabIndex = 67
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(53, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 16)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Count - Up"
        '
        'lblTotalTimePlayed
        '
        Me.lblTotalTimePlayed.AutoSize = True
        Me.lblTotalTimePlayed.Font = New System.Drawing.Font("SWGamekeys MT", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTotalTimePlayed.ForeColor = System.Drawing.Color.White
        Me.lblTotalTimePlayed.Location = New System.Drawing.Point(10, 34)
        Me.lblTotalTimePlayed.Name = "lblTotalTimePlayed"
        Me.lblTotalTimePlayed.Size = New System.Drawing.Size(175, 32)
        Me.lblTotalTimePlayed.TabIndex = 0
        Me.lblTotalTimePlayed.Text = "00:00"
        Me.lblTotalTimePlayed.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.lblGameTimeRemaining)
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 80)
        Me.Panel1.TabIndex = 79
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(45, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 16)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Count- Down"
        '
        'lblGameTimeRemaining
        '
        Me.lblGameTimeRemaining.AutoSize = True
        Me.lblGameTimeRemaining.Font = New System.Drawing.Font("SWGamekeys MT", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblGameTimeRemaining.ForeColor = System.Drawing.Color.White
        Me.lblGameTimeRemaining.Location = New System.Drawing.Point(9, 34)
        Me.lblGameTimeRemaining.Name = "lblGameTimeRemaining"
        Me.lblGameTimeRemaining.Size = New System.Drawing.Size(175, 32)
        Me.lblGameTimeRemaining.TabIndex = 0
        Me.lblGameTimeRemaining.Text = "20:00"
        Me.lblGameTimeRemaining.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.UltraLabel1)
        Me.Panel4.Controls.Add(Me.cmbPlayCall)
        Me.Panel4.Controls.Add(Me.lblQuarter)
        Me.Panel4.Location = New System.Drawing.Point(0, 27)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1262, 80)
        Me.Panel4.TabIndex = 69
        '
        'UltraLabel1
        '
        appearance1.ForeColor = System.Drawing.Color.AliceBlue
        appearance1.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = appearance1
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(206, 41)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(181, 32)
        Me.UltraLabel1.TabIndex = 78
        Me.UltraLabel1.Text = "Game Style :"
        '
        'cmbPlayCall
        '
        Me.cmbPlayCall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPlayCall.CheckedListSettings.CheckStateMember = ""
        appearance9.BackColor = System.Drawing.SystemColors.Window
        appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbPlayCall.DisplayLayout.Appearance = appearance9
        Me.cmbPlayCall.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbPlayCall.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPlayCall.DisplayLayout.GroupByBox.Appearance = appearance10
        appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPlayCall.DisplayLayout.GroupByBox.BandLabelAppearance = appearance12
        Me.cmbPlayCall.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance11.BackColor2 = System.Drawing.SystemColors.Control
        appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPlayCall.DisplayLayout.GroupByBox.PromptAppearance = appearance11
        Me.cmbPlayCall.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbPlayCall.DisplayLayout.MaxRowScrollRegions = 1
        appearance18.BackColor = System.Drawing.SystemColors.Window
        appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPlayCall.DisplayLayout.Override.ActiveCellAppearance = appearance18
        appearance14.BackColor = System.Drawing.SystemColors.Highlight
        appearance14.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbPlayCall.DisplayLayout.Override.ActiveRowAppearance = appearance14
        Me.cmbPlayCall.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbPlayCall.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPlayCall.DisplayLayout.Override.CardAreaAppearance = appearance21
        appearance17.BorderColor = System.Drawing.Color.Silver
        appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbPlayCall.DisplayLayout.Override.CellAppearance = appearance17
        Me.cmbPlayCall.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbPlayCall.DisplayLayout.Override.CellPadding = 0
        appearance15.BackColor = System.Drawing.SystemColors.Control
        appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPlayCall.DisplayLayout.Override.GroupByRowAppearance = appearance15
        appearance16.TextHAlignAsString = "Left"
        Me.cmbPlayCall.DisplayLayout.Override.HeaderAppearance = appearance16
        Me.cmbPlayCall.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbPlayCall.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance19.BackColor = System.Drawing.SystemColors.Window
        appearance19.BorderColor = System.Drawing.Color.Silver
        Me.cmbPlayCall.DisplayLayout.Override.RowAppearance = appearance19
        Me.cmbPlayCall.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance20.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbPlayCall.DisplayLayout.Override.TemplateAddRowAppearance = appearance20
        Me.cmbPlayCall.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbPlayCall.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbPlayCall.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbPlayCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlayCall.Location = New System.Drawing.Point(393, 41)
        Me.cmbPlayCall.Name = "cmbPlayCall"
        Me.cmbPlayCall.Size = New System.Drawing.Size(663, 32)
        Me.cmbPlayCall.TabIndex = 6
        '
        'lblQuarter
        '
        appearance3.BackColor = System.Drawing.Color.Transparent
        appearance3.FontData.SizeInPoints = 26.0!
        appearance3.ForeColor = System.Drawing.Color.White
        appearance3.TextHAlignAsString = "Center"
        Me.lblQuarter.Appearance = appearance3
        Me.lblQuarter.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblQuarter.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuarter.Location = New System.Drawing.Point(0, 0)
        Me.lblQuarter.Name = "lblQuarter"
        Me.lblQuarter.Size = New System.Drawing.Size(1262, 35)
        Me.lblQuarter.TabIndex = 5
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnClear.Location = New System.Drawing.Point(553, 876)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(138, 35)
        Me.btnClear.TabIndex = 68
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnRefresh.Location = New System.Drawing.Point(92, 870)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(138, 35)
        Me.btnRefresh.TabIndex = 64
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'chkEnableColumn4
        '
        Me.chkEnableColumn4.AutoSize = True
        Me.chkEnableColumn4.BackColor = System.Drawing.Color.Black
        Me.chkEnableColumn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableColumn4.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkEnableColumn4.Location = New System.Drawing.Point(700, 851)
        Me.chkEnableColumn4.Name = "chkEnableColumn4"
        Me.chkEnableColumn4.Size = New System.Drawing.Size(76, 20)
        Me.chkEnableColumn4.TabIndex = 62
        Me.chkEnableColumn4.Text = "Enable"
        Me.chkEnableColumn4.UseVisualStyleBackColor = False
        '
        'chkEnableColumn3
        '
        Me.chkEnableColumn3.AutoSize = True
        Me.chkEnableColumn3.BackColor = System.Drawing.Color.Black
        Me.chkEnableColumn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableColumn3.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkEnableColumn3.Location = New System.Drawing.Point(547, 851)
        Me.chkEnableColumn3.Name = "chkEnableColumn3"
        Me.chkEnableColumn3.Size = New System.Drawing.Size(76, 20)
        Me.chkEnableColumn3.TabIndex = 45
        Me.chkEnableColumn3.Text = "Enable"
        Me.chkEnableColumn3.UseVisualStyleBackColor = False
        '
        'chkEnableColumn2
        '
        Me.chkEnableColumn2.AutoSize = True
        Me.chkEnableColumn2.BackColor = System.Drawing.Color.Black
        Me.chkEnableColumn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableColumn2.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkEnableColumn2.Location = New System.Drawing.Point(396, 851)
        Me.chkEnableColumn2.Name = "chkEnableColumn2"
        Me.chkEnableColumn2.Size = New System.Drawing.Size(76, 20)
        Me.chkEnableColumn2.TabIndex = 44
        Me.chkEnableColumn2.Text = "Enable"
        Me.chkEnableColumn2.UseVisualStyleBackColor = False
        '
        'chkEnableColumn1
        '
        Me.chkEnableColumn1.AutoSize = True
        Me.chkEnableColumn1.BackColor = System.Drawing.Color.Black
        Me.chkEnableColumn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableColumn1.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkEnableColumn1.Location = New System.Drawing.Point(244, 851)
        Me.chkEnableColumn1.Name = "chkEnableColumn1"
        Me.chkEnableColumn1.Size = New System.Drawing.Size(76, 20)
        Me.chkEnableColumn1.TabIndex = 43
        Me.chkEnableColumn1.Text = "Enable"
        Me.chkEnableColumn1.UseVisualStyleBackColor = False
        '
        'Column3
        '
        Me.Column3.BackColor = System.Drawing.Color.Black
        Me.Column3.Controls.Add(Me.picBench301)
        Me.Column3.Controls.Add(Me.picPlayer307)
        Me.Column3.Controls.Add(Me.picPlayer308)
        Me.Column3.Controls.Add(Me.picPlayer306)
        Me.Column3.Controls.Add(Me.picPlayer312)
        Me.Column3.Controls.Add(Me.picPlayer305)
        Me.Column3.Controls.Add(Me.picPlayer309)
        Me.Column3.Controls.Add(Me.picPlayer304)
        Me.Column3.Controls.Add(Me.picPlayer303)
        Me.Column3.Controls.Add(Me.picPlayer310)
        Me.Column3.Controls.Add(Me.picNext301)
        Me.Column3.Controls.Add(Me.picPlayer302)
        Me.Column3.Controls.Add(Me.picPlayer301)
        Me.Column3.Controls.Add(Me.picPlayer311)
        Me.Column3.Controls.Add(Me.Panel18)
        Me.Column3.Controls.Add(Me.Panel10)
        Me.Column3.Location = New System.Drawing.Point(544, 112)
        Me.Column3.Name = "Column3"
        Me.Column3.Size = New System.Drawing.Size(149, 735)
        Me.Column3.TabIndex = 60
        '
        'picBench301
        '
        Me.picBench301.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBench301.BackColor = System.Drawing.Color.Gray
        Me.picBench301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBench301.Location = New System.Drawing.Point(3, 4)
        Me.picBench301.Name = "picBench301"
        Me.picBench301.Size = New System.Drawing.Size(144, 45)
        Me.picBench301.TabIndex = 28
        Me.picBench301.TabStop = False
        Me.picBench301.Tag = "1"
        '
        'picPlayer307
        '
        Me.picPlayer307.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer307.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer307.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer307.Location = New System.Drawing.Point(3, 435)
        Me.picPlayer307.Name = "picPlayer307"
        Me.picPlayer307.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer307.TabIndex = 36
        Me.picPlayer307.TabStop = False
        Me.picPlayer307.Tag = "9"
        '
        'picPlayer308
        '
        Me.picPlayer308.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer308.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer308.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer308.Location = New System.Drawing.Point(3, 484)
        Me.picPlayer308.Name = "picPlayer308"
        Me.picPlayer308.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer308.TabIndex = 37
        Me.picPlayer308.TabStop = False
        Me.picPlayer308.Tag = "10"
        '
        'picPlayer306
        '
        Me.picPlayer306.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer306.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer306.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer306.Location = New System.Drawing.Point(3, 386)
        Me.picPlayer306.Name = "picPlayer306"
        Me.picPlayer306.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer306.TabIndex = 35
        Me.picPlayer306.TabStop = False
        Me.picPlayer306.Tag = "8"
        '
        'picPlayer312
        '
        Me.picPlayer312.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer312.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer312.Location = New System.Drawing.Point(3, 680)
        Me.picPlayer312.Name = "picPlayer312"
        Me.picPlayer312.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer312.TabIndex = 41
        Me.picPlayer312.TabStop = False
        Me.picPlayer312.Tag = "14"
        '
        'picPlayer305
        '
        Me.picPlayer305.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer305.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer305.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer305.Location = New System.Drawing.Point(3, 337)
        Me.picPlayer305.Name = "picPlayer305"
        Me.picPlayer305.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer305.TabIndex = 34
        Me.picPlayer305.TabStop = False
        Me.picPlayer305.Tag = "7"
        '
        'picPlayer309
        '
        Me.picPlayer309.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer309.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer309.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer309.Location = New System.Drawing.Point(3, 533)
        Me.picPlayer309.Name = "picPlayer309"
        Me.picPlayer309.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer309.TabIndex = 38
        Me.picPlayer309.TabStop = False
        Me.picPlayer309.Tag = "11"
        '
        'picPlayer304
        '
        Me.picPlayer304.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer304.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer304.Location = New System.Drawing.Point(3, 288)
        Me.picPlayer304.Name = "picPlayer304"
        Me.picPlayer304.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer304.TabIndex = 33
        Me.picPlayer304.TabStop = False
        Me.picPlayer304.Tag = "6"
        '
        'picPlayer303
        '
        Me.picPlayer303.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer303.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer303.Location = New System.Drawing.Point(3, 239)
        Me.picPlayer303.Name = "picPlayer303"
        Me.picPlayer303.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer303.TabIndex = 32
        Me.picPlayer303.TabStop = False
        Me.picPlayer303.Tag = "5"
        '
        'picPlayer310
        '
        Me.picPlayer310.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer310.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer310.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer310.Location = New System.Drawing.Point(3, 582)
        Me.picPlayer310.Name = "picPlayer310"
        Me.picPlayer310.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer310.TabIndex = 39
        Me.picPlayer310.TabStop = False
        Me.picPlayer310.Tag = "12"
        '
        'picNext301
        '
        Me.picNext301.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNext301.BackColor = System.Drawing.Color.Olive
        Me.picNext301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNext301.Location = New System.Drawing.Point(3, 58)
        Me.picNext301.Name = "picNext301"
        Me.picNext301.Size = New System.Drawing.Size(144, 45)
        Me.picNext301.TabIndex = 29
        Me.picNext301.TabStop = False
        Me.picNext301.Tag = "2"
        '
        'picPlayer302
        '
        Me.picPlayer302.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer302.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer302.Location = New System.Drawing.Point(3, 190)
        Me.picPlayer302.Name = "picPlayer302"
        Me.picPlayer302.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer302.TabIndex = 31
        Me.picPlayer302.TabStop = False
        Me.picPlayer302.Tag = "4"
        '
        'picPlayer301
        '
        Me.picPlayer301.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer301.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer301.Location = New System.Drawing.Point(3, 141)
        Me.picPlayer301.Name = "picPlayer301"
        Me.picPlayer301.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer301.TabIndex = 30
        Me.picPlayer301.TabStop = False
        Me.picPlayer301.Tag = "3"
        '
        'picPlayer311
        '
        Me.picPlayer311.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer311.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer311.Location = New System.Drawing.Point(3, 631)
        Me.picPlayer311.Name = "picPlayer311"
        Me.picPlayer311.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer311.TabIndex = 40
        Me.picPlayer311.TabStop = False
        Me.picPlayer311.Tag = "13"
        '
        'Panel18
        '
        Me.Panel18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel18.BackColor = System.Drawing.Color.Olive
        Me.Panel18.Controls.Add(Me.lblColumn3)
        Me.Panel18.Location = New System.Drawing.Point(0, 54)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(149, 81)
        Me.Panel18.TabIndex = 77
        '
        'lblColumn3
        '
        Me.lblColumn3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance7.BackColor = System.Drawing.Color.Olive
        appearance7.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblColumn3.Appearance = appearance7
        Me.lblColumn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn3.Location = New System.Drawing.Point(3, 51)
        Me.lblColumn3.Name = "lblColumn3"
        Me.lblColumn3.Size = New System.Drawing.Size(146, 30)
        Me.lblColumn3.TabIndex = 84
        Me.lblColumn3.Text = "Next"
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.Color.Gray
        Me.Panel10.Location = New System.Drawing.Point(0, -3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(149, 66)
        Me.Panel10.TabIndex = 73
        '
        'chkEnableColumn0
        '
        Me.chkEnableColumn0.AutoSize = True
        Me.chkEnableColumn0.BackColor = System.Drawing.Color.Black
        Me.chkEnableColumn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableColumn0.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkEnableColumn0.Location = New System.Drawing.Point(92, 853)
        Me.chkEnableColumn0.Name = "chkEnableColumn0"
        Me.chkEnableColumn0.Size = New System.Drawing.Size(76, 20)
        Me.chkEnableColumn0.TabIndex = 42
        Me.chkEnableColumn0.Text = "Enable"
        Me.chkEnableColumn0.UseVisualStyleBackColor = False
        '
        'Column2
        '
        Me.Column2.BackColor = System.Drawing.Color.Black
        Me.Column2.Controls.Add(Me.picBench201)
        Me.Column2.Controls.Add(Me.picPlayer207)
        Me.Column2.Controls.Add(Me.picPlayer208)
        Me.Column2.Controls.Add(Me.picPlayer206)
        Me.Column2.Controls.Add(Me.picPlayer212)
        Me.Column2.Controls.Add(Me.picPlayer205)
        Me.Column2.Controls.Add(Me.picPlayer209)
        Me.Column2.Controls.Add(Me.picPlayer204)
        Me.Column2.Controls.Add(Me.picPlayer203)
        Me.Column2.Controls.Add(Me.picPlayer210)
        Me.Column2.Controls.Add(Me.picNext201)
        Me.Column2.Controls.Add(Me.picPlayer202)
        Me.Column2.Controls.Add(Me.picPlayer201)
        Me.Column2.Controls.Add(Me.picPlayer211)
        Me.Column2.Controls.Add(Me.Panel17)
        Me.Column2.Controls.Add(Me.Panel7)
        Me.Column2.Location = New System.Drawing.Point(393, 112)
        Me.Column2.Name = "Column2"
        Me.Column2.Size = New System.Drawing.Size(149, 735)
        Me.Column2.TabIndex = 59
        '
        'picBench201
        '
        Me.picBench201.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBench201.BackColor = System.Drawing.Color.Gray
        Me.picBench201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBench201.Location = New System.Drawing.Point(3, 4)
        Me.picBench201.Name = "picBench201"
        Me.picBench201.Size = New System.Drawing.Size(144, 45)
        Me.picBench201.TabIndex = 28
        Me.picBench201.TabStop = False
        Me.picBench201.Tag = "1"
        '
        'picPlayer207
        '
        Me.picPlayer207.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer207.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer207.Location = New System.Drawing.Point(3, 435)
        Me.picPlayer207.Name = "picPlayer207"
        Me.picPlayer207.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer207.TabIndex = 36
        Me.picPlayer207.TabStop = False
        Me.picPlayer207.Tag = "9"
        '
        'picPlayer208
        '
        Me.picPlayer208.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer208.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer208.Location = New System.Drawing.Point(3, 484)
        Me.picPlayer208.Name = "picPlayer208"
        Me.picPlayer208.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer208.TabIndex = 37
        Me.picPlayer208.TabStop = False
        Me.picPlayer208.Tag = "10"
        '
        'picPlayer206
        '
        Me.picPlayer206.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer206.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer206.Location = New System.Drawing.Point(3, 386)
        Me.picPlayer206.Name = "picPlayer206"
        Me.picPlayer206.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer206.TabIndex = 35
        Me.picPlayer206.TabStop = False
        Me.picPlayer206.Tag = "8"
        '
        'picPlayer212
        '
        Me.picPlayer212.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer212.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer212.Location = New System.Drawing.Point(3, 680)
        Me.picPlayer212.Name = "picPlayer212"
        Me.picPlayer212.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer212.TabIndex = 41
        Me.picPlayer212.TabStop = False
        Me.picPlayer212.Tag = "14"
        '
        'picPlayer205
        '
        Me.picPlayer205.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer205.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer205.Location = New System.Drawing.Point(3, 337)
        Me.picPlayer205.Name = "picPlayer205"
        Me.picPlayer205.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer205.TabIndex = 34
        Me.picPlayer205.TabStop = False
        Me.picPlayer205.Tag = "7"
        '
        'picPlayer209
        '
        Me.picPlayer209.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer209.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer209.Location = New System.Drawing.Point(3, 533)
        Me.picPlayer209.Name = "picPlayer209"
        Me.picPlayer209.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer209.TabIndex = 38
        Me.picPlayer209.TabStop = False
        Me.picPlayer209.Tag = "11"
        '
        'picPlayer204
        '
        Me.picPlayer204.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer204.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer204.Location = New System.Drawing.Point(3, 288)
        Me.picPlayer204.Name = "picPlayer204"
        Me.picPlayer204.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer204.TabIndex = 33
        Me.picPlayer204.TabStop = False
        Me.picPlayer204.Tag = "6"
        '
        'picPlayer203
        '
        Me.picPlayer203.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer203.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer203.Location = New System.Drawing.Point(3, 239)
        Me.picPlayer203.Name = "picPlayer203"
        Me.picPlayer203.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer203.TabIndex = 32
        Me.picPlayer203.TabStop = False
        Me.picPlayer203.Tag = "5"
        '
        'picPlayer210
        '
        Me.picPlayer210.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer210.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer210.Location = New System.Drawing.Point(3, 582)
        Me.picPlayer210.Name = "picPlayer210"
        Me.picPlayer210.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer210.TabIndex = 39
        Me.picPlayer210.TabStop = False
        Me.picPlayer210.Tag = "12"
        '
        'picNext201
        '
        Me.picNext201.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNext201.BackColor = System.Drawing.Color.Olive
        Me.picNext201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNext201.Location = New System.Drawing.Point(3, 58)
        Me.picNext201.Name = "picNext201"
        Me.picNext201.Size = New System.Drawing.Size(144, 45)
        Me.picNext201.TabIndex = 29
        Me.picNext201.TabStop = False
        Me.picNext201.Tag = "2"
        '
        'picPlayer202
        '
        Me.picPlayer202.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer202.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer202.Location = New System.Drawing.Point(3, 190)
        Me.picPlayer202.Name = "picPlayer202"
        Me.picPlayer202.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer202.TabIndex = 31
        Me.picPlayer202.TabStop = False
        Me.picPlayer202.Tag = "4"
        '
        'picPlayer201
        '
        Me.picPlayer201.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer201.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer201.Location = New System.Drawing.Point(3, 141)
        Me.picPlayer201.Name = "picPlayer201"
        Me.picPlayer201.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer201.TabIndex = 30
        Me.picPlayer201.TabStop = False
        Me.picPlayer201.Tag = "3"
        '
        'picPlayer211
        '
        Me.picPlayer211.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer211.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer211.Location = New System.Drawing.Point(3, 631)
        Me.picPlayer211.Name = "picPlayer211"
        Me.picPlayer211.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer211.TabIndex = 40
        Me.picPlayer211.TabStop = False
        Me.picPlayer211.Tag = "13"
        '
        'Panel17
        '
        Me.Panel17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel17.BackColor = System.Drawing.Color.Olive
        Me.Panel17.Controls.Add(Me.lblColumn2)
        Me.Panel17.Location = New System.Drawing.Point(0, 54)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(149, 81)
        Me.Panel17.TabIndex = 77
        '
        'lblColumn2
        '
        Me.lblColumn2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance28.BackColor = System.Drawing.Color.Olive
        appearance28.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblColumn2.Appearance = appearance28
        Me.lblColumn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn2.Location = New System.Drawing.Point(3, 51)
        Me.lblColumn2.Name = "lblColumn2"
        Me.lblColumn2.Size = New System.Drawing.Size(146, 30)
        Me.lblColumn2.TabIndex = 84
        Me.lblColumn2.Text = "Next"
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.Gray
        Me.Panel7.Location = New System.Drawing.Point(0, -3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(149, 66)
        Me.Panel7.TabIndex = 73
        '
        'Column1
        '
        Me.Column1.BackColor = System.Drawing.Color.Black
        Me.Column1.Controls.Add(Me.picBench101)
        Me.Column1.Controls.Add(Me.picPlayer107)
        Me.Column1.Controls.Add(Me.picPlayer108)
        Me.Column1.Controls.Add(Me.picPlayer106)
        Me.Column1.Controls.Add(Me.picPlayer112)
        Me.Column1.Controls.Add(Me.picPlayer105)
        Me.Column1.Controls.Add(Me.picPlayer109)
        Me.Column1.Controls.Add(Me.picPlayer104)
        Me.Column1.Controls.Add(Me.picPlayer103)
        Me.Column1.Controls.Add(Me.picPlayer110)
        Me.Column1.Controls.Add(Me.picNext101)
        Me.Column1.Controls.Add(Me.picPlayer102)
        Me.Column1.Controls.Add(Me.picPlayer101)
        Me.Column1.Controls.Add(Me.picPlayer111)
        Me.Column1.Controls.Add(Me.Panel16)
        Me.Column1.Controls.Add(Me.Panel8)
        Me.Column1.Location = New System.Drawing.Point(241, 112)
        Me.Column1.Name = "Column1"
        Me.Column1.Size = New System.Drawing.Size(149, 735)
        Me.Column1.TabIndex = 58
        '
        'picBench101
        '
        Me.picBench101.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBench101.BackColor = System.Drawing.Color.Gray
        Me.picBench101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBench101.Location = New System.Drawing.Point(3, 4)
        Me.picBench101.Name = "picBench101"
        Me.picBench101.Size = New System.Drawing.Size(144, 45)
        Me.picBench101.TabIndex = 28
        Me.picBench101.TabStop = False
        Me.picBench101.Tag = "1"
        '
        'picPlayer107
        '
        Me.picPlayer107.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer107.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer107.Location = New System.Drawing.Point(3, 435)
        Me.picPlayer107.Name = "picPlayer107"
        Me.picPlayer107.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer107.TabIndex = 36
        Me.picPlayer107.TabStop = False
        Me.picPlayer107.Tag = "9"
        '
        'picPlayer108
        '
        Me.picPlayer108.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer108.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer108.Location = New System.Drawing.Point(2, 484)
        Me.picPlayer108.Name = "picPlayer108"
        Me.picPlayer108.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer108.TabIndex = 37
        Me.picPlayer108.TabStop = False
        Me.picPlayer108.Tag = "10"
        '
        'picPlayer106
        '
        Me.picPlayer106.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer106.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer106.Location = New System.Drawing.Point(3, 386)
        Me.picPlayer106.Name = "picPlayer106"
        Me.picPlayer106.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer106.TabIndex = 35
        Me.picPlayer106.TabStop = False
        Me.picPlayer106.Tag = "8"
        '
        'picPlayer112
        '
        Me.picPlayer112.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer112.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer112.Location = New System.Drawing.Point(3, 680)
        Me.picPlayer112.Name = "picPlayer112"
        Me.picPlayer112.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer112.TabIndex = 41
        Me.picPlayer112.TabStop = False
        Me.picPlayer112.Tag = "14"
        '
        'picPlayer105
        '
        Me.picPlayer105.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer105.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer105.Location = New System.Drawing.Point(3, 337)
        Me.picPlayer105.Name = "picPlayer105"
        Me.picPlayer105.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer105.TabIndex = 34
        Me.picPlayer105.TabStop = False
        Me.picPlayer105.Tag = "7"
        '
        'picPlayer109
        '
        Me.picPlayer109.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer109.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer109.Location = New System.Drawing.Point(3, 533)
        Me.picPlayer109.Name = "picPlayer109"
        Me.picPlayer109.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer109.TabIndex = 38
        Me.picPlayer109.TabStop = False
        Me.picPlayer109.Tag = "11"
        '
        'picPlayer104
        '
        Me.picPlayer104.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer104.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer104.Location = New System.Drawing.Point(3, 288)
        Me.picPlayer104.Name = "picPlayer104"
        Me.picPlayer104.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer104.TabIndex = 33
        Me.picPlayer104.TabStop = False
        Me.picPlayer104.Tag = "6"
        '
        'picPlayer103
        '
        Me.picPlayer103.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer103.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer103.Location = New System.Drawing.Point(3, 239)
        Me.picPlayer103.Name = "picPlayer103"
        Me.picPlayer103.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer103.TabIndex = 32
        Me.picPlayer103.TabStop = False
        Me.picPlayer103.Tag = "5"
        '
        'picPlayer110
        '
        Me.picPlayer110.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer110.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer110.Location = New System.Drawing.Point(3, 582)
        Me.picPlayer110.Name = "picPlayer110"
        Me.picPlayer110.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer110.TabIndex = 39
        Me.picPlayer110.TabStop = False
        Me.picPlayer110.Tag = "12"
        '
        'picNext101
        '
        Me.picNext101.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNext101.BackColor = System.Drawing.Color.Olive
        Me.picNext101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNext101.Location = New System.Drawing.Point(3, 58)
        Me.picNext101.Name = "picNext101"
        Me.picNext101.Size = New System.Drawing.Size(144, 45)
        Me.picNext101.TabIndex = 29
        Me.picNext101.TabStop = False
        Me.picNext101.Tag = "2"
        '
        'picPlayer102
        '
        Me.picPlayer102.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer102.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer102.Location = New System.Drawing.Point(3, 190)
        Me.picPlayer102.Name = "picPlayer102"
        Me.picPlayer102.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer102.TabIndex = 31
        Me.picPlayer102.TabStop = False
        Me.picPlayer102.Tag = "4"
        '
        'picPlayer101
        '
        Me.picPlayer101.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer101.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer101.Location = New System.Drawing.Point(3, 141)
        Me.picPlayer101.Name = "picPlayer101"
        Me.picPlayer101.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer101.TabIndex = 30
        Me.picPlayer101.TabStop = False
        Me.picPlayer101.Tag = "3"
        '
        'picPlayer111
        '
        Me.picPlayer111.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer111.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer111.Location = New System.Drawing.Point(3, 631)
        Me.picPlayer111.Name = "picPlayer111"
        Me.picPlayer111.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer111.TabIndex = 40
        Me.picPlayer111.TabStop = False
        Me.picPlayer111.Tag = "13"
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel16.BackColor = System.Drawing.Color.Olive
        Me.Panel16.Controls.Add(Me.lblColumn1)
        Me.Panel16.Location = New System.Drawing.Point(0, 54)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(149, 81)
        Me.Panel16.TabIndex = 77
        '
        'lblColumn1
        '
        Me.lblColumn1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance13.BackColor = System.Drawing.Color.Olive
        appearance13.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblColumn1.Appearance = appearance13
        Me.lblColumn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn1.Location = New System.Drawing.Point(0, 51)
        Me.lblColumn1.Name = "lblColumn1"
        Me.lblColumn1.Size = New System.Drawing.Size(146, 30)
        Me.lblColumn1.TabIndex = 83
        Me.lblColumn1.Text = "Next"
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.Gray
        Me.Panel8.Location = New System.Drawing.Point(0, -3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(149, 65)
        Me.Panel8.TabIndex = 73
        '
        'Column0
        '
        Me.Column0.BackColor = System.Drawing.Color.Black
        Me.Column0.Controls.Add(Me.picBench001)
        Me.Column0.Controls.Add(Me.picPlayer006)
        Me.Column0.Controls.Add(Me.picPlayer005)
        Me.Column0.Controls.Add(Me.picPlayer008)
        Me.Column0.Controls.Add(Me.picPlayer009)
        Me.Column0.Controls.Add(Me.picPlayer007)
        Me.Column0.Controls.Add(Me.picPlayer004)
        Me.Column0.Controls.Add(Me.picPlayer003)
        Me.Column0.Controls.Add(Me.picPlayer010)
        Me.Column0.Controls.Add(Me.picPlayer002)
        Me.Column0.Controls.Add(Me.picPlayer001)
        Me.Column0.Controls.Add(Me.picNext001)
        Me.Column0.Controls.Add(Me.picPlayer011)
        Me.Column0.Controls.Add(Me.picPlayer012)
        Me.Column0.Controls.Add(Me.Panel14)
        Me.Column0.Controls.Add(Me.Panel9)
        Me.Column0.Location = New System.Drawing.Point(89, 112)
        Me.Column0.Name = "Column0"
        Me.Column0.Size = New System.Drawing.Size(149, 735)
        Me.Column0.TabIndex = 57
        '
        'picBench001
        '
        Me.picBench001.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBench001.BackColor = System.Drawing.Color.Gray
        Me.picBench001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBench001.Location = New System.Drawing.Point(3, 4)
        Me.picBench001.Name = "picBench001"
        Me.picBench001.Size = New System.Drawing.Size(144, 45)
        Me.picBench001.TabIndex = 28
        Me.picBench001.TabStop = False
        Me.picBench001.Tag = "1"
        '
        'picPlayer006
        '
        Me.picPlayer006.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer006.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer006.Location = New System.Drawing.Point(3, 386)
        Me.picPlayer006.Name = "picPlayer006"
        Me.picPlayer006.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer006.TabIndex = 35
        Me.picPlayer006.TabStop = False
        Me.picPlayer006.Tag = "8"
        '
        'picPlayer005
        '
        Me.picPlayer005.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer005.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer005.Location = New System.Drawing.Point(3, 337)
        Me.picPlayer005.Name = "picPlayer005"
        Me.picPlayer005.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer005.TabIndex = 34
        Me.picPlayer005.TabStop = False
        Me.picPlayer005.Tag = "7"
        '
        'picPlayer008
        '
        Me.picPlayer008.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer008.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer008.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer008.Location = New System.Drawing.Point(3, 484)
        Me.picPlayer008.Name = "picPlayer008"
        Me.picPlayer008.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer008.TabIndex = 37
        Me.picPlayer008.TabStop = False
        Me.picPlayer008.Tag = "10"
        '
        'picPlayer009
        '
        Me.picPlayer009.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer009.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer009.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer009.Location = New System.Drawing.Point(3, 533)
        Me.picPlayer009.Name = "picPlayer009"
        Me.picPlayer009.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer009.TabIndex = 38
        Me.picPlayer009.TabStop = False
        Me.picPlayer009.Tag = "11"
        '
        'picPlayer007
        '
        Me.picPlayer007.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer007.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer007.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer007.Location = New System.Drawing.Point(3, 435)
        Me.picPlayer007.Name = "picPlayer007"
        Me.picPlayer007.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer007.TabIndex = 36
        Me.picPlayer007.TabStop = False
        Me.picPlayer007.Tag = "9"
        '
        'picPlayer004
        '
        Me.picPlayer004.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer004.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer004.Location = New System.Drawing.Point(3, 288)
        Me.picPlayer004.Name = "picPlayer004"
        Me.picPlayer004.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer004.TabIndex = 33
        Me.picPlayer004.TabStop = False
        Me.picPlayer004.Tag = "6"
        '
        'picPlayer003
        '
        Me.picPlayer003.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer003.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer003.Location = New System.Drawing.Point(3, 239)
        Me.picPlayer003.Name = "picPlayer003"
        Me.picPlayer003.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer003.TabIndex = 32
        Me.picPlayer003.TabStop = False
        Me.picPlayer003.Tag = "5"
        '
        'picPlayer010
        '
        Me.picPlayer010.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer010.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer010.Location = New System.Drawing.Point(3, 582)
        Me.picPlayer010.Name = "picPlayer010"
        Me.picPlayer010.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer010.TabIndex = 39
        Me.picPlayer010.TabStop = False
        Me.picPlayer010.Tag = "12"
        '
        'picPlayer002
        '
        Me.picPlayer002.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer002.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer002.Location = New System.Drawing.Point(3, 190)
        Me.picPlayer002.Name = "picPlayer002"
        Me.picPlayer002.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer002.TabIndex = 31
        Me.picPlayer002.TabStop = False
        Me.picPlayer002.Tag = "4"
        '
        'picPlayer001
        '
        Me.picPlayer001.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer001.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer001.Location = New System.Drawing.Point(3, 141)
        Me.picPlayer001.Name = "picPlayer001"
        Me.picPlayer001.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer001.TabIndex = 30
        Me.picPlayer001.TabStop = False
        Me.picPlayer001.Tag = "3"
        '
        'picNext001
        '
        Me.picNext001.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNext001.BackColor = System.Drawing.Color.Olive
        Me.picNext001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNext001.Location = New System.Drawing.Point(3, 58)
        Me.picNext001.Name = "picNext001"
        Me.picNext001.Size = New System.Drawing.Size(144, 45)
        Me.picNext001.TabIndex = 29
        Me.picNext001.TabStop = False
        Me.picNext001.Tag = "2"
        '
        'picPlayer011
        '
        Me.picPlayer011.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer011.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer011.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer011.Location = New System.Drawing.Point(3, 631)
        Me.picPlayer011.Name = "picPlayer011"
        Me.picPlayer011.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer011.TabIndex = 40
        Me.picPlayer011.TabStop = False
        Me.picPlayer011.Tag = "13"
        '
        'picPlayer012
        '
        Me.picPlayer012.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer012.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer012.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer012.Location = New System.Drawing.Point(3, 680)
        Me.picPlayer012.Name = "picPlayer012"
        Me.picPlayer012.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer012.TabIndex = 41
        Me.picPlayer012.TabStop = False
        Me.picPlayer012.Tag = "14"
        '
        'Panel14
        '
        Me.Panel14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel14.BackColor = System.Drawing.Color.Olive
        Me.Panel14.Controls.Add(Me.lblColumn0)
        Me.Panel14.Location = New System.Drawing.Point(0, 54)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(149, 81)
        Me.Panel14.TabIndex = 77
        '
        'lblColumn0
        '
        Me.lblColumn0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance31.BackColor = System.Drawing.Color.Olive
        appearance31.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblColumn0.Appearance = appearance31
        Me.lblColumn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn0.Location = New System.Drawing.Point(3, 51)
        Me.lblColumn0.Name = "lblColumn0"
        Me.lblColumn0.Size = New System.Drawing.Size(146, 30)
        Me.lblColumn0.TabIndex = 82
        Me.lblColumn0.Text = "Next"
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackColor = System.Drawing.Color.Gray
        Me.Panel9.Location = New System.Drawing.Point(-2, -3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(151, 57)
        Me.Panel9.TabIndex = 73
        '
        'Column4
        '
        Me.Column4.BackColor = System.Drawing.Color.Black
        Me.Column4.Controls.Add(Me.picBench401)
        Me.Column4.Controls.Add(Me.picPlayer407)
        Me.Column4.Controls.Add(Me.picPlayer408)
        Me.Column4.Controls.Add(Me.picPlayer406)
        Me.Column4.Controls.Add(Me.picPlayer412)
        Me.Column4.Controls.Add(Me.picPlayer405)
        Me.Column4.Controls.Add(Me.picPlayer409)
        Me.Column4.Controls.Add(Me.picPlayer404)
        Me.Column4.Controls.Add(Me.picPlayer403)
        Me.Column4.Controls.Add(Me.picPlayer410)
        Me.Column4.Controls.Add(Me.picNext401)
        Me.Column4.Controls.Add(Me.picPlayer402)
        Me.Column4.Controls.Add(Me.picPlayer401)
        Me.Column4.Controls.Add(Me.picPlayer411)
        Me.Column4.Controls.Add(Me.Panel19)
        Me.Column4.Controls.Add(Me.Panel6)
        Me.Column4.Location = New System.Drawing.Point(697, 112)
        Me.Column4.Name = "Column4"
        Me.Column4.Size = New System.Drawing.Size(149, 735)
        Me.Column4.TabIndex = 63
        '
        'picBench401
        '
        Me.picBench401.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBench401.BackColor = System.Drawing.Color.Gray
        Me.picBench401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBench401.Location = New System.Drawing.Point(3, 4)
        Me.picBench401.Name = "picBench401"
        Me.picBench401.Size = New System.Drawing.Size(144, 45)
        Me.picBench401.TabIndex = 28
        Me.picBench401.TabStop = False
        Me.picBench401.Tag = "1"
        '
        'picPlayer407
        '
        Me.picPlayer407.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer407.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer407.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer407.Location = New System.Drawing.Point(3, 435)
        Me.picPlayer407.Name = "picPlayer407"
        Me.picPlayer407.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer407.TabIndex = 36
        Me.picPlayer407.TabStop = False
        Me.picPlayer407.Tag = "9"
        '
        'picPlayer408
        '
        Me.picPlayer408.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer408.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer408.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer408.Location = New System.Drawing.Point(3, 484)
        Me.picPlayer408.Name = "picPlayer408"
        Me.picPlayer408.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer408.TabIndex = 37
        Me.picPlayer408.TabStop = False
        Me.picPlayer408.Tag = "10"
        '
        'picPlayer406
        '
        Me.picPlayer406.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer406.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer406.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer406.Location = New System.Drawing.Point(3, 386)
        Me.picPlayer406.Name = "picPlayer406"
        Me.picPlayer406.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer406.TabIndex = 35
        Me.picPlayer406.TabStop = False
        Me.picPlayer406.Tag = "8"
        '
        'picPlayer412
        '
        Me.picPlayer412.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer412.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer412.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer412.Location = New System.Drawing.Point(3, 680)
        Me.picPlayer412.Name = "picPlayer412"
        Me.picPlayer412.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer412.TabIndex = 41
        Me.picPlayer412.TabStop = False
        Me.picPlayer412.Tag = "14"
        '
        'picPlayer405
        '
        Me.picPlayer405.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer405.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer405.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer405.Location = New System.Drawing.Point(3, 337)
        Me.picPlayer405.Name = "picPlayer405"
        Me.picPlayer405.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer405.TabIndex = 34
        Me.picPlayer405.TabStop = False
        Me.picPlayer405.Tag = "7"
        '
        'picPlayer409
        '
        Me.picPlayer409.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer409.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer409.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer409.Location = New System.Drawing.Point(3, 533)
        Me.picPlayer409.Name = "picPlayer409"
        Me.picPlayer409.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer409.TabIndex = 38
        Me.picPlayer409.TabStop = False
        Me.picPlayer409.Tag = "11"
        '
        'picPlayer404
        '
        Me.picPlayer404.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer404.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer404.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer404.Location = New System.Drawing.Point(3, 288)
        Me.picPlayer404.Name = "picPlayer404"
        Me.picPlayer404.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer404.TabIndex = 33
        Me.picPlayer404.TabStop = False
        Me.picPlayer404.Tag = "6"
        '
        'picPlayer403
        '
        Me.picPlayer403.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer403.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer403.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer403.Location = New System.Drawing.Point(3, 239)
        Me.picPlayer403.Name = "picPlayer403"
        Me.picPlayer403.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer403.TabIndex = 32
        Me.picPlayer403.TabStop = False
        Me.picPlayer403.Tag = "5"
        '
        'picPlayer410
        '
        Me.picPlayer410.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer410.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer410.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer410.Location = New System.Drawing.Point(3, 582)
        Me.picPlayer410.Name = "picPlayer410"
        Me.picPlayer410.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer410.TabIndex = 39
        Me.picPlayer410.TabStop = False
        Me.picPlayer410.Tag = "12"
        '
        'picNext401
        '
        Me.picNext401.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNext401.BackColor = System.Drawing.Color.Olive
        Me.picNext401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNext401.Location = New System.Drawing.Point(3, 58)
        Me.picNext401.Name = "picNext401"
        Me.picNext401.Size = New System.Drawing.Size(144, 45)
        Me.picNext401.TabIndex = 29
        Me.picNext401.TabStop = False
        Me.picNext401.Tag = "2"
        '
        'picPlayer402
        '
        Me.picPlayer402.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer402.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer402.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer402.Location = New System.Drawing.Point(3, 190)
        Me.picPlayer402.Name = "picPlayer402"
        Me.picPlayer402.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer402.TabIndex = 31
        Me.picPlayer402.TabStop = False
        Me.picPlayer402.Tag = "4"
        '
        'picPlayer401
        '
        Me.picPlayer401.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer401.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer401.Location = New System.Drawing.Point(3, 141)
        Me.picPlayer401.Name = "picPlayer401"
        Me.picPlayer401.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer401.TabIndex = 30
        Me.picPlayer401.TabStop = False
        Me.picPlayer401.Tag = "3"
        '
        'picPlayer411
        '
        Me.picPlayer411.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer411.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer411.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer411.Location = New System.Drawing.Point(3, 631)
        Me.picPlayer411.Name = "picPlayer411"
        Me.picPlayer411.Size = New System.Drawing.Size(144, 45)
        Me.picPlayer411.TabIndex = 40
        Me.picPlayer411.TabStop = False
        Me.picPlayer411.Tag = "13"
        '
        'Panel19
        '
        Me.Panel19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel19.BackColor = System.Drawing.Color.Olive
        Me.Panel19.Controls.Add(Me.UltraLabel5)
        Me.Panel19.Location = New System.Drawing.Point(0, 54)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(149, 81)
        Me.Panel19.TabIndex = 77
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance24.BackColor = System.Drawing.Color.Olive
        appearance24.ForeColor = System.Drawing.Color.AliceBlue
        Me.UltraLabel5.Appearance = appearance24
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 51)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(146, 30)
        Me.UltraLabel5.TabIndex = 84
        Me.UltraLabel5.Text = "Next"
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.Gray
        Me.Panel6.Location = New System.Drawing.Point(0, -3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(149, 66)
        Me.Panel6.TabIndex = 72
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HidePlayersListToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1262, 24)
        Me.MenuStrip1.TabIndex = 70
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HidePlayersListToolStripMenuItem
        '
        Me.HidePlayersListToolStripMenuItem.Name = "HidePlayersListToolStripMenuItem"
        Me.HidePlayersListToolStripMenuItem.Size = New System.Drawing.Size(105, 20)
        Me.HidePlayersListToolStripMenuItem.Text = "Hide Players List"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Gray
        Me.Panel5.Controls.Add(Me.lbl1)
        Me.Panel5.Location = New System.Drawing.Point(0, 106)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1262, 60)
        Me.Panel5.TabIndex = 71
        '
        'lbl1
        '
        appearance26.ForeColor = System.Drawing.Color.AliceBlue
        appearance26.TextHAlignAsString = "Right"
        Me.lbl1.Appearance = appearance26
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(11, 23)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(75, 23)
        Me.lbl1.TabIndex = 77
        Me.lbl1.Text = "Next"
        '
        'pnlLabels
        '
        Me.pnlLabels.BackColor = System.Drawing.Color.Black
        Me.pnlLabels.Controls.Add(Me.lbl14)
        Me.pnlLabels.Controls.Add(Me.lbl13)
        Me.pnlLabels.Controls.Add(Me.lbl12)
        Me.pnlLabels.Controls.Add(Me.lbl11)
        Me.pnlLabels.Controls.Add(Me.lbl10)
        Me.pnlLabels.Controls.Add(Me.lbl9)
        Me.pnlLabels.Controls.Add(Me.lbl8)
        Me.pnlLabels.Controls.Add(Me.lbl7)
        Me.pnlLabels.Controls.Add(Me.lbl6)
        Me.pnlLabels.Controls.Add(Me.lbl5)
        Me.pnlLabels.Controls.Add(Me.lbl4)
        Me.pnlLabels.Controls.Add(Me.lbl3)
        Me.pnlLabels.Controls.Add(Me.Label1)
        Me.pnlLabels.Controls.Add(Me.Panel12)
        Me.pnlLabels.Controls.Add(Me.Panel15)
        Me.pnlLabels.Location = New System.Drawing.Point(3, 112)
        Me.pnlLabels.Name = "pnlLabels"
        Me.pnlLabels.Size = New System.Drawing.Size(100, 735)
        Me.pnlLabels.TabIndex = 60
        '
        'lbl14
        '
        appearance2.ForeColor = System.Drawing.Color.AliceBlue
        appearance2.TextHAlignAsString = "Right"
        Me.lbl14.Appearance = appearance2
        Me.lbl14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl14.Location = New System.Drawing.Point(8, 690)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(75, 23)
        Me.lbl14.TabIndex = 89
        Me.lbl14.Text = "Next"
        '
        'lbl13
        '
        appearance4.ForeColor = System.Drawing.Color.AliceBlue
        appearance4.TextHAlignAsString = "Right"
        Me.lbl13.Appearance = appearance4
        Me.lbl13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl13.Location = New System.Drawing.Point(8, 641)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(75, 23)
        Me.lbl13.TabIndex = 88
        Me.lbl13.Text = "Next"
        '
        'lbl12
        '
        appearance6.ForeColor = System.Drawing.Color.AliceBlue
        appearance6.TextHAlignAsString = "Right"
        Me.lbl12.Appearance = appearance6
        Me.lbl12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.Location = New System.Drawing.Point(8, 592)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(75, 23)
        Me.lbl12.TabIndex = 87
        Me.lbl12.Text = "Next"
        '
        'lbl11
        '
        appearance5.ForeColor = System.Drawing.Color.AliceBlue
        appearance5.TextHAlignAsString = "Right"
        Me.lbl11.Appearance = appearance5
        Me.lbl11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11.Location = New System.Drawing.Point(8, 543)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(75, 23)
        Me.lbl11.TabIndex = 86
        Me.lbl11.Text = "Next"
        '
        'lbl10
        '
        appearance27.ForeColor = System.Drawing.Color.AliceBlue
        appearance27.TextHAlignAsString = "Right"
        Me.lbl10.Appearance = appearance27
        Me.lbl10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.Location = New System.Drawing.Point(8, 494)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(75, 23)
        Me.lbl10.TabIndex = 85
        Me.lbl10.Text = "Next"
        '
        'lbl9
        '
        appearance29.ForeColor = System.Drawing.Color.AliceBlue
        appearance29.TextHAlignAsString = "Right"
        Me.lbl9.Appearance = appearance29
        Me.lbl9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9.Location = New System.Drawing.Point(8, 445)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(75, 23)
        Me.lbl9.TabIndex = 84
        Me.lbl9.Text = "Next"
        '
        'lbl8
        '
        appearance30.ForeColor = System.Drawing.Color.AliceBlue
        appearance30.TextHAlignAsString = "Right"
        Me.lbl8.Appearance = appearance30
        Me.lbl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.Location = New System.Drawing.Point(8, 396)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(75, 23)
        Me.lbl8.TabIndex = 83
        Me.lbl8.Text = "Next"
        '
        'lbl7
        '
        appearance8.ForeColor = System.Drawing.Color.AliceBlue
        appearance8.TextHAlignAsString = "Right"
        Me.lbl7.Appearance = appearance8
        Me.lbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.Location = New System.Drawing.Point(8, 347)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(75, 23)
        Me.lbl7.TabIndex = 82
        Me.lbl7.Text = "Next"
        '
        'lbl6
        '
        appearance32.ForeColor = System.Drawing.Color.AliceBlue
        appearance32.TextHAlignAsString = "Right"
        Me.lbl6.Appearance = appearance32
        Me.lbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.Location = New System.Drawing.Point(8, 298)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(75, 23)
        Me.lbl6.TabIndex = 81
        Me.lbl6.Text = "Next"
        '
        'lbl5
        '
        appearance23.ForeColor = System.Drawing.Color.AliceBlue
        appearance23.TextHAlignAsString = "Right"
        Me.lbl5.Appearance = appearance23
        Me.lbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.Location = New System.Drawing.Point(8, 249)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(75, 23)
        Me.lbl5.TabIndex = 80
        Me.lbl5.Text = "Next"
        '
        'lbl4
        '
        appearance22.ForeColor = System.Drawing.Color.AliceBlue
        appearance22.TextHAlignAsString = "Right"
        Me.lbl4.Appearance = appearance22
        Me.lbl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Location = New System.Drawing.Point(8, 200)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(75, 23)
        Me.lbl4.TabIndex = 79
        Me.lbl4.Text = "Next"
        '
        'lbl3
        '
        appearance25.ForeColor = System.Drawing.Color.AliceBlue
        appearance25.TextHAlignAsString = "Right"
        Me.lbl3.Appearance = appearance25
        Me.lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(8, 151)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(75, 23)
        Me.lbl3.TabIndex = 78
        Me.lbl3.Text = "Next"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bench"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Gray
        Me.Panel12.Location = New System.Drawing.Point(0, -1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(100, 51)
        Me.Panel12.TabIndex = 74
        '
        'Panel15
        '
        Me.Panel15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel15.BackColor = System.Drawing.Color.Olive
        Me.Panel15.Controls.Add(Me.lbl2)
        Me.Panel15.Location = New System.Drawing.Point(0, 54)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(97, 81)
        Me.Panel15.TabIndex = 76
        '
        'lbl2
        '
        appearance33.ForeColor = System.Drawing.Color.AliceBlue
        appearance33.TextHAlignAsString = "Right"
        Me.lbl2.Appearance = appearance33
        Me.lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(5, 13)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(75, 23)
        Me.lbl2.TabIndex = 0
        Me.lbl2.Text = "Next"
        '
        'Panel13
        '
        Me.Panel13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel13.BackColor = System.Drawing.Color.Olive
        Me.Panel13.Location = New System.Drawing.Point(0, 166)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1262, 81)
        Me.Panel13.TabIndex = 75
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.ForeColor = System.Drawing.SystemColors.Control
        Me.btnStart.Location = New System.Drawing.Point(697, 876)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(138, 35)
        Me.btnStart.TabIndex = 67
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        Me.btnStart.Visible = False
        '
        'frmRotationSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1600, 900)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmRotationSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Quarter Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Column99.ResumeLayout(False)
        CType(Me.picTeamPlayer039, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer040, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer038, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer037, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer036, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer035, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer034, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer033, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer032, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer031, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer030, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer029, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer011, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer028, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer012, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer027, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer013, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer026, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer014, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer025, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer015, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer024, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer016, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer023, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer017, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer022, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer018, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer021, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer019, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPlayer020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.cmbPlayCall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Column3.ResumeLayout(False)
        CType(Me.picBench301, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer307, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer308, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer306, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer312, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer305, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer309, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer304, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer303, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer310, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNext301, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer302, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer301, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer311, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel18.ResumeLayout(False)
        Me.Column2.ResumeLayout(False)
        CType(Me.picBench201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer207, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer208, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer206, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer212, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer205, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer209, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer204, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer203, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer210, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNext201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer211, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Column1.ResumeLayout(False)
        CType(Me.picBench101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNext101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer111, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Column0.ResumeLayout(False)
        CType(Me.picBench001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer006, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer005, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer008, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer009, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer007, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer004, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNext001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer011, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer012, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Column4.ResumeLayout(False)
        CType(Me.picBench401, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer407, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer408, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer406, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer412, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer405, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer409, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer404, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer403, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer410, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNext401, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer402, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer401, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer411, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.pnlLabels.ResumeLayout(False)
        Me.pnlLabels.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
