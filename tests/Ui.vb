''' <summary>
''' Drives the program's screens in tests: answers a modal dialog, or a message box, that the code
''' under test opens.
''' </summary>
Friend Module Ui

    ''' <summary>
    ''' Runs action on the first shown form of type T, from within the modal loop of the ShowDialog
    ''' that the code under test is about to call.
    ''' </summary>
    Public Sub OnDialog(Of T As Form)(ByVal action As Action(Of T))
        OnForm(Function(f) TypeOf f Is T, Sub(f) action(DirectCast(f, T)))
    End Sub

    ''' <summary>
    ''' Answers the next message box with the button of that caption ("OK", "Cancel", ...), and
    ''' hands its text to seen.
    ''' </summary>
    Public Sub OnMessageBox(ByVal answer As String, Optional ByVal seen As Action(Of String) = Nothing)
        OnForm(Function(f) f.GetType().Name = "MessageBoxForm",
               Sub(f)
                   If seen IsNot Nothing Then seen(MessageText(f))
                   For Each c As Control In f.Controls
                       If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = answer Then DirectCast(c, Button).PerformClick()
                   Next
               End Sub)
    End Sub

    Private Function MessageText(ByVal f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(f)))
    End Function

    Private ReadOnly m_Waiting As New List(Of Timer)

    ''' <summary>
    ''' Stops waiting for the dialogs and message boxes that did not come.
    ''' </summary>
    Public Sub StopWaiting()
        For Each timer As Timer In m_Waiting
            timer.Dispose()
        Next
        m_Waiting.Clear()
    End Sub

    Private Sub OnForm(ByVal match As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        m_Waiting.Add(timer)
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Visible AndAlso match(f) Then
                        m_Waiting.Remove(timer)
                        timer.Dispose()
                        action(f)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

End Module
