''' <summary>
''' Fills an About dialog from the assembly's metadata when it loads and closes it on OK. The
''' caption and the title label share one title string, which comes from the assembly title or, when
''' that is empty, from the assembly name without its extension.
''' </summary>
Public NotInheritable Class frmAboutBox

    Private Sub frmAboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title falls back to the assembly name, as the main window's does.
        Dim strTitle As String
        If My.Application.Info.Title <> "" Then
            strTitle = My.Application.Info.Title
        Else
            strTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", strTitle)
        Me.lblTitle.Text = strTitle
        Me.lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.lblCopyright.Text = My.Application.Info.Copyright
        Me.txtDescription.Text = My.Application.Info.Description

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

End Class
