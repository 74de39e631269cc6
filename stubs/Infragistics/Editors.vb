' Stand-in for the third-party control library, built on real WinForms controls.
' It declares only what this program calls.

Namespace Infragistics.Win.UltraWinEditors

    Public Enum NumericType
        [Double]
    End Enum

    Public Class UltraTextEditor
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
    End Class

    ''' <summary>
    ''' A TextBox whose Value is the Decimal typed in it, or Nothing when it holds no number.
    ''' Setting Value writes the number as text in the current culture ("" for Nothing or DBNull).
    ''' </summary>
    Public Class UltraNumericEditor
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Public Property FormatString As String = ""
        Public Property NumericType As NumericType
        Public Property PromptChar As Char

        Public Property Value As Object
            Get
                Dim number As Decimal
                If Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, number) Then Return number
                Return Nothing
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    Text = ""
                Else
                    Text = Convert.ToDecimal(value, CultureInfo.CurrentCulture).ToString(CultureInfo.CurrentCulture)
                End If
            End Set
        End Property

        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

    ''' <summary>A DateTimePicker whose Value is an Object: Nothing until set, then what was set.</summary>
    Public Class UltraDateTimeEditor
        Inherits DateTimePicker
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly mDate As PickedDate

        Public Sub New()
            mDate = New PickedDate(Me, Nothing)
        End Sub

        Public Shadows Property Value As Object
            Get
                Return mDate.Value
            End Get
            Set(value As Object)
                mDate.Value = value
            End Set
        End Property

        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
