' Stand-in for the third-party control library, built on real WinForms controls.
' It declares only what this program calls.

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [False] = 0
        [True] = 1
    End Enum

    Public Enum UIElementBorderStyle
        Solid
        Dotted
        Rounded1Etched
        Rounded4
        RectangleEtched
    End Enum

    Public Enum GradientStyle
        Horizontal
        Vertical
    End Enum

    Public Enum GradientAlignment
        Element
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter
    End Enum

    Public Enum HeaderStyle
        WindowsXPCommand
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default]
        Standard
    End Enum

    ''' <summary>Look-only settings; kept so the designers can assign them.</summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextTrimming As TextTrimming
        Public Property TextHAlignAsString As String
        Public Property TextVAlignAsString As String
        Public Property Image As Object
        Public ReadOnly Property FontData As FontData = New FontData()
    End Class

    Public Class FontData
        Public Property SizeInPoints As Single
        Public Property Bold As DefaultableBoolean
    End Class

    ''' <summary>
    ''' Holds the Object value of a date editor and shows it on its DateTimePicker: a Date, or a
    ''' String that parses as one, is shown; anything else (Nothing, DBNull) shows blank. The value
    ''' reads back as it was set until the user picks a date.
    ''' </summary>
    Friend NotInheritable Class PickedDate

        Private ReadOnly mPicker As DateTimePicker
        Private mValue As Object
        Private mShowing As Boolean

        Friend Sub New(picker As DateTimePicker, value As Object)
            mPicker = picker
            AddHandler picker.ValueChanged, AddressOf PickerValueChanged
            AddHandler picker.CloseUp, AddressOf PickerCloseUp
            Me.Value = value
        End Sub

        Friend Property Value As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                mValue = value
                Dim shown As Date
                mShowing = True
                Try
                    If ToDate(value, shown) AndAlso shown >= mPicker.MinDate AndAlso shown <= mPicker.MaxDate Then
                        mPicker.Format = DateTimePickerFormat.Short
                        mPicker.Value = shown
                    Else
                        mPicker.Format = DateTimePickerFormat.Custom
                        mPicker.CustomFormat = " "
                    End If
                Finally
                    mShowing = False
                End Try
            End Set
        End Property

        Private Shared Function ToDate(value As Object, ByRef result As Date) As Boolean
            If TypeOf value Is Date Then
                result = DirectCast(value, Date)
                Return True
            End If
            Dim text As String = TryCast(value, String)
            If text Is Nothing Then Return False
            Return Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, result) OrElse
                Date.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.None, result)
        End Function

        Private Sub PickerValueChanged(sender As Object, e As System.EventArgs)
            If Not mShowing Then Pick()
        End Sub

        ' Closing the calendar on a blank editor takes the date it showed, so today's date can be
        ' picked even though picking it changes nothing.
        Private Sub PickerCloseUp(sender As Object, e As System.EventArgs)
            If Not mShowing AndAlso mPicker.Format = DateTimePickerFormat.Custom Then Pick()
        End Sub

        Private Sub Pick()
            mValue = mPicker.Value.Date
            mPicker.Format = DateTimePickerFormat.Short
        End Sub

    End Class

End Namespace
