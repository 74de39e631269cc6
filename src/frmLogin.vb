' Checks a typed user name and password through sLogonDataAdapter, after refusing either field
' when it is blank. A result of exactly one row records success in ApplicationVariables.gResult
' and the user's ID in gUserID, then the form closes. Cancel sets gResult to -1 instead.
Imports System.IO

Public Class frmLogin


    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim sLogonDataSet As New DeKlaritPatientTracking.sLogonDataSet
        Dim sLogonDataAdapter As New DeKlaritPatientTracking.sLogonDataAdapter

        If String.IsNullOrEmpty(txtUsername.Text) Then
            MsgBox("Blank User Name", MsgBoxStyle.Information, "Warning Blank User Name")
        ElseIf String.IsNullOrEmpty(txtPassword.Text) Then
            MsgBox("Blank Password", MsgBoxStyle.Information, "Warning Blank Password")
        Else
            sLogonDataAdapter.Fill(sLogonDataSet, txtUsername.Text, txtPassword.Text, True)
            ' Zero rows, or more than one, count as a failed logon.
            If sLogonDataSet.Tables(0).Rows.Count = 1 Then
                ApplicationVariables.gResult = 1
                ' The signed-in user is stamped onto every row LogError writes.
                ApplicationVariables.gUserID = CInt(sLogonDataSet.Tables(0).Rows(0).Item("UserID"))
                Me.Close()
            Else
                MsgBox("Error Incorrect Logon", MsgBoxStyle.Information, "Error Incorrect Logon")
                txtPassword.Focus()
                ' Only the password is cleared, so the user name stays for another try.
                txtPassword.Text = ""
            End If
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ApplicationVariables.gResult = -1
        Me.Close()
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Login - version : " & Path.GetFileNameWithoutExtension(My.Application.Info.Version.ToString)
    End Sub
End Class
