''' <summary>
''' Shows one player as a button with status, time and percentage labels, and times how long it has
''' been since the button was last clicked. A click stores the start time, writes database values
''' through clspTimeOnGround and clspConfigurations, and starts a 500 ms timer whose single tick
''' starts a BackgroundWorker. Each worker run waits 250 ms off the UI thread and turns the seconds
''' since the click into a minutes:seconds string. The completion handler shows that string and
''' starts the next run, so the display refreshes roughly every quarter second. The start time is
''' the one value shared between threads: the UI thread writes it and the worker thread reads it.
''' </summary>
Public Class ucFieldRotationPlayer

    Private blnOnField As Boolean
    Private tmrCurrent As New Timer
    Private tmStart As DateTime
    Private WithEvents TimeCounter As New System.ComponentModel.BackgroundWorker

    Public Event OnField(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' PlayerActive through Percentage read and write child controls directly and keep no copy;
    ''' only StartPlayTime keeps its value in a field.
    ''' </summary>
    Public Property PlayerActive() As Boolean
        Get
            Return pnlPlayer.Visible
        End Get
        Set(ByVal value As Boolean)
            pnlPlayer.Visible = value
        End Set
    End Property

    Public Property PlayerNumber() As Image
        Get
            Return btnPlayer.BackgroundImage
        End Get
        Set(ByVal value As Image)
            btnPlayer.BackgroundImage = value
        End Set
    End Property

    Public Property PlayerName() As String
        Get
            Return btnPlayer.Text
        End Get
        Set(ByVal value As String)
            btnPlayer.Text = value
        End Set
    End Property

    Public Property PlayerStatus() As String
        Get
            Return lblStatus.Text
        End Get
        Set(ByVal value As String)
            lblStatus.Text = value
        End Set
    End Property

    Public Property Percentage() As String
        Get
            Return lblPercentageTotal.Text
        End Get
        Set(ByVal value As String)
            lblPercentageTotal.Text = value
        End Set
    End Property

    Public Property StartPlayTime() As Boolean
        Get
            Return blnOnField
        End Get
        Set(ByVal value As Boolean)
            blnOnField = value
        End Set
    End Property

#Region " BackGroundWorker Methods "

    Private Sub TimeCounter_Start()

        Try
            Application.DoEvents()
            ' CancelAsync in TimeCounterClock_Stop needs this flag.
            TimeCounter.WorkerSupportsCancellation = True
            ' If the worker is still busy, RunWorkerAsync throws and the catch drops it, so
            ' starting again while a run is in progress never creates a second concurrent run.
            TimeCounter.RunWorkerAsync()
        Catch ex As Exception
            'doesn't matter
        End Try

    End Sub

    Private Sub TimeCounterClock_Stop()

        If TimeCounter.IsBusy = True Then
            ' Cancel the asynchronous operation.
            TimeCounter.CancelAsync()
        End If

        TimeCounter.Dispose()

    End Sub

    Private Sub TimeCounter_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles TimeCounter.DoWork
        Dim Worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)

        ' Assign the result of the computation
        ' to the Result property of the DoWorkEventArgs
        ' object. This is will be available to the 
        ' RunWorkerCompleted eventhandler.
        e.Result = TotalTimePlayedWait(e.Argument, Worker, e)
        ' CancellationPending is read only after the 250 ms wait, so a cancel request made during
        ' the wait still ends that run as cancelled, and the completion handler then does not
        ' restart the worker.
        e.Cancel = Worker.CancellationPending
    End Sub

    ''' <summary>
    ''' On success the result is shown and the worker is started again, so it pauses 250 ms on its
    ''' own thread and counts again. This loop runs until a run fails or is cancelled.
    ''' </summary>
    Private Sub TimeCounter_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles TimeCounter.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then
            Debug.Write("TotalTimePlayed_RunWorkerCompleted - Cancelled")
        Else
            ' e.Result holds the string built by FormatMinutesSeconds, and it is set on the UI
            ' thread here rather than in DoWork.
            lblTimeCurrentStatus.Text = e.Result
            Application.DoEvents()

            TimeCounter_Start()

        End If
    End Sub

    Private Function TotalTimePlayedWait(ByVal strArgument As String, ByVal Worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As String

        System.Threading.Thread.Sleep(250)

        ' 125 seconds displays as "02:05".
        Dim lngElapsedSeconds As Long = DateDiff(DateInterval.Second, tmStart, Now)
        Return FormatMinutesSeconds(lngElapsedSeconds)

    End Function

    Private Function FormatMinutesSeconds(ByVal intTotalSeconds As Integer) As String

        Dim intMinutes As Integer
        Dim intSeconds As Integer
        Dim strMinutes As String
        Dim strResult As String

        ' Integer division and Mod split the total, so 605 seconds gives 10 minutes and 5 seconds,
        ' shown as "10:05".
        intMinutes = intTotalSeconds \ 60
        intSeconds = intTotalSeconds Mod 60

        ' Only values under 10 are padded, so minutes are never cut short: 6000 seconds gives
        ' "100:00".
        If intMinutes < 10 Then
            strMinutes = "0" & intMinutes
        Else
            strMinutes = intMinutes
        End If

        ' For a non-negative total the seconds lie between 0 and 59, so this padding always yields
        ' two second digits.
        If intSeconds < 10 Then
            strResult = strMinutes & ":0" & intSeconds
        Else
            strResult = strMinutes & ":" & intSeconds
        End If

        Return strResult

    End Function

#End Region

#Region " Form Load "

    ''' <summary>
    ''' These match the "00:00" and "00%" forms the control writes later, so the labels start out in
    ''' the same format.
    ''' </summary>
    Private Sub FieldRotationPlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTimeCurrentStatus.Text = "00:00"
        lblPercentageTotal.Text = "00%"
        lblTimeTotal.Text = "00:00"
        lblPercentageQuarter.Text = "00%"
        lblTimeQuarter.Text = "00:00"
        lblLastRestTime.Text = "00:00"


        ' The handler is attached in Load, so a click before Load starts a timer with no handler
        ' and the count would not begin.
        tmrCurrent.Interval = 500
        AddHandler tmrCurrent.Tick, AddressOf Timer_Ticked

    End Sub

#End Region

#Region " Timers "

    ''' <summary>
    ''' Stopping on the first tick makes the 500 ms timer fire only once per start; that tick
    ''' starts the count of the time since the click.
    ''' </summary>
    Private Sub Timer_Ticked()
        tmrCurrent.Stop()
        TimeCounter_Start()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region " Buttons Click "

    Private Sub btnPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayer.Click

        ' The worker reads this value on every run, so a new click restarts the shown count from
        ' 00:00 on the next refresh without stopping the running loop.
        tmStart = Now

        tmrCurrent.Start()

        ' The control's Name picks the row value: a name containing "Active" sends "99" and any
        ' other name sends "1", with the control's Tag as the first argument.
        If InStr(Me.Name, "Active") > 0 Then

            clspTimeOnGround.Update(Me.Tag, New SqlClient.SqlParameter("@TimeOnGroundRow", "99"))

        Else

            clspTimeOnGround.Update(Me.Tag, New SqlClient.SqlParameter("@TimeOnGroundRow", "1"))

        End If

        ' The configuration value is written after the row update on every click, whichever branch
        ' ran.
        clspConfigurations.Update("TimeOnFieldSynch", New SqlClient.SqlParameter("@pConfigurtionValue", "1"))

    End Sub

    Private Sub picRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRed.Click

        MessageBox.Show("Red Clicked")

    End Sub

    Private Sub picYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYellow.Click

        MessageBox.Show("Yellow Clicked")

    End Sub

    Private Sub picGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGreen.Click

        MessageBox.Show("Green Clicked")

    End Sub

#End Region

End Class
