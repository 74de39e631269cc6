Imports System.IO

Public Class frmAttachmentEdit

    ''' <summary>
    ''' The file name loaded for an existing attachment; that file is already stored.
    ''' </summary>
    Dim strStoredFileName As String

#Region " Private Function declaration "

    ''' <summary>
    ''' Populate attachment type.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PopulateAttachmentType()

        Try
            Dim dsType As DataSet

            dsType = clsDatabaseFunctions.AttachmentTypeGetDataset("", True)

            Me.cmdType.DataSource = dsType
            Me.cmdType.ValueMember = "AttachmentTypeID"
            Me.cmdType.DisplayMember = "AttachmentTypeDescription"
            Me.cmdType.DataBind()

        Catch ex As Exception
            MessageBox.Show("" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Load dropdown contact type.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdType_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmdType.InitializeLayout

        ' Relies on the dataset column order: column 0 is the hidden ID and column 1 is the
        ' visible description.
        Me.cmdType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmdType.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"
        Me.cmdType.DisplayLayout.Bands(0).Columns(1).Width = 200

    End Sub

    ''' <summary>
    ''' Exit form.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Populate form if attachmentid is not 0
    ''' </summary>
    ''' <param name="intAttachmentID">Attachment ID</param>
    ''' <remarks></remarks>
    Private Sub PopulateForm(ByVal intAttachmentID As Integer)

        Try
            ' An ID of 0 means a new attachment, so there is nothing to load.
            If intAttachmentID = 0 Then
                Exit Sub
            End If

            Dim dsAttachment As New DeKlaritPatientTracking.xAttachmentDataSet
            Dim daAttachment As New DeKlaritPatientTracking.xAttachmentDataAdapter

            ' AttachmentGetDataset lists by foreign ID, so the attachment is filled by its own ID.
            daAttachment.Fill(dsAttachment, intAttachmentID)

            If dsAttachment.Tables(0).Rows.Count > 0 Then
                Me.txtFileName.Text = dsAttachment.Tables(0).Rows(0).Item("AttachmentFileName")
                strStoredFileName = Me.txtFileName.Text
                Me.cmdType.Value = dsAttachment.Tables(0).Rows(0).Item("AttachmentTypeID")
            End If

        Catch ex As Exception
            MessageBox.Show("" + ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Move file to program folder.
    ''' </summary>
    ''' <returns>File Path</returns>
    ''' <remarks></remarks>
    Private Function MoveFileToProgramFolder() As String

        Dim astrSplit() As String
        Dim dsDefault As DataSet
        Dim strFilePath As String
        Dim strFinalDestination As String

        ' An unchanged file name is kept as it is: its file is stored already.
        If txtFileName.Text = strStoredFileName Then Return strStoredFileName

        Try
            astrSplit = Split(txtFileName.Text, Path.DirectorySeparatorChar)

            dsDefault = clsDatabaseFunctions.DefaultGetDataset(gstrSavePathKey)
            ' Reads the third column of the first default row for gstrSavePathKey. If no row comes
            ' back, this throws, and the error is passed on to the save, which then stores nothing.
            strFinalDestination = CType(dsDefault.Tables(0).Rows(0).Item(2), String)

            If Not Directory.Exists(strFinalDestination) Then
                Directory.CreateDirectory(strFinalDestination)
            End If

            ' The destination path is built under the contact's number, which stays 0 when no
            ' contact is chosen, as when the page is opened from the side menu.
            If gContactID >= 0 Then
                strFinalDestination = strFinalDestination & "\" & gContactID

                If Not Directory.Exists(strFinalDestination) Then
                    Directory.CreateDirectory(strFinalDestination)
                End If

                ' The last segment after the folder separator is kept as the file name. For
                ' example, "C:\docs\a.pdf" with storage "D:\store" and contact 42 gives
                ' "D:\store\42\a.pdf".
                strFilePath = strFinalDestination & "\" & astrSplit(astrSplit.Length - 1)
            End If

        Catch ex As Exception
            Throw
        End Try

        Try
            ' File.Copy is called without overwrite, so it throws if the contact folder already
            ' holds a file of that name. The error is passed on to the save, which then stores
            ' nothing.
            File.Copy(txtFileName.Text, strFilePath)
        Catch ex As Exception
            Throw
        End Try

        Return strFilePath


    End Function

    ''' <summary>
    ''' save attachment.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try
            If String.IsNullOrEmpty(Me.txtFileName.Text) Or String.IsNullOrEmpty(Me.cmdType.Text) Then
                MsgBox("Attachmemt is empty.", , "Data Error")
                Exit Sub
            End If

            Dim strFilePath As String

            strFilePath = MoveFileToProgramFolder()

            ' A gAttachmentID of 0 inserts a new row, and anything else updates that row. Both
            ' paths link the attachment to gContactID.
            If gAttachmentID = 0 Then
                gAttachmentForeignID = gContactID

                clsDatabaseFunctions.AttachmentInsert(strFilePath, Me.cmdType.Value, gAttachmentForeignID)
            Else
                gAttachmentForeignID = gContactID
                clsDatabaseFunctions.AttachmentUpdate(gAttachmentID, strFilePath, Me.cmdType.Value, gAttachmentForeignID)

            End If

            Me.Close()

        Catch ex As Exception
            MessageBox.Show("" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Load form.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmAttachmentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            PopulateAttachmentType()

            ' The type list must be bound before PopulateForm, so that setting cmdType.Value finds
            ' a matching row.
            PopulateForm(gAttachmentID)

        Catch ex As Exception
            MessageBox.Show("" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Browse file.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Dim MyDlg As New OpenFileDialog

        MyDlg.Title = "Add Attachment"
        MyDlg.InitialDirectory = "c:\"
        MyDlg.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
        MyDlg.FilterIndex = 2
        MyDlg.RestoreDirectory = True

        If MyDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtFileName.Text = MyDlg.FileName
        End If
    End Sub

    ''' <summary>
    ''' Load attachment type editor form.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAttachmentType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttachmentType.Click

        gAttachmentTypeID = 0
        Dim frm As New frmAttachmentTypeEdit
        frm.ShowDialog()

        ' Rebinds after the modal editor closes, so types added there appear in the list.
        PopulateAttachmentType()

    End Sub
#End Region

End Class
