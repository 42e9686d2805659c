Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRotationGameDay
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when the finalizer calls this, and other managed objects may
            ' already be finalized by then, so the container is only disposed on an explicit
            ' Dispose. The Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component registered in it. Controls
                ' placed on the form are not in this container; the base Dispose releases those.
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form still releases its handle and child controls
            ' even if disposing a component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend WithEvents field lets methods declared with a Handles clause bind to that
    ''' control's events. Assigning a different instance to the field detaches those handlers from
    ''' the old control and attaches them to the new one. Friend scope makes the controls reachable
    ''' from other code in the same assembly.
    ''' </summary>
    Friend WithEvents picPlayer303 As System.Windows.Forms.PictureBox
    Friend WithEvents picNext301 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer302 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer301 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblGameTimeRemaining As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblTotalTimePlayed As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HidePlayersListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The lbl, lblPlay, lblQuarter and lblColumn fields are Infragistics UltraLabel controls
    ''' rather than WinForms Labels, so code that styles or updates them works through that
    ''' library's API.
    ''' </summary>
    Friend WithEvents lblPlay As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblQuarter As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lblColumn3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblColumn2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblColumn1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblColumn0 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents picNext201 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents picNext101 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl2 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Like every field below, this starts at its type's default until code assigns it: False for
    ''' this flag and 0 for the counter.
    ''' </summary>
    Private m_MouseIsDown As Boolean
    Private m_MouseCount As Integer

    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Calling a method on one before it is
    ''' assigned throws a NullReferenceException, although VB's = "" comparison treats Nothing as
    ''' equal to an empty string.
    ''' </summary>
    Private strFromLocation As String
    ''' <summary>
    ''' Integer fields start at 0, so code reading them before assignment sees 0 rather than an
    ''' error.
    ''' </summary>
    Private intFrom As Integer
    Private intTo As Integer
    Private intQuarter As Integer
    ''' <summary>
    ''' Date fields start at Date.MinValue, which is midnight on 1 January of year 1. Subtracting an
    ''' unassigned value from Now gives a span of about two thousand years rather than zero.
    ''' </summary>
    Private StartTime As Date
    Private TotalTimePlayedStart As Date
    ''' <summary>
    ''' This holds a reference to another form and starts as Nothing, so it must be assigned before
    ''' any member of it is used.
    ''' </summary>
    Private FormParent As System.Windows.Forms.Form
    Private strOppoTeam As String
    Private strPlayerNote As String


End Class
