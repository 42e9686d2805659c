' Holds the designer-side half of a Windows Forms window: the declarations of its controls and the
' private fields that record its working state. The controls are split panes, panels, picture
' boxes in numbered groups, standard labels and Infragistics labels, a grid-backed drop-down and a
' menu strip. Dispose releases the designer's component container before handing off to the base
' Form. The state fields hold drag endpoints, a quarter number, two timestamps, a parent form
' reference, a view-only flag and a note string, all at their type defaults until something
' assigns them.
Imports System.Data.SqlClient
Imports System.Windows

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form's Dispose run even if releasing the component
        ' container throws, so window handles and child controls are still released.
        Try
            ' When disposing is False, managed objects are not touched, because they may already
            ' be finalized. components stays Nothing if the designer never created a container,
            ' which is why it is checked first.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call passes the same flag, so the Form disposes its own controls only on
            ' the managed path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clause on them stays attached to
    ''' whichever control is currently assigned. Replacing a field's value rewires those handlers to
    ''' the new control.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Each picture box field is a separate control rather than an array element, so code that
    ''' walks a group must name each field or look it up by its Name string.
    ''' </summary>
    Friend WithEvents picBench001 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer012 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer011 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer008 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer004 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer009 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer010 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer006 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer002 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer007 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer003 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer005 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer001 As System.Windows.Forms.PictureBox
    Friend WithEvents picNext001 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer010 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer09 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer08 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer07 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer06 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer05 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer308 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer306 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer312 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer305 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer309 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer304 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer303 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer310 As System.Windows.Forms.PictureBox
    Friend WithEvents picNext301 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer302 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer301 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer311 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HidePlayersListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents pnlLabels As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These labels come from the Infragistics Win.Misc library rather than System.Windows.Forms,
    ''' so their appearance properties follow that library's model.
    ''' </summary>
    Friend WithEvents lblQuarter As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl9 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' UltraCombo shows a drop-down grid, so its value and displayed text come from a bound row
    ''' rather than from a plain item list.
    ''' </summary>
    Friend WithEvents cmbPlayCall As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblGameTimeRemaining As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblTotalTimePlayed As System.Windows.Forms.Label
    Friend WithEvents lblColumn3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblColumn2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblColumn1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblColumn0 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' This starts False until code sets it, so it has no meaning before the first mouse event on
    ''' the form. m_MouseCount, in frmRotationSetup.Methods.vb, starts at 1.
    ''' </summary>
    Private m_MouseIsDown As Boolean

    ''' <summary>
    ''' Until it is assigned, this is Nothing. VB's = operator treats Nothing as equal to "" in
    ''' string comparisons, but calling a method on it would throw.
    ''' </summary>
    Private strFromLocation As String
    ''' <summary>
    ''' Both endpoint indexes start at 0, so 0 cannot tell "unset" apart from a real index 0.
    ''' </summary>
    Private intFrom As Integer
    Private intTo As Integer
    ''' <summary>
    ''' This starts at 0 until it is assigned.
    ''' </summary>
    Private intQuarter As Integer
    ''' <summary>
    ''' Subtracting this from DateTime.Now before it is assigned gives a span of roughly two
    ''' thousand years. Elapsed-time arithmetic is therefore meaningful only after a real start time
    ''' is stored.
    ''' </summary>
    Private StartTime As DateTime
    ''' <summary>
    ''' Like StartTime, it reads as DateTime.MinValue until it is assigned.
    ''' </summary>
    Private TotalTimePlayedStart As DateTime

    ''' <summary>
    ''' This is Nothing until it is assigned, so reading a member through it earlier raises
    ''' NullReferenceException.
    ''' </summary>
    Private FormParent As Form

    ''' <summary>
    ''' The field defaults to False, so the form behaves as editable unless code sets it.
    ''' </summary>
    Private blnViewOnly As Boolean
    ''' <summary>
    ''' Like strFromLocation, this is Nothing rather than an empty string until it is assigned.
    ''' </summary>
    Private strPlayerNote As String

End Class
