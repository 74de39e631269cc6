Imports System.Reflection
Imports System.Runtime.ExceptionServices

''' <summary>
''' Drives the program's screens in tests: answers a modal dialog, or a message box, that the code
''' under test opens.
''' </summary>
Friend Module Ui

    ''' <summary>
    ''' Signs in through frmLogin as a user works it, answering its message boxes; returns the texts
    ''' of the messages shown, in order.
    ''' </summary>
    Public Function SignIn(ByVal name As String, ByVal ParamArray passwords() As String) As List(Of String)
        Dim messages As New List(Of String)
        gResult = 0
        Ui.OnDialog(Of frmLogin)(
            Sub(f)
                f.txtUsername.Text = name
                For Each password As String In passwords
                    f.txtPassword.Text = password
                    Ui.OnMessageBox("OK", AddressOf messages.Add)
                    f.OK.PerformClick()
                    If Not f.Visible Then Exit For
                Next
                If f.Visible Then f.Cancel.PerformClick()
            End Sub)
        Dim login As New frmLogin
        login.ShowDialog()
        Ui.StopWaiting()
        Return messages
    End Function

    ''' <summary>
    ''' Shows the main window, opens the page that ShowPage makes for key, runs work on it and
    ''' closes the window; a failure in work is thrown here.
    ''' </summary>
    Public Sub OnPage(Of T As Form)(ByVal key As String, ByVal work As Action(Of T))
        Dim failure As ExceptionDispatchInfo = Nothing
        Ui.OnDialog(Of frmMainMenu)(
            Sub(menu)
                Try
                    menu.ShowPage(key)
                    work(menu.SplitContainer1.Panel2.Controls.OfType(Of T)().Single())
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    menu.Close()
                End Try
            End Sub)
        Using menu As New frmMainMenu
            menu.ShowDialog()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Clicks the page's explorer-bar item with this caption.</summary>
    Public Sub ClickItem(ByVal page As Form, ByVal caption As String)
        Dim bar As Control = page.Controls.Find("UltraExplorerBar1", True).Concat(page.Controls.Find("uxbCommands", True)).Single()
        bar.Controls.OfType(Of Button)().Single(Function(b) b.Text = caption).PerformClick()
    End Sub

    ''' <summary>Clicks the grid row whose column holds text, making it the active row.</summary>
    Public Function ClickRow(ByVal grid As DataGridView, ByVal text As String, Optional ByVal column As Integer = 1) As DataGridViewRow
        Dim row As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Convert.ToString(r.Cells(column).Value).EndsWith(text))
        grid.CurrentCell = row.Cells(column)
        Return row
    End Function

    ''' <summary>Clicks the grid with the mouse at the middle of the cell in that row and column;
    ''' for a row past the last, where that row would be drawn.</summary>
    Public Sub MouseClick(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As String)
        Dim last As Integer = Math.Min(row, grid.Rows.Count - 1)
        Dim cell As System.Drawing.Rectangle = grid.GetCellDisplayRectangle(grid.Columns(column).Index, last, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2 + (row - last) * cell.Height, 0)
        For Each name As String In {"OnMouseDown", "OnMouseUp"}
            GetType(DataGridView).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {e})
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Double-clicks the grid row whose first shown column holds text, and lets the
    ''' grid raise DoubleClickRow.</summary>
    Public Sub DoubleClickRow(ByVal grid As DataGridView, ByVal text As String)
        Dim row As DataGridViewRow = ClickRow(grid, text)
        Dim doubleClick As MethodInfo = GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        doubleClick.Invoke(grid, New Object() {New DataGridViewCellEventArgs(1, row.Index)})
        Application.DoEvents()
    End Sub

    ''' <summary>Types text into a dialog's box and saves.</summary>
    Public Sub SaveText(ByVal box As TextBox, ByVal text As String, ByVal save As Button)
        box.Text = text
        save.PerformClick()
    End Sub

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

    ''' <summary>
    ''' Runs action on the first shown form that match accepts, from within a modal loop.
    ''' </summary>
    Public Sub OnForm(ByVal match As Func(Of Form, Boolean), ByVal action As Action(Of Form))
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
