' Backs a rotation setup form for one quarter, whose slots are rows of pRotationSetup keyed by
' quarter, column and row; every query here filters on the quarter stored by the constructor.
' Column 99 is handled apart from columns 0 to 4. ReloadSquad uses CheckNeedReload to look for
' duplicate slots or duplicate players in column 99, and only then has ClearRecords delete that
' column so LoadImagesToTempDataBase can rebuild it. Two one-shot timers defer work: one reloads
' the columns in intFrom and intTo, the other resets the click count. The play-call combo saves
' the chosen play as current and journals the change, and DrawText writes text onto a coloured
' tile bitmap.
Imports System.Data.SqlClient

Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' tmrMouseClick_Tick sets this back to 1 and stops that timer, so the count only grows between
    ''' a timer start and its next tick.
    ''' </summary>
    Private m_MouseCount As Integer = 1
    ''' <summary>
    ''' Its Tick handler disables it first, so each time it is enabled it runs at most one reload.
    ''' </summary>
    Private WithEvents tmrReloadImage As New System.Windows.Forms.Timer()
    Private WithEvents tmrMouseClick As New System.Windows.Forms.Timer()
    Private blnRestart As Boolean = True
    Dim intDelay As Integer = 500

    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist. The stored intQuarter
    ''' then scopes every pRotationSetup query and delete in this class.
    ''' </summary>
    Public Sub New(ByVal frmParentForm As Form, ByVal intSetupQuarter As Integer, ByVal blnView As Boolean)
        InitializeComponent()

        FormParent = frmParentForm
        intQuarter = intSetupQuarter
        blnViewOnly = blnView

    End Sub

    ''' <summary>
    ''' Binds only play calls with PlayCallIsActive true, then selects the one the database marks
    ''' current. Value is set after DataBind so the ID can match a bound row. Any exception is
    ''' swallowed, and the combo keeps whatever it held before.
    ''' </summary>
    Private Sub PopulatecmbPlayCall()
        Try

            ' A VB array bound of 0 gives exactly one parameter slot.
            Dim arParams(0) As SqlParameter

            arParams(0) = New SqlParameter("@PlayCallIsActive", True)

            Me.cmbPlayCall.DataSource = clspPlayCall.GetDataSet(arParams)
            Me.cmbPlayCall.ValueMember = "PlayCallID"
            Me.cmbPlayCall.DisplayMember = "PlayCallDescription"
            Me.cmbPlayCall.DataBind()
            Me.cmbPlayCall.Value = clspPlayCall.GetCurrentPlayID


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the row labels lbl1 to lbl14 from the "Rotation Label" configuration rows, in key order,
    ''' as frmRotationGameDay.PopulateLabel fills its eight.
    ''' </summary>
    Private Sub PopulateLabel()

        Dim dsLabels As DataSet

        Try

            Dim params(0) As SqlParameter

            params(0) = New SqlParameter("@pConfigurationDescription", "Rotation Label")

            dsLabels = clspConfigurations.GetDataSet(params)
            ' Fourteen rows are needed, taken in the order returned. A missing row or a null value
            ' throws into the empty catch, and the labels not yet filled keep their designer text.
            lbl1.Text = CStr(dsLabels.Tables(0).Rows(0)("pConfigurtionValue"))
            lbl2.Text = CStr(dsLabels.Tables(0).Rows(1)("pConfigurtionValue"))
            lbl3.Text = CStr(dsLabels.Tables(0).Rows(2)("pConfigurtionValue"))
            lbl4.Text = CStr(dsLabels.Tables(0).Rows(3)("pConfigurtionValue"))
            lbl5.Text = CStr(dsLabels.Tables(0).Rows(4)("pConfigurtionValue"))
            lbl6.Text = CStr(dsLabels.Tables(0).Rows(5)("pConfigurtionValue"))
            lbl7.Text = CStr(dsLabels.Tables(0).Rows(6)("pConfigurtionValue"))
            lbl8.Text = CStr(dsLabels.Tables(0).Rows(7)("pConfigurtionValue"))
            lbl9.Text = CStr(dsLabels.Tables(0).Rows(8)("pConfigurtionValue"))
            lbl10.Text = CStr(dsLabels.Tables(0).Rows(9)("pConfigurtionValue"))
            lbl11.Text = CStr(dsLabels.Tables(0).Rows(10)("pConfigurtionValue"))
            lbl12.Text = CStr(dsLabels.Tables(0).Rows(11)("pConfigurtionValue"))
            lbl13.Text = CStr(dsLabels.Tables(0).Rows(12)("pConfigurtionValue"))
            lbl14.Text = CStr(dsLabels.Tables(0).Rows(13)("pConfigurtionValue"))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Hides the ID and flag columns so only the description shows, 400 wide under the caption
    ''' "Play Call".
    ''' </summary>
    Private Sub cmbPlayCall_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPlayCall.InitializeLayout
        With Me.cmbPlayCall
            .DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
            .DisplayLayout.Bands(0).Columns("PlayCallID").Hidden = True
            .DisplayLayout.Bands(0).Columns("PlayCallDescription").Width = 400
            .DisplayLayout.Bands(0).Columns("PlayCallDescription").Header.Caption = "Play Call"
            .DisplayLayout.Bands(0).Columns("PlayCallIsActive").Hidden = True
            .DisplayLayout.Bands(0).Columns("PlayCallIsCurrent").Hidden = True
        End With
    End Sub

    ''' <summary>
    ''' Clears the current flag on all play calls before setting it on the selected one, so only
    ''' that one stays current. It then journals a "Play Change" entry with both times set to Now.
    ''' There is no Try here, so a database error goes to whoever raised the event.
    ''' </summary>
    Private Sub cmbPlayCall_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPlayCall.ValueChanged
        Dim JournalCodeID As System.Guid

        clspPlayCall.SetAllCurrentPlayFalse()
        clspPlayCall.SetCurrentPlay(cmbPlayCall.Value)

        JournalCodeID = clspJournalType.GetID("Play Change")

        clspJournal.Insert(JournalCodeID, Now, Now, Nothing, cmbPlayCall.Value)

    End Sub

    ''' <summary>
    ''' Returns True if column 99 of this quarter holds a duplicate. The first query finds two or
    ''' more records in one row slot; the second, run only if the first finds none, finds one
    ''' PlayerID in two or more records. For example, two records at quarter 2, column 99, row 5
    ''' form a group with count 2, which returns True. An exception leaves whatever value was
    ''' already set.
    ''' </summary>
    Private Function CheckNeedReload() As Boolean
        CheckNeedReload = False

        Try
            Dim strSQL As String

            ' Quarter and column are in the GROUP BY so the HAVING clause can filter on them. The
            ' 99 is joined into the text as a literal, and only the quarter is a parameter.
            strSQL = "SELECT RotationSetupRow, COUNT(*) AS IDcount " & _
                     "FROM pRotationSetup " & _
                     "GROUP BY RotationSetupRow, RotationSetupQuarter, RotationSetupColumn " & _
                     "HAVING (RotationSetupColumn = " & 99 & ") AND (RotationSetupQuarter = @Quarter) AND (COUNT(*) > 1) " & _
                     "ORDER BY RotationSetupQuarter, RotationSetupColumn, RotationSetupRow"

            Using SQLConnect As New SqlConnection(gConnectionString)
                Dim command As SqlCommand = New SqlCommand(strSQL, SQLConnect)
                command.Parameters.AddWithValue("@Quarter", intQuarter)
                SQLConnect.Open()

                Dim theReader As SqlDataReader = Nothing
                theReader = command.ExecuteReader()
                ' Only existence matters, so the loop stops at the first returned row.
                While theReader.Read()
                    'A duplicate found!!
                    CheckNeedReload = True
                    Exit While
                End While
                theReader.Close()
            End Using

            'If no record found for duplicate row, check to duplicate players
            If Not CheckNeedReload Then
                ' Filters before grouping, so counts cover only this quarter's column 99. A
                ' PlayerID seen twice there gives PlayerCount 2.
                strSQL = "SELECT PlayerID, COUNT(*) AS PlayerCount " & _
                         "FROM pRotationSetup " & _
                         "WHERE(RotationSetupQuarter = @Quarter) And (RotationSetupColumn = 99) " & _
                         "GROUP BY PlayerID " & _
                         "HAVING (COUNT(*) > 1) " & _
                         "ORDER BY PlayerID"

                Using SQLConnect As New SqlConnection(gConnectionString)
                    Dim command As SqlCommand = New SqlCommand(strSQL, SQLConnect)
                    command.Parameters.AddWithValue("@Quarter", intQuarter)
                    SQLConnect.Open()

                    Dim theReader As SqlDataReader = Nothing
                    theReader = command.ExecuteReader()
                    While theReader.Read()
                        'A duplicate player found!!
                        CheckNeedReload = True
                        Exit While
                    End While
                    theReader.Close()
                End Using
            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Deletes every column 99 record for this quarter and leaves columns 0 to 4 untouched. Errors
    ''' are swallowed, so a failed delete goes unnoticed.
    ''' </summary>
    Private Sub ClearRecords()
        Try

            Dim strSQL As String

            strSQL = "DELETE FROM pRotationSetup " & _
                     "WHERE(RotationSetupQuarter = @Quarter) And (RotationSetupColumn = 99)"

            Using SQLConnect As New SqlConnection(gConnectionString)

                SQLConnect.Open()

                Using command As SqlCommand = New SqlCommand(strSQL, SQLConnect)
                    command.Parameters.AddWithValue("@Quarter", intQuarter)
                    command.ExecuteNonQuery()
                End Using

                SQLConnect.Close()
            End Using

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Does nothing unless a duplicate is found. The delete must come before the reload so column
    ''' 99 is rebuilt from empty rather than added to.
    ''' </summary>
    Private Sub ReloadSquad()

        If (CheckNeedReload()) Then

            ClearRecords()
            LoadImagesToTempDataBase(99)

        End If

    End Sub

    ''' <summary>
    ''' Column 99 is loaded before columns 0 to 4.
    ''' </summary>
    Private Sub RefreshPictures()
        LoadImagesToTempDataBase(99)
        LoadImagesToTempDataBase(0)
        LoadImagesToTempDataBase(1)
        LoadImagesToTempDataBase(2)
        LoadImagesToTempDataBase(3)
        LoadImagesToTempDataBase(4)
    End Sub

    ''' <summary>
    ''' Reloads the column in intFrom and the one in intTo. When they match, one load is enough;
    ''' otherwise the source loads first, so intFrom 99 and intTo 2 reload 99 then 2.
    ''' </summary>
    Private Sub tmrReloadImage_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrReloadImage.Tick
        tmrReloadImage.Enabled = False

        If intTo = intFrom Then
            Call LoadImagesToTempDataBase(intTo)
        Else
            Call LoadImagesToTempDataBase(intFrom)
            Call LoadImagesToTempDataBase(intTo)
        End If

    End Sub

    ''' <summary>
    ''' Restores the count to 1 and stops the timer, so the next click starts counting again.
    ''' </summary>
    Private Sub tmrMouseClick_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrMouseClick.Tick

        tmrMouseClick.Enabled = False
        m_MouseCount = 1

    End Sub

    ''' <summary>
    ''' Returns True when this quarter has any record at row 2 of the given column. On an exception
    ''' it returns False unless a row was already read.
    ''' </summary>
    Private Function CheckRowTwo(ByVal intColumn As Integer) As Boolean
        CheckRowTwo = False

        Try
            Dim strSQL As String

            strSQL = "SELECT PlayerID " & _
                     "FROM pRotationSetup " & _
                     "WHERE(RotationSetupQuarter = @Quarter) And (RotationSetupColumn = @Column) And (RotationSetupRow = 2)"

            Using SQLConnect As New SqlConnection(gConnectionString)
                Dim command As SqlCommand = New SqlCommand(strSQL, SQLConnect)
                command.Parameters.AddWithValue("@Quarter", intQuarter)
                command.Parameters.AddWithValue("@Column", intColumn)
                SQLConnect.Open()

                Dim theReader As SqlDataReader = Nothing
                theReader = command.ExecuteReader()
                While theReader.Read()
                    'A record found!!
                    CheckRowTwo = True
                    Exit While
                End While
                theReader.Close()
            End Using

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' For the Colour background, writes strPlayerNote into the label for columns 0 to 3, or blanks
    ''' that label when the note is null or empty; column 4 has no label here. The tile always comes
    ''' from the strColor Select, loaded from the matching image path, and an unknown colour gives
    ''' the blue image. The caller owns the returned bitmap.
    ''' </summary>
    Private Function DrawText(ByVal strText As String, ByVal intFontSize As Integer, ByVal strColor As String, ByVal intBackgroundColour As Integer, ByVal blnShowStats As Boolean, ByVal intColumn As Integer) As System.Drawing.Bitmap

        Dim BrushWhite As New System.Drawing.SolidBrush(System.Drawing.Color.White)
        Dim bmpSource As Bitmap

        Select Case intBackgroundColour
            Case enumcolour.Grey
            Case enumcolour.Colour
                If Not String.IsNullOrEmpty(strPlayerNote) Then
                    Select Case intColumn
                        Case 0
                            lblColumn0.Text = strPlayerNote
                        Case 1
                            lblColumn1.Text = strPlayerNote
                        Case 2
                            lblColumn2.Text = strPlayerNote
                        Case 3
                            lblColumn3.Text = strPlayerNote
                    End Select
                Else
                    Select Case intColumn
                        Case 0
                            lblColumn0.Text = ""
                        Case 1
                            lblColumn1.Text = ""
                        Case 2
                            lblColumn2.Text = ""
                        Case 3
                            lblColumn3.Text = ""
                    End Select
                End If

            Case enumcolour.Substitution
            Case Else
                bmpSource = New Bitmap(150, 150)

        End Select

        Select Case strColor
            Case "Blue"
                bmpSource = New Bitmap(gstrImageBlue, True)
            Case "Red"
                bmpSource = New Bitmap(gstrImageRed, True)
            Case "Green"
                bmpSource = New Bitmap(gstrImageGreen, True)
            Case Else
                bmpSource = New Bitmap(gstrImageBlue, True)
        End Select

        ' Text is always drawn in 16-point regular Arial, in white, at offset (4, 10).
        Dim ImageFont As New Font("Arial", 16, FontStyle.Regular)

        ' Add Text to Image
        Using Graph As Graphics = Graphics.FromImage(bmpSource)

            Graph.DrawString(strText, ImageFont, BrushWhite, 4, 10)

        End Using
        ImageFont.Dispose()
        BrushWhite.Dispose()

        Return bmpSource

    End Function

    ''' <summary>
    ''' Turns on AllowDrop for each PictureBox directly inside the six column containers, 99 and 0
    ''' to 4. Picture boxes nested in a child container are not reached, because only each
    ''' container's own Controls collection is walked.
    ''' </summary>
    Private Sub InitialisePictureImages()
        For Each ctl As Control In Column99.Controls
            If TypeOf ctl Is PictureBox Then
                ctl.AllowDrop = True
            End If
        Next ctl

        For Each ctl As Control In Column0.Controls
            If TypeOf ctl Is PictureBox Then
                ctl.AllowDrop = True
            End If
        Next ctl

        For Each ctl As Control In Column1.Controls
            If TypeOf ctl Is PictureBox Then
                ctl.AllowDrop = True
            End If
        Next ctl

        For Each ctl As Control In Column2.Controls
            If TypeOf ctl Is PictureBox Then
                ctl.AllowDrop = True
            End If
        Next ctl

        For Each ctl As Control In Column3.Controls
            If TypeOf ctl Is PictureBox Then
                ctl.AllowDrop = True
            End If
        Next ctl

        For Each ctl As Control In Column4.Controls
            If TypeOf ctl Is PictureBox Then
                ctl.AllowDrop = True
            End If
        Next ctl

    End Sub

End Class
