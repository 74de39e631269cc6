Imports System
Imports DeKlaritPatientTracking

''' <summary>
''' Central error logging: LogError writes to the log table, and ExceptionHandler writes to a text
''' file beside the program.
''' </summary>
Friend Module mdlLogging

    ' ** Constants **
    Private strCnn = System.Configuration.ConfigurationManager.AppSettings("DBConnection")


    '******************************************************************
    '*              LogError Routine
    '* Version Number:  1.0
    '******************************************************************
    '*  This is where you call any errors that occur within
    '*  your application. This routine will log it in the log table
    '*  You could also add centralised email notification here and any
    '*  other centralised error handling.
    '******************************************************************
    Public Sub LogError(ByVal strDescription As String)

        Dim tran As New DeklaritTransaction
        Dim DS As New xErrorLoggingDataSet
        Dim adp As New xErrorLoggingDataAdapter
        Dim blnComplete As Boolean

        Try
            ' Each row is stamped with the current time and gUserID, which stays 0 if the error
            ' happens before sign-in.
            DS.xErrorLogging.AddxErrorLoggingRow(strDescription, Now, gUserID)
            adp.Update(DS)
            tran.Commit()
            blnComplete = True
        Catch ex As System.Exception
            blnComplete = False
            ' The row could not be written, so the description goes to the log file instead.
            Call WriteLogFile(strDescription)
        Finally
            DS.Dispose()
            tran.Dispose()
        End Try

    End Sub

    '******************************************************************
    '*              ExceptionHandler
    '* Version Number:  1.0
    '******************************************************************
    '*  This is where to add functions relating to logging errors of the
    '*  system crashing over all events. This can be expanded to save
    '*  what is required when unexpected events occur.
    '******************************************************************
    Public Sub ExceptionHandler(ByVal strDescription As String)
        Call WriteLogFile(strDescription)
    End Sub


    '******************************************************************
    '*              WriteLogFile Routine
    '* Version Number:  1.0
    '******************************************************************
    '*  IF REALLY SEVERE ERROR OCCURS, JUST LOG IT AGAIN - THIS TIME IN
    '*  A FILE!
    '******************************************************************
    Private Sub WriteLogFile(ByVal strDescription As String)
        Dim logpath As String

        ' Log.txt sits in the program folder, so writing needs permission there.
        logpath = Application.StartupPath & "\Log.txt"

        ' True appends, so entries accumulate, and the file is created on first use.
        Using sw As New System.IO.StreamWriter(logpath, True)
            sw.WriteLine("Logged - " & Now)
            sw.WriteLine("")
            sw.WriteLine(strDescription)
            sw.WriteLine("--------------------------------------------")
            sw.Close()
        End Using

    End Sub
End Module
