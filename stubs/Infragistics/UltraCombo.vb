' Stand-in for the third-party control library, built on real WinForms controls.
' It declares only what this program calls.

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' A ComboBox that lists the DisplayMember text of each row of the first table of its
    ''' DataSet. Value is the selected row's ValueMember value (Nothing when none is selected);
    ''' Text is the shown text, never Nothing.
    ''' </summary>
    Public Class UltraCombo
        Inherits ComboBox
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly mValues As New List(Of Object)
        Private mStyle As UltraComboStyle

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)

        Public ReadOnly Property DisplayLayout As UltraGridLayout = New UltraGridLayout()
        Public Shadows Property DataSource As Object
        Public Shadows Property ValueMember As String
        Public Shadows Property DisplayMember As String
        Public Property CharacterCasing As CharacterCasing
        Public Property DisplayStyle As EmbeddableElementDisplayStyle

        Public Shadows Property DropDownStyle As UltraComboStyle
            Get
                Return mStyle
            End Get
            Set(value As UltraComboStyle)
                mStyle = value
                MyBase.DropDownStyle = If(value = UltraComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        ''' <summary>The rows listed, for a grid column that uses this combo as its ValueList.</summary>
        Friend Property List As DataView

        Public Sub DataBind()
            List = UltraGrid.ToView(DataSource)
            mValues.Clear()
            BeginUpdate()
            Try
                Items.Clear()
                If List IsNot Nothing Then
                    For Each item As DataRowView In List
                        mValues.Add(item(ValueMember))
                        Items.Add(Convert.ToString(item(DisplayMember), CultureInfo.CurrentCulture))
                    Next
                End If
            Finally
                EndUpdate()
            End Try
            ShowIndex(-1)
            DisplayLayout.Bands(0).Columns.Load(If(List Is Nothing, Nothing, List.Table))
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs())
        End Sub

        Public Property Value As Object
            Get
                If SelectedIndex < 0 OrElse SelectedIndex >= mValues.Count Then Return Nothing
                Return mValues(SelectedIndex)
            End Get
            Set(value As Object)
                ShowIndex(IndexOf(value))
            End Set
        End Property

        Public Shadows Property Text As String
            Get
                Return If(MyBase.Text, "")
            End Get
            Set(value As String)
                Dim index As Integer = If(String.IsNullOrEmpty(value), -1, FindStringExact(value))
                If index >= 0 OrElse MyBase.DropDownStyle = ComboBoxStyle.DropDownList Then
                    ShowIndex(index)
                Else
                    SelectedIndex = -1
                    MyBase.Text = value
                End If
            End Set
        End Property

        ''' <summary>The text listed for a value, or Nothing when no row has it.</summary>
        Friend Function TextOf(value As Object) As String
            Dim index As Integer = IndexOf(value)
            Return If(index < 0, Nothing, CStr(Items(index)))
        End Function

        ''' <summary>The value of the row listed with this text; False when there is none.</summary>
        Friend Function ValueOf(text As String, ByRef value As Object) As Boolean
            Dim index As Integer = Items.IndexOf(text)
            If index < 0 Then Return False
            value = mValues(index)
            Return True
        End Function

        Private Function IndexOf(value As Object) As Integer
            Return mValues.FindIndex(Function(listed) SameValue(listed, value))
        End Function

        Private Sub ShowIndex(index As Integer)
            SelectedIndex = index
            If index < 0 AndAlso MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then MyBase.Text = ""
        End Sub

        Private Shared Function SameValue(listed As Object, value As Object) As Boolean
            If listed Is Nothing OrElse value Is Nothing OrElse TypeOf listed Is DBNull OrElse TypeOf value Is DBNull Then Return False
            Return listed.Equals(value) OrElse
                String.Equals(Convert.ToString(listed, CultureInfo.InvariantCulture), Convert.ToString(value, CultureInfo.InvariantCulture))
        End Function

        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
