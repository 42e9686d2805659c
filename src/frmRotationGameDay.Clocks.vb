Imports System.ComponentModel

Partial Public Class frmRotationGameDay
    Inherits System.Windows.Forms.Form

    Private WithEvents tmrReloadImage As New Timer
    Private WithEvents tmrClick As New Timer
    Private WithEvents tmrPlayCall As New Timer
    Private WithEvents tmrRotation As New Timer
    Private WithEvents tmrFlashing As New Timer
    Private WithEvents tmrRefresh As New Timer

    Private blnRestart As Boolean = True
    Private intDelay As Integer = 500

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' FormParent stays Nothing when the parameterless constructor is used.
    ''' </summary>
    Public Sub New(ByVal frmParentForm As Form, ByVal intSetupQuarter As Integer)

        InitializeComponent()

        FormParent = frmParentForm
        intQuarter = intSetupQuarter

    End Sub

    Private WithEvents GameTimeRemaining As New BackgroundWorker
    Private WithEvents TotalTimePlayed As New BackgroundWorker
    Private WithEvents NewPlayChange As New BackgroundWorker

    Private intFlashDuration As Integer = 60

    Private intFlashCount As Integer = 0

    Private Sub GameTimeRemainingClockStart()

        ' RunWorkerAsync throws if the worker is already running. The catch swallows that, so a
        ' second start while busy has no effect.
        Try
            ' Lets queued messages, such as the label repaint just requested, run before the next
            ' pass starts.
            Application.DoEvents()

            ' CancelAsync in GameTimeRemainingClockStop needs this flag. Without it, that call
            ' throws.
            GameTimeRemaining.WorkerSupportsCancellation = True
            GameTimeRemaining.RunWorkerAsync()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GameTimeRemainingClockStop()

        If GameTimeRemaining.IsBusy Then
            GameTimeRemaining.CancelAsync()
        End If

        GameTimeRemaining.Dispose()

    End Sub


    Private Sub GameTimeRemaining_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles GameTimeRemaining.DoWork

        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        ' Runs on a pool thread, so the time text goes back through e.Result and is only put on
        ' the label in RunWorkerCompleted.
        e.Result = GameTimeRemainingWait(e.Argument, worker, e)
        ' A stop asked for during the run ends the loop in RunWorkerCompleted.
        e.Cancel = worker.CancellationPending

    End Sub

    ''' <summary>
    ''' An error or a cancellation ends the loop, because only the success branch restarts the
    ''' worker.
    ''' </summary>
    Private Sub GameTimeRemaining_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles GameTimeRemaining.RunWorkerCompleted

        If Not (e.Error Is Nothing) Then

            MsgBox(e.Error.Message)

        ElseIf e.Cancelled Then

        Else

            ' This handler runs on the UI thread. Setting the label and restarting here keeps one
            ' refresh loop going, about every 250 ms (the pause in the worker) plus the work time,
            ' while the screen is open.
            lblGameTimeRemaining.Text = e.Result

            ' By now the worker no longer reports busy, so the same instance can be started again.
            GameTimeRemainingClockStart()

        End If
    End Sub

    Private Function GameTimeRemainingWait(ByVal strArgument As String, ByVal Worker As BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As String

        Dim lngSecondPassed As Long
        Dim lngGameTime As Long

        ' The pause is taken here, on the worker's thread, so the screen stays responsive.
        System.Threading.Thread.Sleep(250)

        ' Game length is 1200 seconds. For example, 90 seconds after StartTime this yields 1110.
        ' After twenty minutes the value passed on stays at 0.
        lngGameTime = 20 * 60

        lngSecondPassed = DateDiff(DateInterval.Second, StartTime, Now)

        lngSecondPassed = Math.Max(lngGameTime - lngSecondPassed, 0)

        Return FormatMinutesSeconds(lngSecondPassed)


    End Function


    Private Sub TotalTimePlayedClockStart()

        Try
            Application.DoEvents()

            TotalTimePlayed.WorkerSupportsCancellation = True
            TotalTimePlayed.RunWorkerAsync()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TotalTimePlayedClockStop()

        If TotalTimePlayed.IsBusy Then
            TotalTimePlayed.CancelAsync()
        End If

        TotalTimePlayed.Dispose()

    End Sub


    Private Sub TotalTimePlayed_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles TotalTimePlayed.DoWork

        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        e.Result = TotalTimePlayedWait(e.Argument, worker, e)
        e.Cancel = worker.CancellationPending

    End Sub

    Private Sub TotalTimePlayed_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles TotalTimePlayed.RunWorkerCompleted

        If Not (e.Error Is Nothing) Then

            MsgBox(e.Error.Message)

        ElseIf e.Cancelled Then
            Debug.Write("TotalTimePlayed_RunWorkerCompleted - Cancelled")

        Else

            ' Same loop as the game clock, with a 333 ms pause, so the two clocks restart on
            ' different beats.
            lblTotalTimePlayed.Text = e.Result

            TotalTimePlayedClockStart()

        End If
    End Sub

    Private Function TotalTimePlayedWait(ByVal strArgument As String, ByVal Worker As BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As String

        Dim lngSecondPassed As Long

        System.Threading.Thread.Sleep(333)

        ' Whole seconds from TotalTimePlayedStart to now, with no upper limit, unlike the game
        ' clock.
        lngSecondPassed = DateDiff(DateInterval.Second, TotalTimePlayedStart, Now)

        Return FormatMinutesSeconds(lngSecondPassed)

    End Function

End Class
