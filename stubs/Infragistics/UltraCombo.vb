' Stands in for the Infragistics controls: UltraCombo is a drop-down ComboBox filled from the first
' table of its DataSource. Value is the ValueMember value of the chosen item (Nothing when none);
' ValueChanged fires when the user picks an item or code sets a different Value, never while
' binding or between BeginInit and EndInit. The design-time Text stays as placeholder while
' nothing is chosen. The items are filled by hand (no list binding), so nothing gets chosen on its own.
Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' CheckStateMember is only stored, so this stub shows no check boxes; in Infragistics, setting
    ''' it names the column whose check boxes mark the chosen rows of the drop-down.
    ''' </summary>
    Public Class CheckedListSettings
        Public Property CheckStateMember As String = ""
    End Class

    ''' <summary>
    ''' Derived from ComboBox, so the drop-down lists only the display texts, whereas the
    ''' Infragistics UltraCombo drops down a grid that shows the bound columns.
    ''' </summary>
    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize

        Private Class Entry
            Public ReadOnly Text As String
            Public ReadOnly Value As Object
            Public Sub New(text As String, value As Object)
                Me.Text = text
                Me.Value = value
            End Sub
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Private m_source As Object
        Private m_valueMember As String = ""
        Private m_displayMember As String = ""
        Private m_placeholder As String = ""
        Private m_quiet As Integer ' > 0: binding or initialising, no ValueChanged
        Private m_lastValue As Object

        Public Event ValueChanged As EventHandler
        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Nothing)
            DropDownStyle = ComboBoxStyle.DropDown
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public ReadOnly Property CheckedListSettings As New CheckedListSettings()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_quiet += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_quiet > 0 Then m_quiet -= 1
            If SelectedIndex < 0 Then m_placeholder = MyBase.Text
        End Sub

        Public Shadows Property DataSource As Object
            Get
                Return m_source
            End Get
            Set(value As Object)
                m_source = value
                Bind(True)
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return m_valueMember
            End Get
            Set(value As String)
                m_valueMember = If(value, "")
                Bind(False)
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return m_displayMember
            End Get
            Set(value As String)
                m_displayMember = If(value, "")
                Bind(False)
            End Set
        End Property

        Public Sub DataBind()
            Bind(True)
        End Sub

        Private Sub Bind(raiseLayout As Boolean)
            If SelectedIndex < 0 AndAlso Items.Count = 0 AndAlso MyBase.Text <> "" Then m_placeholder = MyBase.Text
            Dim view As DataView = UltraGrid.ResolveView(m_source)
            m_quiet += 1
            Try
                BeginUpdate()
                Items.Clear()
                If view IsNot Nothing Then
                    Dim cols As DataColumnCollection = view.Table.Columns
                    Dim dcol As DataColumn = If(cols.Contains(m_displayMember), cols(m_displayMember), If(cols.Count > 0, cols(0), Nothing))
                    Dim vcol As DataColumn = If(cols.Contains(m_valueMember), cols(m_valueMember), dcol)
                    If dcol IsNot Nothing Then
                        For Each drv As DataRowView In view
                            Items.Add(New Entry(Convert.ToString(drv.Row(dcol)), drv.Row(vcol)))
                        Next
                    End If
                End If
                EndUpdate()
                SelectedIndex = -1
                MyBase.Text = m_placeholder
                m_lastValue = Nothing
                If raiseLayout AndAlso view IsNot Nothing Then
                    RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs())
                    Dim col As UltraGridColumn = DisplayLayout.Bands(0).Columns.Find(m_displayMember)
                    If col IsNot Nothing AndAlso col.Width > DropDownWidth Then DropDownWidth = col.Width
                End If
            Finally
                m_quiet -= 1
            End Try
        End Sub

        ''' <summary>The ValueMember value of the chosen item, or Nothing.</summary>
        Public Property Value As Object
            Get
                Dim e As Entry = TryCast(SelectedItem, Entry)
                Return If(e Is Nothing, Nothing, e.Value)
            End Get
            Set(value As Object)
                Dim index As Integer = -1
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                    For i As Integer = 0 To Items.Count - 1
                        If Object.Equals(DirectCast(Items(i), Entry).Value, value) Then index = i : Exit For
                    Next
                End If
                m_quiet += 1
                Try
                    SelectedIndex = index
                    If index < 0 Then MyBase.Text = m_placeholder
                Finally
                    m_quiet -= 1
                End Try
                ReportChange()
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            ReportChange()
        End Sub

        Private Sub ReportChange()
            If m_quiet > 0 Then Return
            Dim v As Object = Value
            If Object.Equals(v, m_lastValue) Then Return
            m_lastValue = v
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace
