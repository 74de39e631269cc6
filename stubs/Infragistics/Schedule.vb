' Stand-in for the third-party control library, built on real WinForms controls.
' It declares only what this program calls.

Namespace Infragistics.Win.UltraWinSchedule

    ''' <summary>A DateTimePicker whose Value is an Object: today's date until set, then what was set.</summary>
    Public Class UltraCalendarCombo
        Inherits DateTimePicker
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly mDate As PickedDate

        Public Sub New()
            mDate = New PickedDate(Me, Date.Now.Date)
        End Sub

        Public Shadows Property Value As Object
            Get
                Return mDate.Value
            End Get
            Set(value As Object)
                mDate.Value = value
            End Set
        End Property

        Public ReadOnly Property DateButtons As DateButtonsCollection = New DateButtonsCollection()
        Public Property NonAutoSizeHeight As Integer

        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class DateButtonsCollection

        Private ReadOnly mButtons As New List(Of CalendarCombo.DateButton)

        Friend Sub New()
        End Sub

        Public Sub Add(button As CalendarCombo.DateButton)
            mButtons.Add(button)
        End Sub

    End Class

End Namespace

Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo

    Public Class DateButton
    End Class

End Namespace
