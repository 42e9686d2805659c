' Stands in for the Infragistics controls: UltraCalendarCombo is a DateTimePicker whose Value is the
' object assigned (a DateTime keeps its time of day); a pick by the user gives that date at midnight.
' ValueChanged fires on a real change only, never between BeginInit and EndInit (InitializeComponent).
' DateButtons and NonAutoSizeHeight are only kept.
Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo

    Public Class DateButton
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinSchedule

    Public Class DateButtonsCollection
        Inherits System.Collections.ObjectModel.Collection(Of CalendarCombo.DateButton)
    End Class

    Public Class UltraCalendarCombo
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private m_value As Object
        Private m_init As Integer
        Private m_quiet As Integer

        Public Shadows Event ValueChanged As EventHandler

        Public Sub New()
            Format = DateTimePickerFormat.Short
            m_value = MyBase.Value
        End Sub

        Public ReadOnly Property DateButtons As New DateButtonsCollection()
        Public Property NonAutoSizeHeight As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_init > 0 Then m_init -= 1
        End Sub

        Public Shadows Property Value As Object
            Get
                Return m_value
            End Get
            Set(value As Object)
                Dim old As Object = m_value
                m_value = value
                If TypeOf value Is Date Then
                    Dim d As Date = CDate(value)
                    If d < MinDate Then d = MinDate
                    If d > MaxDate Then d = MaxDate
                    m_quiet += 1
                    Try
                        MyBase.Value = d
                    Finally
                        m_quiet -= 1
                    End Try
                End If
                If m_init = 0 AndAlso Not Object.Equals(old, value) Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If m_quiet > 0 Then Return
            Dim picked As Date = MyBase.Value.Date
            If TypeOf m_value Is Date AndAlso CDate(m_value).Date = picked Then Return
            m_value = picked
            If m_init = 0 Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace
