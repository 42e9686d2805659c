<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFieldRotationPlayer
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            ' The time count started by a click ends with the control.
            If disposing Then
                tmrCurrent.Dispose()
                TimeCounterClock_Stop()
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucFieldRotationPlayer))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblPercentageTotal = New Infragistics.Win.Misc.UltraLabel
        Me.lblStatus = New Infragistics.Win.Misc.UltraLabel
        Me.pnlPlayer = New System.Windows.Forms.Panel
        Me.btnPlayer = New System.Windows.Forms.Button
        Me.picWarningRed = New System.Windows.Forms.PictureBox
        Me.picWarningGreen = New System.Windows.Forms.PictureBox
        Me.picRed = New System.Windows.Forms.PictureBox
        Me.picYellow = New System.Windows.Forms.PictureBox
        Me.picGreen = New System.Windows.Forms.PictureBox
        Me.lblLastRestTime = New Infragistics.Win.Misc.UltraLabel
        Me.lblTimeQuarter = New Infragistics.Win.Misc.UltraLabel
        Me.lblPercentageQuarter = New Infragistics.Win.Misc.UltraLabel
        Me.lblTimeCurrentStatus = New Infragistics.Win.Misc.UltraLabel
        Me.lblTimeTotal = New Infragistics.Win.Misc.UltraLabel
        Me.pnlPlayer.SuspendLayout()
        CType(Me.picWarningRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWarningGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Black
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(46, 13)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Match"
        '
        'lblPercentageTotal
        '
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.lblPercentageTotal.Appearance = Appearance2
        Me.lblPercentageTotal.Font = New System.Drawing.Font("OCR A Extended", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercentageTotal.Location = New System.Drawing.Point(3, 16)
        Me.lblPercentageTotal.Name = "lblPercentageTotal"
        Me.lblPercentageTotal.Size = New System.Drawing.Size(46, 14)
        Me.lblPercentageTotal.TabIndex = 2
        Me.lblPercentageTotal.Text = "20 %"
        '
        'lblStatus
        '
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.TextHAlignAsString = "Center"
        Me.lblStatus.Appearance = Appearance3
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(41, 22)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(85, 18)
        Me.lblStatus.TabIndex = 5
        Me.lblStatus.Text = "On Field"
        '
        'pnlPlayer
        '
        Me.pnlPlayer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPlayer.Controls.Add(Me.btnPlayer)
        Me.pnlPlayer.Controls.Add(Me.picWarningRed)
        Me.pnlPlayer.Controls.Add(Me.picWarningGreen)
        Me.pnlPlayer.Controls.Add(Me.picRed)
        Me.pnlPlayer.Controls.Add(Me.picYellow)
        Me.pnlPlayer.Controls.Add(Me.picGreen)
        Me.pnlPlayer.Controls.Add(Me.lblLastRestTime)
        Me.pnlPlayer.Controls.Add(Me.lblTimeQuarter)
        Me.pnlPlayer.Controls.Add(Me.lblPercentageQuarter)
        Me.pnlPlayer.Controls.Add(Me.lblTimeCurrentStatus)
        Me.pnlPlayer.Controls.Add(Me.lblTimeTotal)
        Me.pnlPlayer.Controls.Add(Me.UltraLabel1)
        Me.pnlPlayer.Controls.Add(Me.lblStatus)
        Me.pnlPlayer.Controls.Add(Me.lblPercentageTotal)
        Me.pnlPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPlayer.Location = New System.Drawing.Point(0, 0)
        Me.pnlPlayer.Name = "pnlPlayer"
        Me.pnlPlayer.Size = New System.Drawing.Size(150, 150)
        Me.pnlPlayer.TabIndex = 6
        '
        'btnPlayer
        '
        Me.btnPlayer.BackgroundImage = CType(resources.GetObject("btnPlayer.BackgroundImage"), System.Drawing.Image)
        Me.btnPlayer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPlayer.Location = New System.Drawing.Point(41, 43)
        Me.btnPlayer.Name = "btnPlayer"
        Me.btnPlayer.Size = New System.Drawing.Size(85, 61)
        Me.btnPlayer.TabIndex = 16
        Me.btnPlayer.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnPlayer.UseVisualStyleBackColor = False
        '
        'picWarningRed
        '
        Me.picWarningRed.BackColor = System.Drawing.Color.Transparent
        Me.picWarningRed.Image = CType(resources.GetObject("picWarningRed.Image"), System.Drawing.Image)
        Me.picWarningRed.Location = New System.Drawing.Point(132, 58)
        Me.picWarningRed.Name = "picWarningRed"
        Me.picWarningRed.Size = New System.Drawing.Size(15, 15)
        Me.picWarningRed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarningRed.TabIndex = 15
        Me.picWarningRed.TabStop = False
        '
        'picWarningGreen
        '
        Me.picWarningGreen.BackColor = System.Drawing.Color.Transparent
        Me.picWarningGreen.Image = CType(resources.GetObject("picWarningGreen.Image"), System.Drawing.Image)
        Me.picWarningGreen.Location = New System.Drawing.Point(132, 79)
        Me.picWarningGreen.Name = "picWarningGreen"
        Me.picWarningGreen.Size = New System.Drawing.Size(15, 15)
        Me.picWarningGreen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarningGreen.TabIndex = 14
        Me.picWarningGreen.TabStop = False
        '
        'picRed
        '
        Me.picRed.BackColor = System.Drawing.Color.Transparent
        Me.picRed.Image = CType(resources.GetObject("picRed.Image"), System.Drawing.Image)
        Me.picRed.Location = New System.Drawing.Point(20, 43)
        Me.picRed.Name = "picRed"
        Me.picRed.Size = New System.Drawing.Size(15, 15)
        Me.picRed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRed.TabIndex = 13
        Me.picRed.TabStop = False
        '
        'picYellow
        '
        Me.picYellow.BackColor = System.Drawing.Color.Transparent
        Me.picYellow.Image = CType(resources.GetObject("picYellow.Image"), System.Drawing.Image)
        Me.picYellow.Location = New System.Drawing.Point(20, 66)
        Me.picYellow.Name = "picYellow"
        Me.picYellow.Size = New System.Drawing.Size(15, 15)
        Me.picYellow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picYellow.TabIndex = 12
        Me.picYellow.TabStop = False
        '
        'picGreen
        '
        Me.picGreen.BackColor = System.Drawing.Color.Transparent
        Me.picGreen.Image = CType(resources.GetObject("picGreen.Image"), System.Drawing.Image)
        Me.picGreen.Location = New System.Drawing.Point(20, 89)
        Me.picGreen.Name = "picGreen"
        Me.picGreen.Size = New System.Drawing.Size(15, 15)
        Me.picGreen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGreen.TabIndex = 11
        Me.picGreen.TabStop = False
        '
        'lblLastRestTime
        '
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.lblLastRestTime.Appearance = Appearance7
        Me.lblLastRestTime.Font = New System.Drawing.Font("OCR A Extended", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastRestTime.Location = New System.Drawing.Point(101, 129)
        Me.lblLastRestTime.Name = "lblLastRestTime"
        Me.lblLastRestTime.Size = New System.Drawing.Size(46, 18)
        Me.lblLastRestTime.TabIndex = 10
        Me.lblLastRestTime.Text = "18:00"
        '
        'lblTimeQuarter
        '
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.lblTimeQuarter.Appearance = Appearance6
        Me.lblTimeQuarter.Font = New System.Drawing.Font("OCR A Extended", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeQuarter.Location = New System.Drawing.Point(3, 129)
        Me.lblTimeQuarter.Name = "lblTimeQuarter"
        Me.lblTimeQuarter.Size = New System.Drawing.Size(46, 18)
        Me.lblTimeQuarter.TabIndex = 9
        Me.lblTimeQuarter.Text = "18:00"
        '
        'lblPercentageQuarter
        '
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.lblPercentageQuarter.Appearance = Appearance5
        Me.lblPercentageQuarter.Font = New System.Drawing.Font("OCR A Extended", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercentageQuarter.Location = New System.Drawing.Point(3, 111)
        Me.lblPercentageQuarter.Name = "lblPercentageQuarter"
        Me.lblPercentageQuarter.Size = New System.Drawing.Size(35, 18)
        Me.lblPercentageQuarter.TabIndex = 8
        Me.lblPercentageQuarter.Text = "99%"
        '
        'lblTimeCurrentStatus
        '
        Appearance4.ForeColor = System.Drawing.Color.White
        Appearance4.TextHAlignAsString = "Center"
        Me.lblTimeCurrentStatus.Appearance = Appearance4
        Me.lblTimeCurrentStatus.Font = New System.Drawing.Font("OCR A Extended", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeCurrentStatus.Location = New System.Drawing.Point(30, 111)
        Me.lblTimeCurrentStatus.Name = "lblTimeCurrentStatus"
        Me.lblTimeCurrentStatus.Size = New System.Drawing.Size(85, 24)
        Me.lblTimeCurrentStatus.TabIndex = 7
        Me.lblTimeCurrentStatus.Text = "18:00"
        '
        'lblTimeTotal
        '
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.lblTimeTotal.Appearance = Appearance8
        Me.lblTimeTotal.Font = New System.Drawing.Font("OCR A Extended", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeTotal.Location = New System.Drawing.Point(101, 3)
        Me.lblTimeTotal.Name = "lblTimeTotal"
        Me.lblTimeTotal.Size = New System.Drawing.Size(46, 18)
        Me.lblTimeTotal.TabIndex = 6
        Me.lblTimeTotal.Text = "18:00"
        '
        'ucFieldRotationPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.pnlPlayer)
        Me.Name = "ucFieldRotationPlayer"
        Me.pnlPlayer.ResumeLayout(False)
        CType(Me.picWarningRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWarningGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGreen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPercentageTotal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pnlPlayer As System.Windows.Forms.Panel
    Friend WithEvents lblTimeTotal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTimeCurrentStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblLastRestTime As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTimeQuarter As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPercentageQuarter As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents picGreen As System.Windows.Forms.PictureBox
    Friend WithEvents picRed As System.Windows.Forms.PictureBox
    Friend WithEvents picYellow As System.Windows.Forms.PictureBox
    Friend WithEvents picWarningRed As System.Windows.Forms.PictureBox
    Friend WithEvents picWarningGreen As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlayer As System.Windows.Forms.Button
End Class
