Partial Class frmRotationGameDay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRotationGameDay))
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblQuarter = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPlay = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblTotalTimePlayed = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblGameTimeRemaining = New System.Windows.Forms.Label()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.chkEnableColumn3 = New System.Windows.Forms.CheckBox()
        Me.chkEnableColumn2 = New System.Windows.Forms.CheckBox()
        Me.chkEnableColumn1 = New System.Windows.Forms.CheckBox()
        Me.Column3 = New System.Windows.Forms.Panel()
        Me.picNext301 = New System.Windows.Forms.PictureBox()
        Me.lblColumn3 = New Infragistics.Win.Misc.UltraLabel()
        Me.picBench301 = New System.Windows.Forms.PictureBox()
        Me.picPlayer306 = New System.Windows.Forms.PictureBox()
        Me.picPlayer305 = New System.Windows.Forms.PictureBox()
        Me.picPlayer304 = New System.Windows.Forms.PictureBox()
        Me.picPlayer303 = New System.Windows.Forms.PictureBox()
        Me.picPlayer302 = New System.Windows.Forms.PictureBox()
        Me.picPlayer301 = New System.Windows.Forms.PictureBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.chkEnableColumn0 = New System.Windows.Forms.CheckBox()
        Me.Column2 = New System.Windows.Forms.Panel()
        Me.picNext201 = New System.Windows.Forms.PictureBox()
        Me.lblColumn2 = New Infragistics.Win.Misc.UltraLabel()
        Me.picBench201 = New System.Windows.Forms.PictureBox()
        Me.picPlayer206 = New System.Windows.Forms.PictureBox()
        Me.picPlayer205 = New System.Windows.Forms.PictureBox()
        Me.picPlayer204 = New System.Windows.Forms.PictureBox()
        Me.picPlayer203 = New System.Windows.Forms.PictureBox()
        Me.picPlayer202 = New System.Windows.Forms.PictureBox()
        Me.picPlayer201 = New System.Windows.Forms.PictureBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Column1 = New System.Windows.Forms.Panel()
        Me.picNext101 = New System.Windows.Forms.PictureBox()
        Me.lblColumn1 = New Infragistics.Win.Misc.UltraLabel()
        Me.picBench101 = New System.Windows.Forms.PictureBox()
        Me.picPlayer106 = New System.Windows.Forms.PictureBox()
        Me.picPlayer105 = New System.Windows.Forms.PictureBox()
        Me.picPlayer104 = New System.Windows.Forms.PictureBox()
        Me.picPlayer103 = New System.Windows.Forms.PictureBox()
        Me.picPlayer102 = New System.Windows.Forms.PictureBox()
        Me.picPlayer101 = New System.Windows.Forms.PictureBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Column0 = New System.Windows.Forms.Panel()
        Me.picNext001 = New System.Windows.Forms.PictureBox()
        Me.lblColumn0 = New Infragistics.Win.Misc.UltraLabel()
        Me.picBench001 = New System.Windows.Forms.PictureBox()
        Me.picPlayer006 = New System.Windows.Forms.PictureBox()
        Me.picPlayer005 = New System.Windows.Forms.PictureBox()
        Me.picPlayer004 = New System.Windows.Forms.PictureBox()
        Me.picPlayer003 = New System.Windows.Forms.PictureBox()
        Me.picPlayer002 = New System.Windows.Forms.PictureBox()
        Me.picPlayer001 = New System.Windows.Forms.PictureBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HidePlayersListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lbl1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl2 = New Infragistics.Win.Misc.UltraLabel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lbl8 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl7 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl4 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl3 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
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
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Column3.SuspendLayout()
        CType(Me.picNext301, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBench301, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer306, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer305, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer304, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer303, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer302, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer301, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Column2.SuspendLayout()
        CType(Me.picNext201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBench201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer206, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer205, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer204, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer203, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Column1.SuspendLayout()
        CType(Me.picNext101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBench101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Column0.SuspendLayout()
        CType(Me.picNext001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBench001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer006, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer005, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer004, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.Column99)
        Me.SplitContainer1.Panel1Collapsed = True
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Black
        Me.SplitContainer1.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRefresh)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkEnableColumn3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkEnableColumn2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkEnableColumn1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Column3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkEnableColumn0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Column2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Column1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Column0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MenuStrip1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1018, 758)
        Me.SplitContainer1.SplitterDistance = 167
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
        Me.Column99.Size = New System.Drawing.Size(163, 96)
        Me.Column99.TabIndex = 67
        '
        'picTeamPlayer039
        '
        Me.picTeamPlayer039.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer039.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer039.Location = New System.Drawing.Point(144, 672)
        Me.picTeamPlayer039.Name = "picTeamPlayer039"
        Me.picTeamPlayer039.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer039.TabIndex = 67
        Me.picTeamPlayer039.TabStop = False
        Me.picTeamPlayer039.Tag = "39"
        '
        'picTeamPlayer040
        '
        Me.picTeamPlayer040.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer040.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer040.Location = New System.Drawing.Point(144, 708)
        Me.picTeamPlayer040.Name = "picTeamPlayer040"
        Me.picTeamPlayer040.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer040.TabIndex = 68
        Me.picTeamPlayer040.TabStop = False
        Me.picTeamPlayer040.Tag = "40"
        '
        'picTeamPlayer01
        '
        Me.picTeamPlayer01.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer01.Location = New System.Drawing.Point(13, 14)
        Me.picTeamPlayer01.Name = "picTeamPlayer01"
        Me.picTeamPlayer01.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer01.TabIndex = 29
        Me.picTeamPlayer01.TabStop = False
        Me.picTeamPlayer01.Tag = "1"
        '
        'picTeamPlayer038
        '
        Me.picTeamPlayer038.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer038.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer038.Location = New System.Drawing.Point(144, 636)
        Me.picTeamPlayer038.Name = "picTeamPlayer038"
        Me.picTeamPlayer038.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer038.TabIndex = 66
        Me.picTeamPlayer038.TabStop = False
        Me.picTeamPlayer038.Tag = "38"
        '
        'picTeamPlayer02
        '
        Me.picTeamPlayer02.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer02.Location = New System.Drawing.Point(13, 55)
        Me.picTeamPlayer02.Name = "picTeamPlayer02"
        Me.picTeamPlayer02.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer02.TabIndex = 30
        Me.picTeamPlayer02.TabStop = False
        Me.picTeamPlayer02.Tag = "2"
        '
        'picTeamPlayer037
        '
        Me.picTeamPlayer037.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer037.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer037.Location = New System.Drawing.Point(144, 600)
        Me.picTeamPlayer037.Name = "picTeamPlayer037"
        Me.picTeamPlayer037.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer037.TabIndex = 65
        Me.picTeamPlayer037.TabStop = False
        Me.picTeamPlayer037.Tag = "37"
        '
        'picTeamPlayer03
        '
        Me.picTeamPlayer03.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer03.Location = New System.Drawing.Point(13, 96)
        Me.picTeamPlayer03.Name = "picTeamPlayer03"
        Me.picTeamPlayer03.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer03.TabIndex = 31
        Me.picTeamPlayer03.TabStop = False
        Me.picTeamPlayer03.Tag = "3"
        '
        'picTeamPlayer036
        '
        Me.picTeamPlayer036.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer036.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer036.Location = New System.Drawing.Point(144, 564)
        Me.picTeamPlayer036.Name = "picTeamPlayer036"
        Me.picTeamPlayer036.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer036.TabIndex = 64
        Me.picTeamPlayer036.TabStop = False
        Me.picTeamPlayer036.Tag = "36"
        '
        'picTeamPlayer04
        '
        Me.picTeamPlayer04.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer04.Location = New System.Drawing.Point(13, 132)
        Me.picTeamPlayer04.Name = "picTeamPlayer04"
        Me.picTeamPlayer04.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer04.TabIndex = 32
        Me.picTeamPlayer04.TabStop = False
        Me.picTeamPlayer04.Tag = "4"
        '
        'picTeamPlayer035
        '
        Me.picTeamPlayer035.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer035.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer035.Location = New System.Drawing.Point(144, 528)
        Me.picTeamPlayer035.Name = "picTeamPlayer035"
        Me.picTeamPlayer035.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer035.TabIndex = 63
        Me.picTeamPlayer035.TabStop = False
        Me.picTeamPlayer035.Tag = "35"
        '
        'picTeamPlayer05
        '
        Me.picTeamPlayer05.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer05.Location = New System.Drawing.Point(13, 168)
        Me.picTeamPlayer05.Name = "picTeamPlayer05"
        Me.picTeamPlayer05.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer05.TabIndex = 33
        Me.picTeamPlayer05.TabStop = False
        Me.picTeamPlayer05.Tag = "5"
        '
        'picTeamPlayer034
        '
        Me.picTeamPlayer034.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer034.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer034.Location = New System.Drawing.Point(144, 492)
        Me.picTeamPlayer034.Name = "picTeamPlayer034"
        Me.picTeamPlayer034.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer034.TabIndex = 62
        Me.picTeamPlayer034.TabStop = False
        Me.picTeamPlayer034.Tag = "34"
        '
        'picTeamPlayer06
        '
        Me.picTeamPlayer06.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer06.Location = New System.Drawing.Point(13, 204)
        Me.picTeamPlayer06.Name = "picTeamPlayer06"
        Me.picTeamPlayer06.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer06.TabIndex = 34
        Me.picTeamPlayer06.TabStop = False
        Me.picTeamPlayer06.Tag = "6"
        '
        'picTeamPlayer033
        '
        Me.picTeamPlayer033.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer033.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer033.Location = New System.Drawing.Point(144, 456)
        Me.picTeamPlayer033.Name = "picTeamPlayer033"
        Me.picTeamPlayer033.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer033.TabIndex = 61
        Me.picTeamPlayer033.TabStop = False
        Me.picTeamPlayer033.Tag = "33"
        '
        'picTeamPlayer07
        '
        Me.picTeamPlayer07.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer07.Location = New System.Drawing.Point(13, 240)
        Me.picTeamPlayer07.Name = "picTeamPlayer07"
        Me.picTeamPlayer07.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer07.TabIndex = 35
        Me.picTeamPlayer07.TabStop = False
        Me.picTeamPlayer07.Tag = "7"
        '
        'picTeamPlayer032
        '
        Me.picTeamPlayer032.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer032.Location = New System.Drawing.Point(144, 420)
        Me.picTeamPlayer032.Name = "picTeamPlayer032"
        Me.picTeamPlayer032.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer032.TabIndex = 60
        Me.picTeamPlayer032.TabStop = False
        Me.picTeamPlayer032.Tag = "32"
        '
        'picTeamPlayer08
        '
        Me.picTeamPlayer08.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer08.Location = New System.Drawing.Point(13, 276)
        Me.picTeamPlayer08.Name = "picTeamPlayer08"
        Me.picTeamPlayer08.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer08.TabIndex = 36
        Me.picTeamPlayer08.TabStop = False
        Me.picTeamPlayer08.Tag = "8"
        '
        'picTeamPlayer031
        '
        Me.picTeamPlayer031.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer031.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer031.Location = New System.Drawing.Point(144, 384)
        Me.picTeamPlayer031.Name = "picTeamPlayer031"
        Me.picTeamPlayer031.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer031.TabIndex = 59
        Me.picTeamPlayer031.TabStop = False
        Me.picTeamPlayer031.Tag = "31"
        '
        'picTeamPlayer09
        '
        Me.picTeamPlayer09.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer09.Location = New System.Drawing.Point(13, 312)
        Me.picTeamPlayer09.Name = "picTeamPlayer09"
        Me.picTeamPlayer09.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer09.TabIndex = 37
        Me.picTeamPlayer09.TabStop = False
        Me.picTeamPlayer09.Tag = "9"
        '
        'picTeamPlayer030
        '
        Me.picTeamPlayer030.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer030.Location = New System.Drawing.Point(144, 348)
        Me.picTeamPlayer030.Name = "picTeamPlayer030"
        Me.picTeamPlayer030.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer030.TabIndex = 58
        Me.picTeamPlayer030.TabStop = False
        Me.picTeamPlayer030.Tag = "30"
        '
        'picTeamPlayer010
        '
        Me.picTeamPlayer010.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer010.Location = New System.Drawing.Point(13, 348)
        Me.picTeamPlayer010.Name = "picTeamPlayer010"
        Me.picTeamPlayer010.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer010.TabIndex = 38
        Me.picTeamPlayer010.TabStop = False
        Me.picTeamPlayer010.Tag = "10"
        '
        'picTeamPlayer029
        '
        Me.picTeamPlayer029.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer029.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer029.Location = New System.Drawing.Point(144, 312)
        Me.picTeamPlayer029.Name = "picTeamPlayer029"
        Me.picTeamPlayer029.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer029.TabIndex = 57
        Me.picTeamPlayer029.TabStop = False
        Me.picTeamPlayer029.Tag = "29"
        '
        'picTeamPlayer011
        '
        Me.picTeamPlayer011.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer011.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer011.Location = New System.Drawing.Point(13, 384)
        Me.picTeamPlayer011.Name = "picTeamPlayer011"
        Me.picTeamPlayer011.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer011.TabIndex = 39
        Me.picTeamPlayer011.TabStop = False
        Me.picTeamPlayer011.Tag = "11"
        '
        'picTeamPlayer028
        '
        Me.picTeamPlayer028.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer028.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer028.Location = New System.Drawing.Point(144, 276)
        Me.picTeamPlayer028.Name = "picTeamPlayer028"
        Me.picTeamPlayer028.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer028.TabIndex = 56
        Me.picTeamPlayer028.TabStop = False
        Me.picTeamPlayer028.Tag = "28"
        '
        'picTeamPlayer012
        '
        Me.picTeamPlayer012.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer012.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer012.Location = New System.Drawing.Point(13, 420)
        Me.picTeamPlayer012.Name = "picTeamPlayer012"
        Me.picTeamPlayer012.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer012.TabIndex = 40
        Me.picTeamPlayer012.TabStop = False
        Me.picTeamPlayer012.Tag = "12"
        '
        'picTeamPlayer027
        '
        Me.picTeamPlayer027.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer027.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer027.Location = New System.Drawing.Point(144, 240)
        Me.picTeamPlayer027.Name = "picTeamPlayer027"
        Me.picTeamPlayer027.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer027.TabIndex = 55
        Me.picTeamPlayer027.TabStop = False
        Me.picTeamPlayer027.Tag = "27"
        '
        'picTeamPlayer013
        '
        Me.picTeamPlayer013.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer013.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer013.Location = New System.Drawing.Point(13, 456)
        Me.picTeamPlayer013.Name = "picTeamPlayer013"
        Me.picTeamPlayer013.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer013.TabIndex = 41
        Me.picTeamPlayer013.TabStop = False
        Me.picTeamPlayer013.Tag = "13"
        '
        'picTeamPlayer026
        '
        Me.picTeamPlayer026.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer026.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer026.Location = New System.Drawing.Point(144, 204)
        Me.picTeamPlayer026.Name = "picTeamPlayer026"
        Me.picTeamPlayer026.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer026.TabIndex = 54
        Me.picTeamPlayer026.TabStop = False
        Me.picTeamPlayer026.Tag = "26"
        '
        'picTeamPlayer014
        '
        Me.picTeamPlayer014.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer014.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer014.Location = New System.Drawing.Point(13, 492)
        Me.picTeamPlayer014.Name = "picTeamPlayer014"
        Me.picTeamPlayer014.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer014.TabIndex = 42
        Me.picTeamPlayer014.TabStop = False
        Me.picTeamPlayer014.Tag = "14"
        '
        'picTeamPlayer025
        '
        Me.picTeamPlayer025.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer025.Location = New System.Drawing.Point(144, 168)
        Me.picTeamPlayer025.Name = "picTeamPlayer025"
        Me.picTeamPlayer025.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer025.TabIndex = 53
        Me.picTeamPlayer025.TabStop = False
        Me.picTeamPlayer025.Tag = "25"
        '
        'picTeamPlayer015
        '
        Me.picTeamPlayer015.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer015.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer015.Location = New System.Drawing.Point(13, 528)
        Me.picTeamPlayer015.Name = "picTeamPlayer015"
        Me.picTeamPlayer015.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer015.TabIndex = 43
        Me.picTeamPlayer015.TabStop = False
        Me.picTeamPlayer015.Tag = "15"
        '
        'picTeamPlayer024
        '
        Me.picTeamPlayer024.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer024.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer024.Location = New System.Drawing.Point(144, 132)
        Me.picTeamPlayer024.Name = "picTeamPlayer024"
        Me.picTeamPlayer024.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer024.TabIndex = 52
        Me.picTeamPlayer024.TabStop = False
        Me.picTeamPlayer024.Tag = "24"
        '
        'picTeamPlayer016
        '
        Me.picTeamPlayer016.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer016.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer016.Location = New System.Drawing.Point(13, 564)
        Me.picTeamPlayer016.Name = "picTeamPlayer016"
        Me.picTeamPlayer016.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer016.TabIndex = 44
        Me.picTeamPlayer016.TabStop = False
        Me.picTeamPlayer016.Tag = "16"
        '
        'picTeamPlayer023
        '
        Me.picTeamPlayer023.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer023.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer023.Location = New System.Drawing.Point(144, 95)
        Me.picTeamPlayer023.Name = "picTeamPlayer023"
        Me.picTeamPlayer023.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer023.TabIndex = 51
        Me.picTeamPlayer023.TabStop = False
        Me.picTeamPlayer023.Tag = "23"
        '
        'picTeamPlayer017
        '
        Me.picTeamPlayer017.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer017.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer017.Location = New System.Drawing.Point(13, 600)
        Me.picTeamPlayer017.Name = "picTeamPlayer017"
        Me.picTeamPlayer017.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer017.TabIndex = 45
        Me.picTeamPlayer017.TabStop = False
        Me.picTeamPlayer017.Tag = "17"
        '
        'picTeamPlayer022
        '
        Me.picTeamPlayer022.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer022.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer022.Location = New System.Drawing.Point(144, 54)
        Me.picTeamPlayer022.Name = "picTeamPlayer022"
        Me.picTeamPlayer022.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer022.TabIndex = 50
        Me.picTeamPlayer022.TabStop = False
        Me.picTeamPlayer022.Tag = "22"
        '
        'picTeamPlayer018
        '
        Me.picTeamPlayer018.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer018.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer018.Location = New System.Drawing.Point(13, 636)
        Me.picTeamPlayer018.Name = "picTeamPlayer018"
        Me.picTeamPlayer018.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer018.TabIndex = 46
        Me.picTeamPlayer018.TabStop = False
        Me.picTeamPlayer018.Tag = "18"
        '
        'picTeamPlayer021
        '
        Me.picTeamPlayer021.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer021.Location = New System.Drawing.Point(144, 13)
        Me.picTeamPlayer021.Name = "picTeamPlayer021"
        Me.picTeamPlayer021.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer021.TabIndex = 49
        Me.picTeamPlayer021.TabStop = False
        Me.picTeamPlayer021.Tag = "21"
        '
        'picTeamPlayer019
        '
        Me.picTeamPlayer019.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer019.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer019.Location = New System.Drawing.Point(13, 672)
        Me.picTeamPlayer019.Name = "picTeamPlayer019"
        Me.picTeamPlayer019.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer019.TabIndex = 47
        Me.picTeamPlayer019.TabStop = False
        Me.picTeamPlayer019.Tag = "19"
        '
        'picTeamPlayer020
        '
        Me.picTeamPlayer020.BackColor = System.Drawing.Color.Transparent
        Me.picTeamPlayer020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPlayer020.Location = New System.Drawing.Point(13, 708)
        Me.picTeamPlayer020.Name = "picTeamPlayer020"
        Me.picTeamPlayer020.Size = New System.Drawing.Size(125, 30)
        Me.picTeamPlayer020.TabIndex = 48
        Me.picTeamPlayer020.TabStop = False
        Me.picTeamPlayer020.Tag = "20"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.lblQuarter)
        Me.Panel4.Controls.Add(Me.lblPlay)
        Me.Panel4.Location = New System.Drawing.Point(209, 27)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(601, 80)
        Me.Panel4.TabIndex = 69
        '
        'lblQuarter
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.SizeInPoints = 18.0!
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.TextHAlignAsString = "Center"
        Me.lblQuarter.Appearance = Appearance1
        Me.lblQuarter.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblQuarter.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuarter.Location = New System.Drawing.Point(0, 0)
        Me.lblQuarter.Name = "lblQuarter"
        Me.lblQuarter.Size = New System.Drawing.Size(601, 27)
        Me.lblQuarter.TabIndex = 5
        Me.lblQuarter.Text = "UltraLabel1"
        '
        'lblPlay
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.SizeInPoints = 24.0!
        Appearance2.ForeColor = System.Drawing.Color.Red
        Appearance2.TextHAlignAsString = "Center"
        Me.lblPlay.Appearance = Appearance2
        Me.lblPlay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlay.Location = New System.Drawing.Point(0, 36)
        Me.lblPlay.Name = "lblPlay"
        Me.lblPlay.Size = New System.Drawing.Size(601, 44)
        Me.lblPlay.TabIndex = 4
        Me.lblPlay.Text = "UltraLabel1"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.lblTotalTimePlayed)
        Me.Panel3.Location = New System.Drawing.Point(808, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 80)
        Me.Panel3.TabIndex = 66
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(57, 6)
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
        Me.Panel1.Location = New System.Drawing.Point(4, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 80)
        Me.Panel1.TabIndex = 65
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(51, 6)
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
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.SystemColors.Control
        Me.btnRefresh.Location = New System.Drawing.Point(92, 670)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(138, 35)
        Me.btnRefresh.TabIndex = 64
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        Me.btnRefresh.Visible = False
        '
        'chkEnableColumn3
        '
        Me.chkEnableColumn3.AutoSize = True
        Me.chkEnableColumn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableColumn3.ForeColor = System.Drawing.Color.White
        Me.chkEnableColumn3.Location = New System.Drawing.Point(539, 684)
        Me.chkEnableColumn3.Name = "chkEnableColumn3"
        Me.chkEnableColumn3.Size = New System.Drawing.Size(76, 20)
        Me.chkEnableColumn3.TabIndex = 45
        Me.chkEnableColumn3.Text = "Enable"
        Me.chkEnableColumn3.UseVisualStyleBackColor = True
        Me.chkEnableColumn3.Visible = False
        '
        'chkEnableColumn2
        '
        Me.chkEnableColumn2.AutoSize = True
        Me.chkEnableColumn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableColumn2.ForeColor = System.Drawing.Color.White
        Me.chkEnableColumn2.Location = New System.Drawing.Point(390, 684)
        Me.chkEnableColumn2.Name = "chkEnableColumn2"
        Me.chkEnableColumn2.Size = New System.Drawing.Size(76, 20)
        Me.chkEnableColumn2.TabIndex = 44
        Me.chkEnableColumn2.Text = "Enable"
        Me.chkEnableColumn2.UseVisualStyleBackColor = True
        Me.chkEnableColumn2.Visible = False
        '
        'chkEnableColumn1
        '
        Me.chkEnableColumn1.AutoSize = True
        Me.chkEnableColumn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableColumn1.ForeColor = System.Drawing.Color.White
        Me.chkEnableColumn1.Location = New System.Drawing.Point(241, 684)
        Me.chkEnableColumn1.Name = "chkEnableColumn1"
        Me.chkEnableColumn1.Size = New System.Drawing.Size(76, 20)
        Me.chkEnableColumn1.TabIndex = 43
        Me.chkEnableColumn1.Text = "Enable"
        Me.chkEnableColumn1.UseVisualStyleBackColor = True
        Me.chkEnableColumn1.Visible = False
        '
        'Column3
        '
        Me.Column3.BackColor = System.Drawing.Color.Black
        Me.Column3.Controls.Add(Me.picNext301)
        Me.Column3.Controls.Add(Me.lblColumn3)
        Me.Column3.Controls.Add(Me.picBench301)
        Me.Column3.Controls.Add(Me.picPlayer306)
        Me.Column3.Controls.Add(Me.picPlayer305)
        Me.Column3.Controls.Add(Me.picPlayer304)
        Me.Column3.Controls.Add(Me.picPlayer303)
        Me.Column3.Controls.Add(Me.picPlayer302)
        Me.Column3.Controls.Add(Me.picPlayer301)
        Me.Column3.Controls.Add(Me.Panel10)
        Me.Column3.Controls.Add(Me.PictureBox4)
        Me.Column3.Location = New System.Drawing.Point(779, 112)
        Me.Column3.Name = "Column3"
        Me.Column3.Size = New System.Drawing.Size(230, 556)
        Me.Column3.TabIndex = 60
        '
        'picNext301
        '
        Me.picNext301.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNext301.BackColor = System.Drawing.Color.Olive
        Me.picNext301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNext301.Location = New System.Drawing.Point(4, 70)
        Me.picNext301.Name = "picNext301"
        Me.picNext301.Size = New System.Drawing.Size(225, 60)
        Me.picNext301.TabIndex = 29
        Me.picNext301.TabStop = False
        Me.picNext301.Tag = "2"
        '
        'lblColumn3
        '
        Me.lblColumn3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Olive
        Appearance5.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblColumn3.Appearance = Appearance5
        Me.lblColumn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn3.Location = New System.Drawing.Point(3, 136)
        Me.lblColumn3.Name = "lblColumn3"
        Me.lblColumn3.Size = New System.Drawing.Size(225, 40)
        Me.lblColumn3.TabIndex = 82
        Me.lblColumn3.Text = "Next"
        '
        'picBench301
        '
        Me.picBench301.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBench301.BackColor = System.Drawing.Color.Gray
        Me.picBench301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBench301.Location = New System.Drawing.Point(3, 2)
        Me.picBench301.Name = "picBench301"
        Me.picBench301.Size = New System.Drawing.Size(225, 60)
        Me.picBench301.TabIndex = 28
        Me.picBench301.TabStop = False
        Me.picBench301.Tag = "1"
        '
        'picPlayer306
        '
        Me.picPlayer306.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer306.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer306.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer306.Location = New System.Drawing.Point(3, 492)
        Me.picPlayer306.Name = "picPlayer306"
        Me.picPlayer306.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer306.TabIndex = 35
        Me.picPlayer306.TabStop = False
        Me.picPlayer306.Tag = "8"
        '
        'picPlayer305
        '
        Me.picPlayer305.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer305.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer305.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer305.Location = New System.Drawing.Point(3, 430)
        Me.picPlayer305.Name = "picPlayer305"
        Me.picPlayer305.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer305.TabIndex = 34
        Me.picPlayer305.TabStop = False
        Me.picPlayer305.Tag = "7"
        '
        'picPlayer304
        '
        Me.picPlayer304.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer304.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer304.Location = New System.Drawing.Point(3, 368)
        Me.picPlayer304.Name = "picPlayer304"
        Me.picPlayer304.Size = New System.Drawing.Size(225, 60)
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
        Me.picPlayer303.Location = New System.Drawing.Point(3, 306)
        Me.picPlayer303.Name = "picPlayer303"
        Me.picPlayer303.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer303.TabIndex = 32
        Me.picPlayer303.TabStop = False
        Me.picPlayer303.Tag = "5"
        '
        'picPlayer302
        '
        Me.picPlayer302.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer302.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer302.Location = New System.Drawing.Point(3, 244)
        Me.picPlayer302.Name = "picPlayer302"
        Me.picPlayer302.Size = New System.Drawing.Size(225, 60)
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
        Me.picPlayer301.Location = New System.Drawing.Point(3, 182)
        Me.picPlayer301.Name = "picPlayer301"
        Me.picPlayer301.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer301.TabIndex = 30
        Me.picPlayer301.TabStop = False
        Me.picPlayer301.Tag = "3"
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.Color.Gray
        Me.Panel10.Location = New System.Drawing.Point(-18, -3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(248, 70)
        Me.Panel10.TabIndex = 73
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Olive
        Me.PictureBox4.Location = New System.Drawing.Point(-18, 64)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(262, 112)
        Me.PictureBox4.TabIndex = 85
        Me.PictureBox4.TabStop = False
        '
        'chkEnableColumn0
        '
        Me.chkEnableColumn0.AutoSize = True
        Me.chkEnableColumn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableColumn0.ForeColor = System.Drawing.Color.White
        Me.chkEnableColumn0.Location = New System.Drawing.Point(92, 684)
        Me.chkEnableColumn0.Name = "chkEnableColumn0"
        Me.chkEnableColumn0.Size = New System.Drawing.Size(76, 20)
        Me.chkEnableColumn0.TabIndex = 42
        Me.chkEnableColumn0.Text = "Enable"
        Me.chkEnableColumn0.UseVisualStyleBackColor = True
        Me.chkEnableColumn0.Visible = False
        '
        'Column2
        '
        Me.Column2.BackColor = System.Drawing.Color.Black
        Me.Column2.Controls.Add(Me.picNext201)
        Me.Column2.Controls.Add(Me.lblColumn2)
        Me.Column2.Controls.Add(Me.picBench201)
        Me.Column2.Controls.Add(Me.picPlayer206)
        Me.Column2.Controls.Add(Me.picPlayer205)
        Me.Column2.Controls.Add(Me.picPlayer204)
        Me.Column2.Controls.Add(Me.picPlayer203)
        Me.Column2.Controls.Add(Me.picPlayer202)
        Me.Column2.Controls.Add(Me.picPlayer201)
        Me.Column2.Controls.Add(Me.Panel7)
        Me.Column2.Controls.Add(Me.PictureBox3)
        Me.Column2.Location = New System.Drawing.Point(549, 112)
        Me.Column2.Name = "Column2"
        Me.Column2.Size = New System.Drawing.Size(230, 556)
        Me.Column2.TabIndex = 59
        '
        'picNext201
        '
        Me.picNext201.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNext201.BackColor = System.Drawing.Color.Olive
        Me.picNext201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNext201.Location = New System.Drawing.Point(3, 70)
        Me.picNext201.Name = "picNext201"
        Me.picNext201.Size = New System.Drawing.Size(225, 60)
        Me.picNext201.TabIndex = 29
        Me.picNext201.TabStop = False
        Me.picNext201.Tag = "2"
        '
        'lblColumn2
        '
        Me.lblColumn2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.Olive
        Appearance3.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblColumn2.Appearance = Appearance3
        Me.lblColumn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn2.Location = New System.Drawing.Point(3, 136)
        Me.lblColumn2.Name = "lblColumn2"
        Me.lblColumn2.Size = New System.Drawing.Size(225, 40)
        Me.lblColumn2.TabIndex = 81
        Me.lblColumn2.Text = "Next"
        '
        'picBench201
        '
        Me.picBench201.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBench201.BackColor = System.Drawing.Color.Gray
        Me.picBench201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBench201.Location = New System.Drawing.Point(3, 2)
        Me.picBench201.Name = "picBench201"
        Me.picBench201.Size = New System.Drawing.Size(225, 60)
        Me.picBench201.TabIndex = 28
        Me.picBench201.TabStop = False
        Me.picBench201.Tag = "1"
        '
        'picPlayer206
        '
        Me.picPlayer206.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer206.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer206.Location = New System.Drawing.Point(4, 492)
        Me.picPlayer206.Name = "picPlayer206"
        Me.picPlayer206.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer206.TabIndex = 35
        Me.picPlayer206.TabStop = False
        Me.picPlayer206.Tag = "8"
        '
        'picPlayer205
        '
        Me.picPlayer205.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer205.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer205.Location = New System.Drawing.Point(4, 430)
        Me.picPlayer205.Name = "picPlayer205"
        Me.picPlayer205.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer205.TabIndex = 34
        Me.picPlayer205.TabStop = False
        Me.picPlayer205.Tag = "7"
        '
        'picPlayer204
        '
        Me.picPlayer204.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer204.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer204.Location = New System.Drawing.Point(4, 368)
        Me.picPlayer204.Name = "picPlayer204"
        Me.picPlayer204.Size = New System.Drawing.Size(225, 60)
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
        Me.picPlayer203.Location = New System.Drawing.Point(4, 306)
        Me.picPlayer203.Name = "picPlayer203"
        Me.picPlayer203.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer203.TabIndex = 32
        Me.picPlayer203.TabStop = False
        Me.picPlayer203.Tag = "5"
        '
        'picPlayer202
        '
        Me.picPlayer202.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer202.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer202.Location = New System.Drawing.Point(4, 244)
        Me.picPlayer202.Name = "picPlayer202"
        Me.picPlayer202.Size = New System.Drawing.Size(225, 60)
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
        Me.picPlayer201.Location = New System.Drawing.Point(4, 182)
        Me.picPlayer201.Name = "picPlayer201"
        Me.picPlayer201.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer201.TabIndex = 30
        Me.picPlayer201.TabStop = False
        Me.picPlayer201.Tag = "3"
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.Gray
        Me.Panel7.Location = New System.Drawing.Point(-10, -3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(255, 70)
        Me.Panel7.TabIndex = 73
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Olive
        Me.PictureBox3.Location = New System.Drawing.Point(-20, 64)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(262, 112)
        Me.PictureBox3.TabIndex = 84
        Me.PictureBox3.TabStop = False
        '
        'Column1
        '
        Me.Column1.BackColor = System.Drawing.Color.Black
        Me.Column1.Controls.Add(Me.picNext101)
        Me.Column1.Controls.Add(Me.lblColumn1)
        Me.Column1.Controls.Add(Me.picBench101)
        Me.Column1.Controls.Add(Me.picPlayer106)
        Me.Column1.Controls.Add(Me.picPlayer105)
        Me.Column1.Controls.Add(Me.picPlayer104)
        Me.Column1.Controls.Add(Me.picPlayer103)
        Me.Column1.Controls.Add(Me.picPlayer102)
        Me.Column1.Controls.Add(Me.picPlayer101)
        Me.Column1.Controls.Add(Me.Panel8)
        Me.Column1.Controls.Add(Me.PictureBox2)
        Me.Column1.Location = New System.Drawing.Point(319, 112)
        Me.Column1.Name = "Column1"
        Me.Column1.Size = New System.Drawing.Size(230, 556)
        Me.Column1.TabIndex = 58
        '
        'picNext101
        '
        Me.picNext101.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNext101.BackColor = System.Drawing.Color.Olive
        Me.picNext101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNext101.Location = New System.Drawing.Point(3, 70)
        Me.picNext101.Name = "picNext101"
        Me.picNext101.Size = New System.Drawing.Size(225, 60)
        Me.picNext101.TabIndex = 29
        Me.picNext101.TabStop = False
        Me.picNext101.Tag = "2"
        '
        'lblColumn1
        '
        Me.lblColumn1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Olive
        Appearance4.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblColumn1.Appearance = Appearance4
        Me.lblColumn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn1.Location = New System.Drawing.Point(3, 136)
        Me.lblColumn1.Name = "lblColumn1"
        Me.lblColumn1.Size = New System.Drawing.Size(225, 40)
        Me.lblColumn1.TabIndex = 80
        Me.lblColumn1.Text = "Next"
        '
        'picBench101
        '
        Me.picBench101.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBench101.BackColor = System.Drawing.Color.Gray
        Me.picBench101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBench101.Location = New System.Drawing.Point(3, 2)
        Me.picBench101.Name = "picBench101"
        Me.picBench101.Size = New System.Drawing.Size(225, 60)
        Me.picBench101.TabIndex = 28
        Me.picBench101.TabStop = False
        Me.picBench101.Tag = "1"
        '
        'picPlayer106
        '
        Me.picPlayer106.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer106.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer106.Location = New System.Drawing.Point(3, 492)
        Me.picPlayer106.Name = "picPlayer106"
        Me.picPlayer106.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer106.TabIndex = 35
        Me.picPlayer106.TabStop = False
        Me.picPlayer106.Tag = "8"
        '
        'picPlayer105
        '
        Me.picPlayer105.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer105.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer105.Location = New System.Drawing.Point(3, 430)
        Me.picPlayer105.Name = "picPlayer105"
        Me.picPlayer105.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer105.TabIndex = 34
        Me.picPlayer105.TabStop = False
        Me.picPlayer105.Tag = "7"
        '
        'picPlayer104
        '
        Me.picPlayer104.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer104.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer104.Location = New System.Drawing.Point(3, 368)
        Me.picPlayer104.Name = "picPlayer104"
        Me.picPlayer104.Size = New System.Drawing.Size(225, 60)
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
        Me.picPlayer103.Location = New System.Drawing.Point(3, 306)
        Me.picPlayer103.Name = "picPlayer103"
        Me.picPlayer103.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer103.TabIndex = 32
        Me.picPlayer103.TabStop = False
        Me.picPlayer103.Tag = "5"
        '
        'picPlayer102
        '
        Me.picPlayer102.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer102.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer102.Location = New System.Drawing.Point(3, 244)
        Me.picPlayer102.Name = "picPlayer102"
        Me.picPlayer102.Size = New System.Drawing.Size(225, 60)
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
        Me.picPlayer101.Location = New System.Drawing.Point(3, 182)
        Me.picPlayer101.Name = "picPlayer101"
        Me.picPlayer101.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer101.TabIndex = 30
        Me.picPlayer101.TabStop = False
        Me.picPlayer101.Tag = "3"
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.Gray
        Me.Panel8.Location = New System.Drawing.Point(-12, -3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(242, 70)
        Me.Panel8.TabIndex = 73
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Olive
        Me.PictureBox2.Location = New System.Drawing.Point(-12, 64)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(262, 112)
        Me.PictureBox2.TabIndex = 83
        Me.PictureBox2.TabStop = False
        '
        'Column0
        '
        Me.Column0.BackColor = System.Drawing.Color.Black
        Me.Column0.Controls.Add(Me.picNext001)
        Me.Column0.Controls.Add(Me.lblColumn0)
        Me.Column0.Controls.Add(Me.picBench001)
        Me.Column0.Controls.Add(Me.picPlayer006)
        Me.Column0.Controls.Add(Me.picPlayer005)
        Me.Column0.Controls.Add(Me.picPlayer004)
        Me.Column0.Controls.Add(Me.picPlayer003)
        Me.Column0.Controls.Add(Me.picPlayer002)
        Me.Column0.Controls.Add(Me.picPlayer001)
        Me.Column0.Controls.Add(Me.Panel9)
        Me.Column0.Controls.Add(Me.PictureBox1)
        Me.Column0.Location = New System.Drawing.Point(89, 112)
        Me.Column0.Name = "Column0"
        Me.Column0.Size = New System.Drawing.Size(230, 556)
        Me.Column0.TabIndex = 57
        '
        'picNext001
        '
        Me.picNext001.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNext001.BackColor = System.Drawing.Color.Olive
        Me.picNext001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNext001.Location = New System.Drawing.Point(3, 70)
        Me.picNext001.Name = "picNext001"
        Me.picNext001.Size = New System.Drawing.Size(225, 60)
        Me.picNext001.TabIndex = 29
        Me.picNext001.TabStop = False
        Me.picNext001.Tag = "2"
        '
        'lblColumn0
        '
        Me.lblColumn0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.Olive
        Appearance6.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblColumn0.Appearance = Appearance6
        Me.lblColumn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn0.Location = New System.Drawing.Point(5, 136)
        Me.lblColumn0.Name = "lblColumn0"
        Me.lblColumn0.Size = New System.Drawing.Size(225, 40)
        Me.lblColumn0.TabIndex = 81
        Me.lblColumn0.Text = "Next"
        '
        'picBench001
        '
        Me.picBench001.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBench001.BackColor = System.Drawing.Color.Gray
        Me.picBench001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBench001.Location = New System.Drawing.Point(3, 2)
        Me.picBench001.Name = "picBench001"
        Me.picBench001.Size = New System.Drawing.Size(225, 60)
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
        Me.picPlayer006.Location = New System.Drawing.Point(3, 492)
        Me.picPlayer006.Name = "picPlayer006"
        Me.picPlayer006.Size = New System.Drawing.Size(225, 60)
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
        Me.picPlayer005.Location = New System.Drawing.Point(3, 430)
        Me.picPlayer005.Name = "picPlayer005"
        Me.picPlayer005.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer005.TabIndex = 34
        Me.picPlayer005.TabStop = False
        Me.picPlayer005.Tag = "7"
        '
        'picPlayer004
        '
        Me.picPlayer004.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer004.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer004.Location = New System.Drawing.Point(3, 368)
        Me.picPlayer004.Name = "picPlayer004"
        Me.picPlayer004.Size = New System.Drawing.Size(225, 60)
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
        Me.picPlayer003.Location = New System.Drawing.Point(3, 306)
        Me.picPlayer003.Name = "picPlayer003"
        Me.picPlayer003.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer003.TabIndex = 32
        Me.picPlayer003.TabStop = False
        Me.picPlayer003.Tag = "5"
        '
        'picPlayer002
        '
        Me.picPlayer002.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer002.BackColor = System.Drawing.Color.Transparent
        Me.picPlayer002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer002.Location = New System.Drawing.Point(3, 244)
        Me.picPlayer002.Name = "picPlayer002"
        Me.picPlayer002.Size = New System.Drawing.Size(225, 60)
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
        Me.picPlayer001.Location = New System.Drawing.Point(3, 182)
        Me.picPlayer001.Name = "picPlayer001"
        Me.picPlayer001.Size = New System.Drawing.Size(225, 60)
        Me.picPlayer001.TabIndex = 30
        Me.picPlayer001.TabStop = False
        Me.picPlayer001.Tag = "3"
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackColor = System.Drawing.Color.Gray
        Me.Panel9.Location = New System.Drawing.Point(-2, -3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(232, 70)
        Me.Panel9.TabIndex = 73
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Olive
        Me.PictureBox1.Location = New System.Drawing.Point(-15, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(262, 112)
        Me.PictureBox1.TabIndex = 82
        Me.PictureBox1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HidePlayersListToolStripMenuItem, Me.CloseToolStripMenuItem, Me.OptionToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1014, 24)
        Me.MenuStrip1.TabIndex = 70
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HidePlayersListToolStripMenuItem
        '
        Me.HidePlayersListToolStripMenuItem.Name = "HidePlayersListToolStripMenuItem"
        Me.HidePlayersListToolStripMenuItem.Size = New System.Drawing.Size(105, 20)
        Me.HidePlayersListToolStripMenuItem.Text = "Hide Players List"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdminToolStripMenuItem})
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.OptionToolStripMenuItem.Text = "Option"
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.AdminToolStripMenuItem.Text = "Admin"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Gray
        Me.Panel5.Controls.Add(Me.lbl1)
        Me.Panel5.Location = New System.Drawing.Point(3, 110)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1006, 69)
        Me.Panel5.TabIndex = 71
        '
        'lbl1
        '
        Appearance7.ForeColor = System.Drawing.Color.AliceBlue
        Appearance7.TextHAlignAsString = "Right"
        Me.lbl1.Appearance = Appearance7
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(6, 21)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(75, 23)
        Me.lbl1.TabIndex = 77
        Me.lbl1.Text = "Next"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.lbl2)
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Controls.Add(Me.lbl8)
        Me.Panel2.Controls.Add(Me.lbl7)
        Me.Panel2.Controls.Add(Me.lbl6)
        Me.Panel2.Controls.Add(Me.lbl5)
        Me.Panel2.Controls.Add(Me.lbl4)
        Me.Panel2.Controls.Add(Me.lbl3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Panel12)
        Me.Panel2.Location = New System.Drawing.Point(3, 112)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(149, 556)
        Me.Panel2.TabIndex = 60
        '
        'lbl2
        '
        Appearance8.BackColor = System.Drawing.Color.Olive
        Appearance8.ForeColor = System.Drawing.Color.AliceBlue
        Appearance8.TextHAlignAsString = "Right"
        Me.lbl2.Appearance = Appearance8
        Me.lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(6, 89)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(75, 23)
        Me.lbl2.TabIndex = 96
        Me.lbl2.Text = "Next"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Olive
        Me.PictureBox5.Location = New System.Drawing.Point(-5, 64)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(118, 112)
        Me.PictureBox5.TabIndex = 86
        Me.PictureBox5.TabStop = False
        '
        'lbl8
        '
        Appearance11.ForeColor = System.Drawing.Color.AliceBlue
        Appearance11.TextHAlignAsString = "Right"
        Me.lbl8.Appearance = Appearance11
        Me.lbl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.Location = New System.Drawing.Point(6, 511)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(75, 23)
        Me.lbl8.TabIndex = 95
        Me.lbl8.Text = "Next"
        '
        'lbl7
        '
        Appearance12.ForeColor = System.Drawing.Color.AliceBlue
        Appearance12.TextHAlignAsString = "Right"
        Me.lbl7.Appearance = Appearance12
        Me.lbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.Location = New System.Drawing.Point(6, 449)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(75, 23)
        Me.lbl7.TabIndex = 94
        Me.lbl7.Text = "Next"
        '
        'lbl6
        '
        Appearance13.ForeColor = System.Drawing.Color.AliceBlue
        Appearance13.TextHAlignAsString = "Right"
        Me.lbl6.Appearance = Appearance13
        Me.lbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.Location = New System.Drawing.Point(6, 387)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(75, 23)
        Me.lbl6.TabIndex = 93
        Me.lbl6.Text = "Next"
        '
        'lbl5
        '
        Appearance14.ForeColor = System.Drawing.Color.AliceBlue
        Appearance14.TextHAlignAsString = "Right"
        Me.lbl5.Appearance = Appearance14
        Me.lbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.Location = New System.Drawing.Point(6, 325)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(75, 23)
        Me.lbl5.TabIndex = 92
        Me.lbl5.Text = "Next"
        '
        'lbl4
        '
        Appearance9.ForeColor = System.Drawing.Color.AliceBlue
        Appearance9.TextHAlignAsString = "Right"
        Me.lbl4.Appearance = Appearance9
        Me.lbl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Location = New System.Drawing.Point(6, 263)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(75, 23)
        Me.lbl4.TabIndex = 91
        Me.lbl4.Text = "Next"
        '
        'lbl3
        '
        Appearance10.ForeColor = System.Drawing.Color.AliceBlue
        Appearance10.TextHAlignAsString = "Right"
        Me.lbl3.Appearance = Appearance10
        Me.lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(6, 201)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(75, 23)
        Me.lbl3.TabIndex = 90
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
        'frmRotationGameDay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 758)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRotationGameDay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Quarter Setup"
        Me.TopMost = True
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
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Column3.ResumeLayout(False)
        CType(Me.picNext301, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBench301, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer306, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer305, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer304, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer303, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer302, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer301, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Column2.ResumeLayout(False)
        CType(Me.picNext201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBench201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer206, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer205, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer204, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer203, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Column1.ResumeLayout(False)
        CType(Me.picNext101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBench101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Column0.ResumeLayout(False)
        CType(Me.picNext001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBench001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer006, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer005, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer004, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
