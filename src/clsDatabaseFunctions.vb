' Gives a patient-tracking program one static place to read and write its database tables. Most
' methods work through typed datasets and adapters from the DeKlaritPatientTracking library. A few
' filtered queries and one report instead run SQL built here with SqlClient. Read methods fill a
' new typed dataset through a view adapter, using the caller's filter values, and return it. Write
' methods create a DeklaritTransaction, then either add a new row or fill the existing row by its
' key and overwrite its columns, send the change with the adapter's Update, call Commit and report
' the outcome as a Boolean. No state is kept between calls, so methods can be called in any order,
' and each call creates and discards its own dataset, adapter and transaction.
#Region " Imports "

Imports DeKlaritPatientTracking
Imports System.Data.SqlClient
Imports System.Configuration

#End Region

''' <summary>
''' Every member except StatusUpdate is Shared, so callers use the class name and never need an
''' instance. Write methods follow one of two fixed shapes: insert (add row, Update, Commit) or edit
''' (Fill by key, change row 0, Update, Commit). Both shapes catch every exception and return False.
''' The Boolean is therefore the only outcome a caller sees, whether the cause was an unknown key, a
''' constraint or a lost connection. LicenseSerInsert is the one write that lets its exception
''' escape.
''' </summary>
Public Class clsDatabaseFunctions

#Region " DTO SQL Configuration "

    ''' <summary>
    ''' Passes key, value and PC to the view adapter's Fill in that order. How each argument narrows
    ''' the result is decided inside the adapter. There is no Try block here, so a fill error
    ''' reaches the caller directly.
    ''' </summary>
    Public Shared Function ConfigurationGetDataset(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwConfigurationsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwConfigurationsDataAdapter

        dtaLocal.Fill(dstLocal, strKey, strValue, strPC)

        Return dstLocal
    End Function

    ''' <summary>
    ''' Builds a one-row xConfigurations dataset in memory and lets the adapter write it. The
    ''' transaction object is created before the Try, and Commit is reached only after Update has
    ''' returned. If any step throws, control jumps to the Catch and the Finally disposes the
    ''' transaction without Commit having been called. The adapter is not part of the Finally block;
    ''' only the dataset and the transaction are disposed there.
    ''' </summary>
    Public Shared Function ConfigurationInsert(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction()
        Dim odtLocal As New DeKlaritPatientTracking.xConfigurationsDataSet()
        Dim dtaLocal As New DeKlaritPatientTracking.xConfigurationsDataAdapter()

        Try
            ' The row constructor takes key, value and PC in that order. The new row stays in the
            ' added state until the following Update sends it to the database.
            odtLocal.xConfigurations.AddxConfigurationsRow(strKey, strValue, strPC)

            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Looks the record up by its key string rather than by a numeric ID, then overwrites value and
    ''' PC on the first row returned. If no configuration has that key, Fill leaves the table empty.
    ''' Indexing xConfigurations(0) then throws, and the method returns False without writing
    ''' anything. If several rows matched, only the first would be changed.
    ''' </summary>
    Public Shared Function ConfigurationUpdate(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction()
        Dim odtLocal As New DeKlaritPatientTracking.xConfigurationsDataSet()
        Dim dtaLocal As New DeKlaritPatientTracking.xConfigurationsDataAdapter()

        Try
            dtaLocal.Fill(odtLocal, strKey)
            odtLocal.xConfigurations(0).ConfigurationValue = strValue
            odtLocal.xConfigurations(0).ConfigurationPC = strPC
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Users "

    ''' <summary>
    ''' Forwards name, description and active flag to the users view in that order. Errors are not
    ''' caught here.
    ''' </summary>
    Public Shared Function UsersGetDataset(ByVal strName As String, ByVal strDescription As String, ByVal blnIsActive As Boolean) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwUsersDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwUsersDataAdapter

        dtaLocal.Fill(dstLocal, strName, strDescription, blnIsActive)

        Return dstLocal
    End Function

    ''' <summary>
    ''' The new user row takes name, password, active flag and privilege ID in that order. The
    ''' password goes to the row exactly as the caller passed it; this method does no processing on
    ''' it.
    ''' </summary>
    Public Shared Function UsersInsert(ByVal strName As String, ByVal strPassword As String, ByVal IsActive As Boolean, ByVal intPrivilegeID As Integer) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xUsersDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xUsersDataAdapter

        Try
            odtLocal.xUsers.AddxUsersRow(strName, strPassword, IsActive, intPrivilegeID)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Replaces all four editable columns of the user found by intUserID, so callers must supply
    ''' the current values of fields they mean to keep. For example, to change only the privilege
    ''' level the caller still passes the existing name, password and active flag. An ID that
    ''' matches nothing leaves the table empty, the row index throws and the method returns False.
    ''' </summary>
    Public Shared Function UsersUpdate(ByVal intUserID As Integer, ByVal strName As String, ByVal strPassword As String, ByVal IsActive As Boolean, ByVal intPrivilegeID As Integer) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xUsersDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xUsersDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intUserID)
            odtLocal.xUsers(0).UserName = strName
            odtLocal.xUsers(0).UserPassword = strPassword
            odtLocal.xUsers(0).UserIsActive = IsActive
            odtLocal.xUsers(0).PrivilegeID = intPrivilegeID
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Changes only UserIsActive and leaves name, password and privilege as loaded. It is the
    ''' narrower choice for enabling or disabling an account, because it cannot overwrite other
    ''' columns by accident.
    ''' </summary>
    Public Shared Function UsersChangeStatus(ByVal intUserID As Integer, ByVal IsActive As Boolean) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xUsersDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xUsersDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intUserID)
            odtLocal.xUsers(0).UserIsActive = IsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Privilege "

    ''' <summary>
    ''' A single description filter is handed to the privileges view. A fill error is not caught and
    ''' reaches the caller.
    ''' </summary>
    Public Shared Function PrivilegeGetDataset(ByVal strDescription As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwPrivilegesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwPrivilegesDataAdapter

        dtaLocal.Fill(dstLocal, strDescription)

        Return dstLocal
    End Function

    ''' <summary>
    ''' The level comes before the description in the row constructor, matching the parameter order
    ''' here.
    ''' </summary>
    Public Shared Function PrivilegeInsert(ByVal intLevel As Integer, ByVal strDescription As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xPrivilegesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xPrivilegesDataAdapter

        Try
            odtLocal.xPrivileges.AddxPrivilegesRow(intLevel, strDescription)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Fills the privilege row by intPrivilegeID and overwrites both level and description. An
    ''' unknown ID makes the row index fail, which returns False.
    ''' </summary>
    Public Shared Function PrivilegeUpdate(ByVal intPrivilegeID As Integer, ByVal intLevel As Integer, ByVal strDescription As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xPrivilegesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xPrivilegesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intPrivilegeID)
            odtLocal.xPrivileges(0).PrivilegeLevel = intLevel
            odtLocal.xPrivileges(0).PrivilegeDescription = strDescription
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()

        End Try

    End Function

#End Region

#Region " DTO SQL Companies "

    ''' <summary>
    ''' Code, name, type, active flag and show flag are forwarded in that order. The type filter is
    ''' a string here, while CompanyInsert and CompanyUpdate take a numeric type ID.
    ''' </summary>
    Public Shared Function CompanyGetDataset(ByVal strCode As String, ByVal strName As String, ByVal strType As String, ByVal blnIsActive As Boolean, ByVal blnShow As Boolean) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwCompaniesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwCompaniesDataAdapter

        dtaLocal.Fill(dstLocal, strCode, strName, strType, blnIsActive, blnShow)

        Return dstLocal
    End Function

    ''' <summary>
    ''' The creation-time column is filled from Now, the local clock of the machine running this
    ''' code, at the moment the row is built; callers cannot supply it. The other arguments map one
    ''' to one onto the row constructor, with the timestamp placed fourth, right after the ABN. A
    ''' failure anywhere returns False and nothing is committed.
    ''' </summary>
    Public Shared Function CompanyInsert(ByVal strCode As String, ByVal strName As String, ByVal strABN As String, ByVal blnIsActive As Boolean, _
                ByVal strNote As String, ByVal intCoType As Integer, ByVal strWebsite As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xCompaniesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xCompaniesDataAdapter

        Try
            odtLocal.xCompanies.AddxCompaniesRow(strCode, strName, strABN, Now, blnIsActive, strNote, intCoType, strWebsite)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Rewrites every caller-supplied column of the company keyed by intCoID, but leaves the
    ''' creation timestamp set by CompanyInsert as loaded. The type is stored as the numeric
    ''' CompanyTypeID, so a value that the company types table does not hold is only rejected if the
    ''' database rejects it.
    ''' </summary>
    Public Shared Function CompanyUpdate(ByVal intCoID As Integer, ByVal strCode As String, ByVal strName As String, ByVal strABN As String, ByVal blnIsActive As Boolean, _
                ByVal strNote As String, ByVal intCoType As Integer, ByVal strWebsite As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xCompaniesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xCompaniesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intCoID)
            odtLocal.xCompanies(0).CompanyCode = strCode
            odtLocal.xCompanies(0).CompanyName = strName
            odtLocal.xCompanies(0).CompanyABN = strABN
            odtLocal.xCompanies(0).CompanyIsActive = blnIsActive
            odtLocal.xCompanies(0).CompanyNote = strNote
            odtLocal.xCompanies(0).CompanyTypeID = intCoType
            odtLocal.xCompanies(0).CompanyWebsite = strWebsite
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Changes only CompanyIsActive on the row keyed by intCoID. Callers can use it to deactivate a
    ''' company without resending its other columns.
    ''' </summary>
    Public Shared Function CompanyChangeStatus(ByVal intCoID As Integer, ByVal blnIsActive As Boolean) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xCompaniesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xCompaniesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intCoID)
            odtLocal.xCompanies(0).CompanyIsActive = blnIsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL CompanyTypes "

    ''' <summary>
    ''' Filters the company types view by type text and show flag, in that order.
    ''' </summary>
    Public Shared Function CompanyTypeGetDataset(ByVal strType As String, ByVal blnShow As Boolean) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwCompanyTypesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwCompanyTypesDataAdapter

        dtaLocal.Fill(dstLocal, strType, blnShow)

        Return dstLocal
    End Function

    ''' <summary>
    ''' A new company type gets its name and a show flag. The flag is taken from the caller rather
    ''' than defaulted.
    ''' </summary>
    Public Shared Function CompanyTypeInsert(ByVal strName As String, ByVal blnShow As Boolean) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xCompanyTypesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xCompanyTypesDataAdapter

        Try
            odtLocal.xCompanyTypes.AddxCompanyTypesRow(strName, blnShow)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Changes only the name of the company type keyed by intCoTypeID. The show flag keeps whatever
    ''' value it already has in the database.
    ''' </summary>
    Public Shared Function CompanyTypeUpdate(ByVal intCoTypeID As Integer, ByVal strName As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xCompanyTypesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xCompanyTypesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intCoTypeID)
            odtLocal.xCompanyTypes(0).CompanyTypeName = strName
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL AddressTypes "

    ''' <summary>
    ''' Filters the address types view by type text and show flag, in that order, with no error
    ''' handling.
    ''' </summary>
    Public Shared Function AddressTypeGetDataset(ByVal strType As String, ByVal blnShow As Boolean) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwAddressTypesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwAddressTypesDataAdapter

        dtaLocal.Fill(dstLocal, strType, blnShow)

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds an address type with the caller's name and show flag.
    ''' </summary>
    Public Shared Function AddressTypeInsert(ByVal strName As String, ByVal blnShow As Boolean) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xAddressTypesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xAddressTypesDataAdapter

        Try
            odtLocal.xAddressTypes.AddxAddressTypesRow(strName, blnShow)

            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Besides setting the new name, this forces AddressTypeShow to True. Renaming a hidden address
    ''' type therefore also makes it visible again. AddressTypeUpdateStatus has to be called
    ''' afterwards to hide it.
    ''' </summary>
    Public Shared Function AddressTypeUpdate(ByVal intTypeID As Integer, ByVal strName As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xAddressTypesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xAddressTypesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intTypeID)
            odtLocal.xAddressTypes(0).AddressTypeName = strName
            odtLocal.xAddressTypes(0).AddressTypeShow = True
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Takes the show value as a string and assigns it straight to AddressTypeShow, leaving any
    ''' conversion to the row property. A value that cannot be converted raises an exception inside
    ''' the Try, which makes the method return False and leaves the stored value unchanged.
    ''' </summary>
    Public Shared Function AddressTypeUpdateStatus(ByVal intTypeID As Integer, ByVal strShow As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xAddressTypesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xAddressTypesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intTypeID)
            odtLocal.xAddressTypes(0).AddressTypeShow = strShow
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Suburb "

    ''' <summary>
    ''' Answers whether any suburb row matches the name: one or more rows gives True, zero rows
    ''' gives False. The Fill sits before the Try, so a database error escapes to the caller instead
    ''' of becoming False. Only the row-count test is guarded.
    ''' </summary>
    Public Shared Function SuburbCheck(ByVal strSuburb As String) As Boolean
        Dim dstLocal As New DeKlaritPatientTracking.vwcSuburbsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwcSuburbsDataAdapter

        dtaLocal.Fill(dstLocal, strSuburb)

        Try
            If dstLocal.Tables(0).Rows.Count < 1 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the suburb rows for the name, using a different view (vwSuburbs) from the one
    ''' SuburbCheck counts (vwcSuburbs).
    ''' </summary>
    Public Shared Function SuburbGetDataset(ByVal strSuburb As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwSuburbsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwSuburbsDataAdapter

        dtaLocal.Fill(dstLocal, strSuburb)

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds a suburb from its name alone; no other column is supplied by this method.
    ''' </summary>
    Public Shared Function SuburbInsert(ByVal strName As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xSuburbsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xSuburbsDataAdapter

        Try
            odtLocal.xSuburbs.AddxSuburbsRow(strName)

            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames the suburb keyed by intID. An ID that matches nothing makes the row index fail, so
    ''' the method returns False.
    ''' </summary>
    Public Shared Function SuburbUpdate(ByVal intID As Integer, ByVal strName As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xSuburbsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xSuburbsDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intID)
            odtLocal.xSuburbs(0).SuburbName = strName
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

#End Region

#Region " DTO SQL Postcode "

    ''' <summary>
    ''' Uses the same existence test as SuburbCheck, run against the postcodes view. Postcodes are
    ''' handled as strings throughout this class, so a value with leading zeros keeps them.
    ''' </summary>
    Public Shared Function PostcodeCheck(ByVal strPostcode As String) As Boolean
        Dim dstLocal As New DeKlaritPatientTracking.vwPostcodesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwPostcodesDataAdapter

        dtaLocal.Fill(dstLocal, strPostcode)

        Try
            If dstLocal.Tables(0).Rows.Count < 1 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uses the same view and adapter as PostcodeCheck but returns the rows instead of a yes or no.
    ''' </summary>
    Public Shared Function PostcodeGetDataset(ByVal strPostcode As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwPostcodesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwPostcodesDataAdapter

        dtaLocal.Fill(dstLocal, strPostcode)

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds a postcode row holding only the postcode text.
    ''' </summary>
    Public Shared Function PostcodeInsert(ByVal strNo As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xPostcodesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xPostcodesDataAdapter

        Try
            odtLocal.xPostcodes.AddxPostcodesRow(strNo)

            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Replaces PostcodeNumber on the row keyed by intID.
    ''' </summary>
    Public Shared Function PostcodeUpdate(ByVal intID As Integer, ByVal strNo As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xPostcodesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xPostcodesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intID)
            odtLocal.xPostcodes(0).PostcodeNumber = strNo
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

#End Region

#Region " DTO SQL State "

    ''' <summary>
    ''' Counts matching rows in the states view: at least one gives True. As in SuburbCheck, the
    ''' Fill is outside the Try and its errors propagate.
    ''' </summary>
    Public Shared Function StateCheck(ByVal strState As String) As Boolean
        Dim dstLocal As New DeKlaritPatientTracking.vwStatesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwStatesDataAdapter

        dtaLocal.Fill(dstLocal, strState)

        Try
            If dstLocal.Tables(0).Rows.Count < 1 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the state rows matched by the state text, through the same view StateCheck uses.
    ''' </summary>
    Public Shared Function StateGetDataset(ByVal strState As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwStatesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwStatesDataAdapter

        dtaLocal.Fill(dstLocal, strState)

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds a state row holding only its name.
    ''' </summary>
    Public Shared Function StateInsert(ByVal strName As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xStatesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xStatesDataAdapter

        Try
            odtLocal.xStates.AddxStatesRow(strName)

            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames the state keyed by intID.
    ''' </summary>
    Public Shared Function StateUpdate(ByVal intID As Integer, ByVal strName As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xStatesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xStatesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intID)
            odtLocal.xStates(0).StateName = strName
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

#End Region

#Region " DTO SQL Country "

    ''' <summary>
    ''' The countries view's Fill takes a code and a name. This check fixes the code argument and
    ''' filters on the name alone, then reports whether any row came back.
    ''' </summary>
    Public Shared Function CountryCheck(ByVal strCountry As String) As Boolean
        Dim dstLocal As New DeKlaritPatientTracking.vwCountriesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwCountriesDataAdapter

        dtaLocal.Fill(dstLocal, "", strCountry)

        Try
            If dstLocal.Tables(0).Rows.Count < 1 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Forwards both the code and the name filter, so callers can search countries by either.
    ''' </summary>
    Public Shared Function CountryGetDataset(ByVal strCode As String, ByVal strCountry As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwCountriesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwCountriesDataAdapter

        dtaLocal.Fill(dstLocal, strCode, strCountry)

        Return dstLocal
    End Function

    ''' <summary>
    ''' A country row needs both a code and a name, passed in that order.
    ''' </summary>
    Public Shared Function CountryInsert(ByVal strCode As String, ByVal strName As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xCountriesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xCountriesDataAdapter

        Try
            odtLocal.xCountries.AddxCountriesRow(strCode, strName)

            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites both code and name of the country keyed by intID. A caller changing only one must
    ''' pass the other's current value.
    ''' </summary>
    Public Shared Function CountryUpdate(ByVal intID As Integer, ByVal strCode As String, ByVal strName As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xCountriesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xCountriesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intID)
            odtLocal.xCountries(0).CountryCode = strCode
            odtLocal.xCountries(0).CountryName = strName
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

#End Region

#Region " DTO SQL Address "

    ''' <summary>
    ''' The company ID arrives as text and is converted with CInt before Fill. CInt rounds
    ''' fractional text, so "12.6" becomes 13, and half values round to even, so "12.5" becomes 12.
    ''' Non-numeric text throws an InvalidCastException, which is not caught here.
    ''' </summary>
    Public Shared Function AddressGetDataset(ByVal strCoID As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwAddressDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwAddressDataAdapter

        dtaLocal.Fill(dstLocal, CInt(strCoID))

        Return dstLocal
    End Function

    Public Shared Function AddressInsert(ByVal strLine1 As String, ByVal strLine2 As String, ByVal intTypeID As Integer, ByVal intSuburbID As Integer, ByVal intStateID As Integer, _
                ByVal intPostcodeID As Integer, ByVal intCountryID As Integer, ByVal intCoID As Integer) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xAddressesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xAddressesDataAdapter

        Try
            odtLocal.xAddresses.AddxAddressesRow(strLine1, strLine2, intTypeID, intSuburbID, intStateID, intPostcodeID, intCountryID, intCoID)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Rewrites every column of the address keyed by intAddressID, including CompanyID. The same
    ''' call can therefore move an address to a different company as well as edit it.
    ''' </summary>
    Public Shared Function AddressUpdate(ByVal intAddressID As Integer, ByVal strLine1 As String, ByVal strLine2 As String, ByVal intTypeID As Integer, ByVal intSuburbID As Integer, ByVal intStateID As Integer, _
                ByVal intPostcodeID As Integer, ByVal intCountryID As Integer, ByVal intCoID As Integer) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xAddressesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xAddressesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intAddressID)
            odtLocal.xAddresses(0).AddressLine1 = strLine1
            odtLocal.xAddresses(0).AddressLine2 = strLine2
            odtLocal.xAddresses(0).SuburbID = intSuburbID
            odtLocal.xAddresses(0).StateID = intStateID
            odtLocal.xAddresses(0).AddressTypeID = intTypeID
            odtLocal.xAddresses(0).PostcodeID = intPostcodeID
            odtLocal.xAddresses(0).CountryID = intCountryID
            odtLocal.xAddresses(0).CompanyID = intCoID
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

#End Region

#Region " DTO SQL Salutation "

    ''' <summary>
    ''' Looks up salutations by their text through the vwSalute view.
    ''' </summary>
    Public Shared Function SalutationGetDataset(ByVal strSalutation As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwSaluteDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwSaluteDataAdapter

        dtaLocal.Fill(dstLocal, strSalutation)

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds a salutation row holding only its text.
    ''' </summary>
    Public Shared Function SalutationInsert(ByVal strSalutation As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xSalutationDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xSalutationDataAdapter

        Try
            odtLocal.xSalutation.AddxSalutationRow(strSalutation)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Replaces SalutationName on the row keyed by intSalutationID.
    ''' </summary>
    Public Shared Function SalutationUpdate(ByVal intSalutationID As Integer, ByVal strSalutation As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xSalutationDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xSalutationDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intSalutationID)
            odtLocal.xSalutation(0).SalutationName = strSalutation
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function


#End Region

#Region " DTO SQL Default "

    ''' <summary>
    ''' Filters the defaults view by key text only; the value is not a filter.
    ''' </summary>
    Public Shared Function DefaultGetDataset(ByVal strKey As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwDefaultsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwDefaultsDataAdapter

        dtaLocal.Fill(dstLocal, strKey)

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds a key and value pair to the defaults table.
    ''' </summary>
    Public Shared Function DefaultInsert(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xDefaultsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xDefaultsDataAdapter

        Try
            odtLocal.xDefaults.AddxDefaultsRow(strKey, strValue)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Looks the row up by numeric ID, unlike ConfigurationUpdate and LicenseUpdate, which look up
    ''' by key string. This is why the key text itself can be changed here along with the value.
    ''' </summary>
    Public Shared Function DefaultUpdate(ByVal intDefaultID As Integer, ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xDefaultsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xDefaultsDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intDefaultID)
            odtLocal.xDefaults(0).DefaultKey = strKey
            odtLocal.xDefaults(0).DefaultValue = strValue
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Status"

    ''' <summary>
    ''' Calls the status table adapter's Fill with no filter argument and returns the typed status
    ''' dataset. By contrast, StatusGetDataset goes through the view when no ID is given.
    ''' </summary>
    Public Shared Function StatusGetAllDataset() As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.xStatusDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xStatusDataAdapter

        dtaLocal.Fill(dstLocal)

        Return dstLocal
    End Function

    ''' <summary>
    ''' Turns a status name into a numeric result. Exactly one matching row returns the first column
    ''' of that row. Zero rows, more than one row, or any exception all return 0. For example, a
    ''' name matching one row whose first column holds 7 returns 7, while a name matching two rows
    ''' returns 0. Callers can therefore only treat 0 as not found if no real status has 0 in that
    ''' column.
    ''' </summary>
    Public Shared Function StatusCheck(ByVal strStatus As String) As Integer
        Dim dstLocal As New DeKlaritPatientTracking.vwStatusDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwStatusDataAdapter

        Try
            dtaLocal.Fill(dstLocal, strStatus)
            If dstLocal.Tables(0).Rows.Count = 1 Then
                ' Item(0) is the first column of the view's only table. CInt converts it, so the
                ' column order of the status view decides which value comes back.
                Return CInt(dstLocal.Tables(0).Rows(0).Item(0))
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Picks its source from the ID. An ID of 0 means search by name through the status view. Any
    ''' other ID loads that single row through the table adapter, and strStatus is then not used.
    ''' The result is typed as a plain DataSet, so callers get different table layouts depending on
    ''' the branch.
    ''' </summary>
    Public Shared Function StatusGetDataset(ByVal ID As Integer, ByVal strStatus As String) As DataSet
        Dim dstLocal As DataSet

        If ID = 0 Then
            dstLocal = New DeKlaritPatientTracking.vwStatusDataSet
            Dim dtaLocal As New DeKlaritPatientTracking.vwStatusDataAdapter

            ' The dataset was declared as DataSet, so it is cast back to the view's typed dataset
            ' because that adapter's Fill expects it.
            dtaLocal.Fill(CType(dstLocal, DeKlaritPatientTracking.vwStatusDataSet), strStatus)
        Else
            dstLocal = New DeKlaritPatientTracking.xStatusDataSet
            Dim dtaLocal As New DeKlaritPatientTracking.xStatusDataAdapter

            dtaLocal.Fill(CType(dstLocal, DeKlaritPatientTracking.xStatusDataSet), ID)
        End If

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds a status row holding only its name. StatusCheck can look it up afterwards, provided the
    ''' name is unique.
    ''' </summary>
    Public Shared Function StatusInsert(ByVal strStatus As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xStatusDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xStatusDataAdapter

        Try
            odtLocal.xStatus.AddxStatusRow(strStatus)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    Public Sub StatusUpdate(ByVal strStatus As String)

    End Sub
#End Region

#Region " DTO SQL Contact "

    ''' <summary>
    ''' Forwards code, first name and last name to the contacts view, in that order.
    ''' </summary>
    Public Shared Function ContactGetDataset(ByVal strCoID As String, ByVal strCode As String, ByVal strFirstName As String, ByVal strLastName As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwContactsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwContactsDataAdapter

        dtaLocal.Fill(dstLocal, strCode, strFirstName, strLastName)

        Return dstLocal
    End Function

    ''' <summary>
    ''' Converts the company ID text with CLng and fills the company contacts view. Non-numeric text
    ''' throws before Fill and is not caught.
    ''' </summary>
    Public Shared Function ContactForCompanyGetDataset(ByVal strCoID As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwcContactsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwcContactsDataAdapter

        dtaLocal.Fill(dstLocal, CLng(strCoID))

        Return dstLocal
    End Function

    ''' <summary>
    ''' Takes sixteen values, ending with the picture as a byte array. They are passed to the row
    ''' constructor in exactly the parameter order: contact text fields, active flag, then
    ''' salutation, company and department IDs, then the picture. Reordering the parameters without
    ''' reordering the constructor call would shift the values into the wrong columns.
    ''' </summary>
    Public Shared Function ContactInsert(ByVal strCode As String, ByVal strPosition As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal strInitials As String, _
                ByVal strPhone1 As String, ByVal strPhone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, _
                ByVal blnIsActive As Boolean, ByVal intSaluteID As Integer, ByVal intCoID As Integer, ByVal intDepartmentID As Integer, ByVal bytePicture() As Byte) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xContactsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xContactsDataAdapter

        Try
            odtLocal.xContacts.AddxContactsRow(strCode, strPosition, strFirstName, strLastName, strInitials, strPhone1, strPhone2, strMobile, strFax, strEmail, strNote, _
                blnIsActive, intSaluteID, intCoID, intDepartmentID, bytePicture)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites every contact column, including the picture. A caller that does not mean to
    ''' change the picture must pass the stored bytes back in. ContactUpdateStatus and
    ''' ContactUpdatePicture change a single column instead.
    ''' </summary>
    Public Shared Function ContactUpdate(ByVal intContactID As Integer, ByVal strCode As String, ByVal strPosition As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal strInitials As String, _
        ByVal strPhone1 As String, ByVal strPhone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, _
        ByVal blnIsActive As Boolean, ByVal intSaluteID As Integer, ByVal intCoID As Integer, ByVal intDepartmentID As Integer, ByVal bytePicture() As Byte) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xContactsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xContactsDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intContactID)
            odtLocal.xContacts(0).ContactCode = strCode
            odtLocal.xContacts(0).ContactPosition = strPosition
            odtLocal.xContacts(0).ContactFirstName = strFirstName
            odtLocal.xContacts(0).ContactLastName = strLastName
            odtLocal.xContacts(0).ContactInitials = strInitials
            odtLocal.xContacts(0).ContactPhone1 = strPhone1
            odtLocal.xContacts(0).ContactPhone2 = strPhone2
            odtLocal.xContacts(0).ContactMobile = strMobile
            odtLocal.xContacts(0).ContactFax = strFax
            odtLocal.xContacts(0).ContactEmail = strEmail
            odtLocal.xContacts(0).ContactNote = strNote
            odtLocal.xContacts(0).ContactIsActive = blnIsActive
            odtLocal.xContacts(0).SalutationID = intSaluteID
            odtLocal.xContacts(0).CompanyID = intCoID
            odtLocal.xContacts(0).DepartmentID = intDepartmentID
            odtLocal.xContacts(0).ContactPicture = bytePicture
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Changes only ContactIsActive on the contact keyed by intContactID.
    ''' </summary>
    Public Shared Function ContactUpdateStatus(ByVal intContactID As Integer, ByVal blnIsActive As Boolean) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xContactsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xContactsDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intContactID)
            odtLocal.xContacts(0).ContactIsActive = blnIsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Replaces only the picture bytes, so a new image can be saved without resending the sixteen
    ''' other fields.
    ''' </summary>
    Public Shared Function ContactUpdatePicture(ByVal intContactID As Integer, ByVal bytePicture() As Byte) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xContactsDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xContactsDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intContactID)
            odtLocal.xContacts(0).ContactPicture = bytePicture
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

#End Region

#Region " DTO SQL License "

    ''' <summary>
    ''' Filters the licenses view by key and value, in that order.
    ''' </summary>
    Public Shared Function LicenseGetDataset(ByVal strKey As String, ByVal strValue As String) As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.vwLicensesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.vwLicensesDataAdapter

        dtaLocal.Fill(dstLocal, strKey, strValue)

        Return dstLocal
    End Function

    ''' <summary>
    ''' Stores a text timestamp alongside the key and value, built from the local clock in day,
    ''' month, four-digit year, 24-hour time order. In a .NET custom format the slash is replaced by
    ''' the current culture's date separator. The stored text can therefore differ between machines
    ''' with different regional settings.
    ''' </summary>
    Public Shared Function LicenseInsert(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xLicensesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xLicensesDataAdapter

        Try
            odtLocal.xLicenses.AddxLicensesRow(strKey, strValue, Format(DateTime.Now, "dd/MM/yyyy HH:mm:ss"))
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Finds the license by key string and replaces only its value. The timestamp written by
    ''' LicenseInsert stays as it was.
    ''' </summary>
    Public Shared Function LicenseUpdate(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xLicensesDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xLicensesDataAdapter

        Try
            dtaLocal.Fill(odtLocal, strKey)
            odtLocal.xLicenses(0).LicenseValue = strValue
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Fills the license server dataset with no filter argument and returns it. There is no Try, so
    ''' errors reach the caller.
    ''' </summary>
    Public Shared Function LicenseSerGetDataset() As DataSet
        Dim dstLocal As New DeKlaritPatientTracking.xLicenseServerDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xLicenseServerDataAdapter

        dtaLocal.Fill(dstLocal)

        Return dstLocal
    End Function


    ''' <summary>
    ''' Same shape as LicenseInsert, writing to the license server table with the same text
    ''' timestamp. Unlike the other write methods here, the Catch rethrows, so a failed insert
    ''' raises the exception to the caller instead of returning False. The Finally block still
    ''' disposes the dataset and transaction before the exception leaves the method.
    ''' </summary>
    Public Shared Function LicenseSerInsert(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xLicenseServerDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xLicenseServerDataAdapter

        Try
            odtLocal.xLicenseServer.AddxLicenseServerRow(strKey, strValue, Format(DateTime.Now, "dd/MM/yyyy HH:mm:ss"))
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Throw ex

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Finds the license server row by key string and replaces its value. A missing key makes the
    ''' row index fail, which returns False.
    ''' </summary>
    Public Shared Function LicenseSerUpdate(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New DeKlaritPatientTracking.xLicenseServerDataSet
        Dim dtaLocal As New DeKlaritPatientTracking.xLicenseServerDataAdapter

        Try
            dtaLocal.Fill(odtLocal, strKey)
            odtLocal.xLicenseServer(0).LicenseServerValue = strValue
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function


#End Region

#Region " DTO SQL Department "

    ''' <summary>
    ''' Any fill error is swallowed by the empty Catch. The dataset is returned as far as it got,
    ''' possibly with no rows. If the failure happened before the assignment, the method returns
    ''' Nothing instead.
    ''' </summary>
    Public Shared Function DepartmentGetDataset(ByVal strDepartmentCode As String, ByVal strDepartmentName As String, ByVal blnIsActive As Boolean) As DataSet
        Dim dtaLocal As vwDepartmentDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwDepartmentDataSet
            dtaLocal = New vwDepartmentDataAdapter
            dtaLocal.Fill(dstLocal, strDepartmentCode, strDepartmentName, blnIsActive)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Uses the department types unqualified, which works through the DeKlaritPatientTracking
    ''' import. A new department gets code, name and active flag.
    ''' </summary>
    Public Shared Function DepartmentInsert(ByVal strDepartmentCode As String, ByVal strDepartmentName As String, ByVal blnIsActive As Boolean) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New xDepartmentDataSet
        Dim dtaLocal As New xDepartmentDataAdapter

        Try
            odtLocal.xDepartment.AddxDepartmentRow(strDepartmentCode, strDepartmentName, blnIsActive)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Changes code and name of the department keyed by intDepartmentID. The active flag is left to
    ''' DepartmentUpdateStatus.
    ''' </summary>
    Public Shared Function DepartmentUpdate(ByVal intDepartmentID As Integer, ByVal strDepartmentCode As String, ByVal strDepartmentName As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New xDepartmentDataSet
        Dim dtaLocal As New xDepartmentDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intDepartmentID)
            odtLocal.xDepartment(0).DepartmentCode = strDepartmentCode
            odtLocal.xDepartment(0).DepartmentName = strDepartmentName
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception

            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Changes only DepartmentIsActive. An unknown ID makes the row index fail and the method
    ''' returns False.
    ''' </summary>
    Public Shared Function DepartmentUpdateStatus(ByVal intDepartmentID As Integer, ByVal blnIsActive As Boolean) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New xDepartmentDataSet
        Dim dtaLocal As New xDepartmentDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intDepartmentID)
            odtLocal.xDepartment(0).DepartmentIsActive = blnIsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception

            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Attachment "

    ''' <summary>
    ''' Fills attachments for one foreign ID. On an error it shows a message box to the user, which
    ''' blocks until dismissed. It then returns the dataset anyway, so callers receive rows only
    ''' when the fill succeeded.
    ''' </summary>
    Public Shared Function AttachmentGetDataset(ByVal intForeignID As Integer) As DataSet
        Dim dtaLocal As vwAttachmentDataAdapter
        Dim dstLocal As DataSet

        Try

            dstLocal = New vwAttachmentDataSet

            dtaLocal = New vwAttachmentDataAdapter
            dtaLocal.Fill(dstLocal, intForeignID)


        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

        Return dstLocal

    End Function

    ''' <summary>
    ''' The row constructor's order differs from this method's parameters: foreign ID first, then
    ''' file name, then attachment type ID. A maintainer adding a column must follow the
    ''' constructor's order, not the signature's.
    ''' </summary>
    Public Shared Function AttachmentInsert(ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Integer, ByVal intForeignID As Integer) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New xAttachmentDataSet
        Dim dtaLocal As New xAttachmentDataAdapter

        Try
            odtLocal.xAttachment.AddxAttachmentRow(intForeignID, strAttachmentFileName, intAttachmentTypeID)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites file name, type and foreign ID of the attachment keyed by intAttachmentID. Changing
    ''' the foreign ID moves the attachment to another owner.
    ''' </summary>
    Public Shared Function AttachmentUpdate(ByVal intAttachmentID As Integer, ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Integer, ByVal intForeignID As Integer) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New xAttachmentDataSet
        Dim dtaLocal As New xAttachmentDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intAttachmentID)
            odtLocal.xAttachment(0).AttachmentFileName = strAttachmentFileName
            odtLocal.xAttachment(0).AttachmentTypeID = intAttachmentTypeID
            odtLocal.xAttachment(0).ForeignID = intForeignID
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Replaces only the file name, leaving type and owner as loaded.
    ''' </summary>
    Public Shared Function AttachmentUpdateFileName(ByVal intAttachmentID As Integer, ByVal strAttachmentFileName As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New xAttachmentDataSet
        Dim dtaLocal As New xAttachmentDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intAttachmentID)
            odtLocal.xAttachment(0).AttachmentFileName = strAttachmentFileName
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function


#End Region

#Region " DTO SQL Attachment Type "

    ''' <summary>
    ''' Filters attachment types by description and active flag. Errors are swallowed by the empty
    ''' Catch and the dataset is returned regardless.
    ''' </summary>
    Public Shared Function AttachmentTypeGetDataset(ByVal strTypeDescription As String, ByVal blnIsActive As Boolean) As DataSet
        Dim dtaLocal As vwAttachmentTypeDataAdapter
        Dim dstLocal As DataSet

        Try

            dstLocal = New vwAttachmentTypeDataSet

            dtaLocal = New vwAttachmentTypeDataAdapter
            dtaLocal.Fill(dstLocal, strTypeDescription, blnIsActive)


        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' New attachment types are always created active; the second constructor argument is fixed to
    ''' True rather than taken from the caller.
    ''' </summary>
    Public Shared Function AttachmentTypeInsert(ByVal strTypeDescription As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New xAttachmentTypeDataSet
        Dim dtaLocal As New xAttachmentTypeDataAdapter

        Try
            odtLocal.xAttachmentType.AddxAttachmentTypeRow(strTypeDescription, True)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Changes only the description of the attachment type keyed by intAttachmentTypeID.
    ''' </summary>
    Public Shared Function AttachmentTypeUpdate(ByVal intAttachmentTypeID As Integer, ByVal strTypeDescription As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New xAttachmentTypeDataSet
        Dim dtaLocal As New xAttachmentTypeDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intAttachmentTypeID)
            odtLocal.xAttachmentType(0).AttachmentTypeDescription = strTypeDescription
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Changes only AttachmentTypeIsActive. This is the only place in this class where an
    ''' attachment type can be made inactive.
    ''' </summary>
    Public Shared Function AttachmentTypeUpdateStatus(ByVal intAttachmentTypeID As Integer, ByVal blnIsActive As Boolean) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New xAttachmentTypeDataSet
        Dim dtaLocal As New xAttachmentTypeDataAdapter

        Try
            dtaLocal.Fill(odtLocal, intAttachmentTypeID)
            odtLocal.xAttachmentType(0).AttachmentTypeIsActive = blnIsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False

        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()

        End Try
    End Function

#End Region

#Region " DTO SQL Patient "

    ''' <summary>
    ''' The five filters are passed straight to the view adapter in this order. A fill error is
    ''' shown to the user, and the dataset is still returned, possibly with no rows.
    ''' </summary>
    Public Shared Function PatientGetDataset(ByVal strFirstName As String, ByVal strLastName As String, ByVal strStage As String, ByVal strOutcome As String, ByVal strSite As String, ByVal blnIsActive As Boolean) As DataSet
        Dim dtaLocal As vwPatientDataAdapter
        Dim dstLocal As DataSet

        Try
            ' If construction fails before this assignment completes, dstLocal stays Nothing and
            ' that is what gets returned.
            dstLocal = New vwPatientDataSet
            dtaLocal = New vwPatientDataAdapter
            dtaLocal.Fill(dstLocal, strFirstName, strLastName, strStage, strOutcome, strSite, blnIsActive)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Loads one patient row by key through the table adapter. The empty Catch means that an
    ''' unknown ID and a database error both come back as a dataset with no rows.
    ''' </summary>
    Public Shared Function PatientGetDatasetByPatientID(ByVal longPatientID As Long) As DataSet
        Dim dtaLocal As ptPatientDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New ptPatientDataSet
            dtaLocal = New ptPatientDataAdapter
            dtaLocal.Fill(dstLocal, longPatientID)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    Public Shared Function PatientGetDatasetFiltered(ByVal blnFilterDate As Boolean, ByVal dDateFrom As Date, ByVal dDateTo As Date, _
            ByVal blnFilterSite As Boolean, ByVal strSite As String) As DataSet

        Dim sqlConMain As New SqlConnection(DeKlaritPatientTracking.Configuration.ConnectionString)
        Dim dstMain As DataSet
        Dim sqlDaMain As SqlDataAdapter
        Dim sqlCmdMain As SqlCommand
        ' The INNER JOIN drops any patient whose SiteID has no matching ptSite row. Only rows with
        ' PatientIsActive = 1 are ever returned, whatever the filters.
        Dim strSQL As String = "SELECT " & _
                                "p.PatientID, " & _
                                "p.PatientFirstName, " & _
                                "p.PatientLastName, " & _
                                "p.PatientDOB, " & _
                                "p.PatientSex, " & _
                                "p.PatientReferralDate, " & _
                                "s.SiteDescription, " & _
                                "p.PatientNotes " & _
                               "FROM ptPatient p " & _
                               "INNER JOIN ptSite s ON s.SiteID = p.SiteID " & _
                               "WHERE p.PatientIsActive = 1"

        ' Add to SQL
        If blnFilterDate Then
            ' Both bounds are inclusive and are compared as full date-time values. A referral
            ' stamped later in the day than the time part of dDateTo is therefore excluded.
            strSQL &= " AND p.PatientReferralDate >= @DateFrom AND p.PatientReferralDate <= @DateTo"
        End If
        If blnFilterSite Then
            ' The site value is wrapped in percent signs on the server, giving a contains match:
            ' "North" matches "Northside". Percent or underscore characters inside strSite act as
            ' LIKE wildcards. The value itself is still sent as a parameter rather than spliced
            ' into the SQL text.
            strSQL &= " AND s.SiteDescription LIKE '%' + @Site +'%'"
        End If

        Try
            ' The connection opens before the command is created. The SQL text is fully built by
            ' this point, since both filter clauses were appended above.
            sqlConMain.Open()
            ' Create the SQL Command
            sqlCmdMain = New SqlCommand(strSQL, sqlConMain)
            ' Add Parameters
            If blnFilterDate Then
                ' AddWithValue infers the parameter type from the Date argument, so the dates
                ' reach SQL Server as date-time values, not as text.
                sqlCmdMain.Parameters.AddWithValue("@DateFrom", dDateFrom)
                sqlCmdMain.Parameters.AddWithValue("@DateTo", dDateTo)
            End If
            If blnFilterSite Then
                ' The parameter is added only when the clause that uses it was appended above. The
                ' two If blocks must stay in step, or the command fails on a missing or unused
                ' parameter name.
                sqlCmdMain.Parameters.AddWithValue("@Site", strSite)
            End If


            ' Create the Adapter
            sqlDaMain = New SqlDataAdapter(sqlCmdMain)
            ' Create returning Dataset
            dstMain = New DataSet
            ' Fill the Dataset
            sqlDaMain.Fill(dstMain)
        Catch ex As Exception
            ' Any failure, including a failed Open, yields Nothing rather than an empty dataset.
            ' Callers must test for Nothing before reading tables.
            dstMain = Nothing
        Finally
            ' Close runs whether or not Open succeeded. Closing an SqlConnection that never opened
            ' does nothing.
            sqlConMain.Close()
        End Try

        Return dstMain

    End Function

    ''' <summary>
    ''' Same query, filters and failure handling as PatientGetDatasetFiltered, with one extra
    ''' column: p.PatientCurrentStage, placed before the site description. A change to one filter
    ''' clause normally needs mirroring in the other method.
    ''' </summary>
    Public Shared Function PatientStageLocationGetDatasetFiltered(ByVal blnFilterDate As Boolean, ByVal dDateFrom As Date, ByVal dDateTo As Date, _
            ByVal blnFilterSite As Boolean, ByVal strSite As String) As DataSet

        Dim sqlConMain As New SqlConnection(DeKlaritPatientTracking.Configuration.ConnectionString)
        Dim dstMain As DataSet
        Dim sqlDaMain As SqlDataAdapter
        Dim sqlCmdMain As SqlCommand
        Dim strSQL As String = "SELECT " & _
                                "p.PatientID, " & _
                                "p.PatientFirstName, " & _
                                "p.PatientLastName, " & _
                                "p.PatientDOB, " & _
                                "p.PatientSex, " & _
                                "p.PatientReferralDate, " & _
                                "p.PatientCurrentStage, " & _
                                "s.SiteDescription, " & _
                                "p.PatientNotes " & _
                               "FROM ptPatient p " & _
                               "INNER JOIN ptSite s ON s.SiteID = p.SiteID " & _
                               "WHERE p.PatientIsActive = 1"

        ' Add to SQL
        If blnFilterDate Then
            strSQL &= " AND p.PatientReferralDate >= @DateFrom AND p.PatientReferralDate <= @DateTo"
        End If
        If blnFilterSite Then
            strSQL &= " AND s.SiteDescription LIKE '%' + @Site +'%'"
        End If

        Try
            sqlConMain.Open()
            ' Create the SQL Command
            sqlCmdMain = New SqlCommand(strSQL, sqlConMain)
            ' Add Parameters
            If blnFilterDate Then
                sqlCmdMain.Parameters.AddWithValue("@DateFrom", dDateFrom)
                sqlCmdMain.Parameters.AddWithValue("@DateTo", dDateTo)
            End If
            If blnFilterSite Then
                sqlCmdMain.Parameters.AddWithValue("@Site", strSite)
            End If


            ' Create the Adapter
            sqlDaMain = New SqlDataAdapter(sqlCmdMain)
            ' Create returning Dataset
            dstMain = New DataSet
            ' Fill the Dataset
            sqlDaMain.Fill(dstMain)
        Catch ex As Exception
            dstMain = Nothing
        Finally
            sqlConMain.Close()
        End Try

        Return dstMain

    End Function

    ''' <summary>
    ''' Takes twenty-two patient values, including the six therapy-info text fields, and passes them
    ''' to the row constructor in parameter order. The current stage and outcome are stored as
    ''' strings on the patient row. The separate stage history goes through PatientStageInsert.
    ''' </summary>
    Public Shared Function PatientInsert(ByVal strPatientFirstName As String, ByVal strPatientLastName As String, ByVal dPatientDOB As Date, ByVal strPatientSex As String, _
            ByVal decPatientWeight As Decimal, ByVal dPatientReferralDate As Date, ByVal longSiteID As Long, ByVal dPatientSleepStudyDate As Date, _
            ByVal decPatientBMI As Decimal, ByVal decPatientESS As Decimal, ByVal decPatientBerlinPos As Decimal, ByVal decPatientAHI As Decimal, _
            ByVal strPatientCurrentStage As String, ByVal strPatientCurrentStageOutcome As String, ByVal strPatientNotes As String, ByVal blnPatientIsActive As Boolean, _
            ByVal strPatientTherapyInfoSymptoms As String, ByVal strPatientTherapyInfoMachineName As String, ByVal strPatientTherapyInfoMachineSerial As String, ByVal strPatientTherapyInfoMaskIssued As String, _
            ByVal strPatientTherapyInfoChinstrap As String, ByVal strPatientTherapyInfoGeneralComment As String) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientDataSet
        Dim dtaLocal As New ptPatientDataAdapter

        Try
            odtLocal.ptPatient.AddptPatientRow(strPatientFirstName, strPatientLastName, dPatientDOB, strPatientSex, decPatientWeight, dPatientReferralDate, longSiteID, dPatientSleepStudyDate, _
                decPatientBMI, decPatientESS, decPatientBerlinPos, decPatientAHI, _
                strPatientCurrentStage, strPatientCurrentStageOutcome, strPatientNotes, blnPatientIsActive, strPatientTherapyInfoSymptoms, strPatientTherapyInfoMachineName, strPatientTherapyInfoMachineSerial, strPatientTherapyInfoMaskIssued, _
                strPatientTherapyInfoChinstrap, strPatientTherapyInfoGeneralComment)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Edits the patient row keyed by longPatientID. The therapy-info text columns are not assigned
    ''' here and keep their loaded values; PatientTherapyInfoSymptomsUpdate is the method that
    ''' changes them. An unknown ID makes the row index fail and the method returns False.
    ''' </summary>
    Public Shared Function PatientUpdate(ByVal longPatientID As Long, ByVal strPatientFirstName As String, ByVal strPatientLastName As String, ByVal dPatientDOB As Date, ByVal strPatientSex As String, _
        ByVal decPatientWeight As Decimal, ByVal dPatientReferralDate As Date, ByVal longSiteID As Long, ByVal dPatientSleepStudyDate As Date, _
        ByVal decPatientBMI As Decimal, ByVal decPatientESS As Decimal, ByVal decPatientBerlinPos As Decimal, ByVal decPatientAHI As Decimal, _
        ByVal strPatientCurrentStage As String, ByVal strPatientCurrentStageOutcome As String, ByVal strPatientNotes As String, ByVal blnPatientIsActive As Boolean) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientDataSet
        Dim dtaLocal As New ptPatientDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longPatientID)
            odtLocal.ptPatient(0).PatientFirstName = strPatientFirstName
            odtLocal.ptPatient(0).PatientLastName = strPatientLastName
            odtLocal.ptPatient(0).PatientDOB = dPatientDOB
            odtLocal.ptPatient(0).PatientSex = strPatientSex
            odtLocal.ptPatient(0).PatientWeight = decPatientWeight
            odtLocal.ptPatient(0).PatientReferralDate = dPatientReferralDate
            odtLocal.ptPatient(0).SiteID = longSiteID
            odtLocal.ptPatient(0).PatientSleepStudyDate = dPatientSleepStudyDate
            odtLocal.ptPatient(0).PatientBMI = decPatientBMI
            odtLocal.ptPatient(0).PatientESS = decPatientESS
            odtLocal.ptPatient(0).PatientBerlinPos = decPatientBerlinPos
            odtLocal.ptPatient(0).PatientAHI = decPatientAHI
            odtLocal.ptPatient(0).PatientNotes = strPatientNotes
            odtLocal.ptPatient(0).PatientIsActive = blnPatientIsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Changes only the two current-stage columns on the patient row. It does not touch the stage
    ''' history rows written by PatientStageInsert.
    ''' </summary>
    Public Shared Function PatientCurrentStageUpdate(ByVal longPatientID As Long, ByVal strPatientCurrentStage As String, ByVal strPatientCurrentStageOutcome As String) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientDataSet
        Dim dtaLocal As New ptPatientDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longPatientID)
            odtLocal.ptPatient(0).PatientCurrentStage = strPatientCurrentStage
            odtLocal.ptPatient(0).PatientCurrentStageOutcome = strPatientCurrentStageOutcome
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ' Patient Therapy Info
    Public Shared Function PatientTherapyInfoSymptomsUpdate(ByVal longPatientID As Long, ByVal strPatientTherapyInfoSymptoms As String, ByVal strPatientTherapyInfoMachineName As String, ByVal strPatientTherapyInfoMachineSerial As String, ByVal strPatientTherapyInfoMaskIssued As String, _
            ByVal strPatientTherapyInfoChinstrap As String, ByVal strPatientTherapyInfoGeneralComment As String) As Boolean

        ' Loads the patient by ID and overwrites the six therapy-info text columns stored on the
        ' patient row itself. These are separate from the dated ptPatientTherapyInfo records
        ' handled near the end of the class.
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientDataSet
        Dim dtaLocal As New ptPatientDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longPatientID)
            odtLocal.ptPatient(0).PatientTherapyInfoSymptoms = strPatientTherapyInfoSymptoms
            odtLocal.ptPatient(0).PatientTherapyInfoMachineName = strPatientTherapyInfoMachineName
            odtLocal.ptPatient(0).PatientTherapyInfoMachineSerial = strPatientTherapyInfoMachineSerial
            odtLocal.ptPatient(0).PatientTherapyInfoMaskIssued = strPatientTherapyInfoMaskIssued
            odtLocal.ptPatient(0).PatientTherapyInfoChinstrap = strPatientTherapyInfoChinstrap
            odtLocal.ptPatient(0).PatientTherapyInfoGeneralComment = strPatientTherapyInfoGeneralComment
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Patient Stage "

    ''' <summary>
    ''' Filters the patient stage view by first name, last name, site and active flag. Errors are
    ''' swallowed and the dataset is returned regardless.
    ''' </summary>
    Public Shared Function PatientStageGetDataset(ByVal strFirstName As String, ByVal strLastName As String, ByVal strSite As String, ByVal blnIsActive As Boolean) As DataSet
        Dim dtaLocal As vwPatientStageDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwPatientStageDataSet
            dtaLocal = New vwPatientStageDataAdapter
            dtaLocal.Fill(dstLocal, strFirstName, strLastName, strSite, blnIsActive)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Lists active patients whose most recent stage due date has already passed. The derived table
    ''' takes MAX(PatientStageDueDate) per patient, so a patient counts as overdue only if every
    ''' stage is past due. Patients with no stage rows never appear. The date filter, when on,
    ''' narrows that latest due date to the given range rather than the referral date. The site
    ''' filter is a contains match on the site description.
    ''' </summary>
    Public Shared Function PatientStageGetDatasetOverdue(ByVal blnFilterDate As Boolean, ByVal dFrom As Date, ByVal dTo As Date, ByVal blnFilterSite As Boolean, ByVal strSite As String) As DataSet
        Dim sqlConMain As New SqlConnection(DeKlaritPatientTracking.Configuration.ConnectionString)
        Dim dstMain As DataSet
        Dim sqlDaMain As SqlDataAdapter
        Dim sqlCmdMain As SqlCommand
        ' Build The Main SQL
        Dim strSQL As String = "SELECT " & _
                                "p.PatientID, p.PatientFirstName, p.PatientLastName, p.PatientDOB, p.PatientSex, " & _
                                "s.MaxDueDate AS StageDueDate, " & _
                                "st.SiteDescription, " & _
                                "p.PatientNotes " & _
                                "FROM (SELECT PatientID, MAX(PatientStageDueDate) AS 'MaxDueDate' FROM ptPatientStage GROUP BY PatientID) AS s " & _
                                "INNER JOIN ptPatient AS p ON s.PatientID = p.PatientID " & _
                                "INNER JOIN ptSite AS st ON st.SiteID = p.SiteID " & _
                                "WHERE (s.MaxDueDate < GETDATE()) AND (p.PatientIsActive = 1)"
        ' Example: stages due 10 and 40 days ago give a latest due date of 10 days ago, which is
        ' before GETDATE(), so the patient is listed. Adding a stage due 5 days ahead moves the
        ' latest date into the future and removes the patient. GETDATE() uses the database
        ' server's clock, not this machine's.
        Try
            sqlConMain.Open()

            ' Add to SQL
            If blnFilterDate Then
                ' These clauses are appended after the connection opens, unlike the patient filter
                ' methods, but still before the command is created. The command therefore sees the
                ' final SQL text.
                strSQL &= " AND s.MaxDueDate >= @DateFrom AND s.MaxDueDate <= @DateTo"
            End If
            If blnFilterSite Then
                strSQL &= " AND st.SiteDescription LIKE '%' + @Site + '%'"
            End If

            ' Create the SQL Command
            sqlCmdMain = New SqlCommand(strSQL, sqlConMain)
            ' Add Parameters
            If blnFilterDate Then
                sqlCmdMain.Parameters.AddWithValue("@DateFrom", dFrom)
                sqlCmdMain.Parameters.AddWithValue("@DateTo", dTo)
            End If
            If blnFilterSite Then
                sqlCmdMain.Parameters.AddWithValue("@Site", strSite)
            End If
            ' Create the Adapter
            sqlDaMain = New SqlDataAdapter(sqlCmdMain)
            ' Create returning Dataset
            dstMain = New DataSet
            ' Fill the Dataset
            sqlDaMain.Fill(dstMain)
        Catch ex As Exception
            ' Shows the error to the user and then returns dstMain. That is Nothing if the failure
            ' came before the DataSet was created, and otherwise a dataset holding whatever Fill
            ' had loaded.
            MsgBox(ex.Message)
        Finally
            sqlConMain.Close()
        End Try

        Return dstMain

    End Function

    ''' <summary>
    ''' The Long ID is narrowed with CType to Integer for this view's Fill. An ID above
    ''' Integer.MaxValue throws an OverflowException, which the empty Catch swallows, so the caller
    ''' gets an empty dataset.
    ''' </summary>
    Public Shared Function PatientStageGetDatasetByPatientID(ByVal longPatientID As Long) As DataSet
        Dim dtaLocal As vwPatientStageByPatientIDDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwPatientStageByPatientIDDataSet
            dtaLocal = New vwPatientStageByPatientIDDataAdapter
            dtaLocal.Fill(dstLocal, CType(longPatientID, Integer))
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds one stage record with patient, stage, date, due date, outcome and note. The due date is
    ''' what PatientStageGetDatasetOverdue compares against the server clock.
    ''' </summary>
    Public Shared Function PatientStageInsert(ByVal longPatientID As Long, ByVal longStageID As Long, ByVal dDate As Date, ByVal dDueDate As Date, ByVal longOutcomeID As Long, ByVal strNote As String) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientStageDataSet
        Dim dtaLocal As New ptPatientStageDataAdapter

        Try
            odtLocal.ptPatientStage.AddptPatientStageRow(longPatientID, longStageID, dDate, dDueDate, longOutcomeID, strNote)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Fills the stage record by its own key, not the patient's, and marks that row deleted. The
    ''' following Update removes it from the database. A key that matches nothing makes the row
    ''' index fail and the method returns False.
    ''' </summary>
    Public Shared Function PatientStageDelete(ByVal longPatientStageID As Long) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientStageDataSet
        Dim dtaLocal As New ptPatientStageDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longPatientStageID)
            odtLocal.ptPatientStage(0).Delete()
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try
    End Function

#End Region

#Region " DTO SQL Site "

    ''' <summary>
    ''' Filters sites by description and active flag. Errors are swallowed by the empty Catch.
    ''' </summary>
    Public Shared Function SiteGetDataset(ByVal strSiteDescription As String, ByVal blnIsActive As Boolean) As DataSet
        Dim dtaLocal As vwSiteDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwSiteDataSet
            dtaLocal = New vwSiteDataAdapter
            dtaLocal.Fill(dstLocal, strSiteDescription, blnIsActive)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Looks a site up by its exact description view, which lets a caller turn a description back
    ''' into a site row.
    ''' </summary>
    Public Shared Function SiteGetDatasetBySiteDescription(ByVal strSiteDescription As String) As DataSet
        Dim dtaLocal As vwSiteBySiteDescriptionDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwSiteBySiteDescriptionDataSet
            dtaLocal = New vwSiteBySiteDescriptionDataAdapter
            dtaLocal.Fill(dstLocal, strSiteDescription)
        Catch ex As Exception

        End Try

        Return dstLocal

    End Function

    ''' <summary>
    ''' Loads a single site by key through the table adapter rather than a view.
    ''' </summary>
    Public Shared Function SiteGetDatasetBySiteID(ByVal longSiteID As Long) As DataSet
        Dim dtaLocal As ptSiteDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New ptSiteDataSet
            dtaLocal = New ptSiteDataAdapter
            dtaLocal.Fill(dstLocal, longSiteID)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds a site with its description and active flag. The site description is what the LIKE
    ''' filters in the patient and overdue queries search.
    ''' </summary>
    Public Shared Function SiteInsert(ByVal strSiteDescription As String, ByVal blnIsActive As Boolean) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptSiteDataSet
        Dim dtaLocal As New ptSiteDataAdapter

        Try
            odtLocal.ptSite.AddptSiteRow(strSiteDescription, blnIsActive)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Overwrites both description and active flag of the site keyed by longSiteID. Renaming a site
    ''' changes which patients the site filters match.
    ''' </summary>
    Public Shared Function SiteUpdate(ByVal longSiteID As Long, ByVal strSiteDescription As String, ByVal blnIsActive As Boolean) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptSiteDataSet
        Dim dtaLocal As New ptSiteDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longSiteID)
            odtLocal.ptSite(0).SiteDescription = strSiteDescription
            odtLocal.ptSite(0).SiteIsActive = blnIsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Stage "

    ''' <summary>
    ''' Filters stages by description and active flag, swallowing any error.
    ''' </summary>
    Public Shared Function StageGetDataset(ByVal strStageDescription As String, ByVal blnIsActive As Boolean) As DataSet
        Dim dtaLocal As vwStageDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwStageDataSet
            dtaLocal = New vwStageDataAdapter
            dtaLocal.Fill(dstLocal, strStageDescription, blnIsActive)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Looks a stage up through its by-description view.
    ''' </summary>
    Public Shared Function StageGetDatasetByStageDescription(ByVal strStageDescription As String) As DataSet
        Dim dtaLocal As vwStageByStageDescriptionDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwStageByStageDescriptionDataSet
            dtaLocal = New vwStageByStageDescriptionDataAdapter
            dtaLocal.Fill(dstLocal, strStageDescription)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Loads one stage by key through the table adapter.
    ''' </summary>
    Public Shared Function StageGetDatasetByStageID(ByVal longStageID As Long) As DataSet
        Dim dtaLocal As ptStageDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New ptStageDataSet
            dtaLocal = New ptStageDataAdapter
            dtaLocal.Fill(dstLocal, longStageID)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds a stage with its description and active flag.
    ''' </summary>
    Public Shared Function StageInsert(ByVal strStageDescription As String, ByVal blnIsActive As Boolean) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptStageDataSet
        Dim dtaLocal As New ptStageDataAdapter

        Try
            odtLocal.ptStage.AddptStageRow(strStageDescription, blnIsActive)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Overwrites description and active flag of the stage keyed by longStageID.
    ''' </summary>
    Public Shared Function StageUpdate(ByVal longStageID As Long, ByVal strStageDescription As String, ByVal blnIsActive As Boolean) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptStageDataSet
        Dim dtaLocal As New ptStageDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longStageID)
            odtLocal.ptStage(0).StageDescription = strStageDescription
            odtLocal.ptStage(0).StageIsActive = blnIsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Outcome "

    ''' <summary>
    ''' Outcomes are filtered only by the active flag; there is no text filter.
    ''' </summary>
    Public Shared Function OutcomeGetDataset(ByVal blnIsActive As Boolean) As DataSet
        Dim dtaLocal As vwOutcomeDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwOutcomeDataSet
            dtaLocal = New vwOutcomeDataAdapter
            dtaLocal.Fill(dstLocal, blnIsActive)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Loads one outcome by key through the table adapter.
    ''' </summary>
    Public Shared Function OutcomeGetDatasetByOutcomeID(ByVal longOutcomeID As Long) As DataSet
        Dim dtaLocal As ptOutcomeDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New ptOutcomeDataSet
            dtaLocal = New ptOutcomeDataAdapter
            dtaLocal.Fill(dstLocal, longOutcomeID)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function


    ''' <summary>
    ''' Looks an outcome up through its by-name view.
    ''' </summary>
    Public Shared Function OutcomeGetDatasetByOutcomeName(ByVal strOutcome As String) As DataSet
        Dim dtaLocal As vwOutcomeByOutcomeNameDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwOutcomeByOutcomeNameDataSet
            dtaLocal = New vwOutcomeByOutcomeNameDataAdapter
            dtaLocal.Fill(dstLocal, strOutcome)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds an outcome with its description and active flag.
    ''' </summary>
    Public Shared Function OutcomeInsert(ByVal strOutcomeDescription As String, ByVal blnIsActive As Boolean) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptOutcomeDataSet
        Dim dtaLocal As New ptOutcomeDataAdapter

        Try
            odtLocal.ptOutcome.AddptOutcomeRow(strOutcomeDescription, blnIsActive)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Overwrites description and active flag of the outcome keyed by longOutcomeID.
    ''' </summary>
    Public Shared Function OutcomeUpdate(ByVal longOutcomeID As Long, ByVal strOutcomeDescription As String, ByVal blnIsActive As Boolean) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptOutcomeDataSet
        Dim dtaLocal As New ptOutcomeDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longOutcomeID)
            odtLocal.ptOutcome(0).OutcomeDescription = strOutcomeDescription
            odtLocal.ptOutcome(0).OutcomeIsActive = blnIsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Machine "

    ''' <summary>
    ''' Machines are filtered only by the active flag, swallowing any error.
    ''' </summary>
    Public Shared Function MachineGetDataset(ByVal blnIsActive As Boolean) As DataSet
        Dim dtaLocal As vwMachineDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwMachineDataSet
            dtaLocal = New vwMachineDataAdapter
            dtaLocal.Fill(dstLocal, blnIsActive)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Loads one machine by key; therapy records refer to machines by this ID.
    ''' </summary>
    Public Shared Function MachineGetDatasetByMachineID(ByVal longMachineID As Long) As DataSet
        Dim dtaLocal As ptMachineDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New ptMachineDataSet
            dtaLocal = New ptMachineDataAdapter
            dtaLocal.Fill(dstLocal, longMachineID)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function


    ''' <summary>
    ''' Looks a machine up through its by-name view.
    ''' </summary>
    Public Shared Function MachineGetDatasetByMachineName(ByVal strMachine As String) As DataSet
        Dim dtaLocal As vwMachineByMachineNameDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwMachineByMachineNameDataSet
            dtaLocal = New vwMachineByMachineNameDataAdapter
            dtaLocal.Fill(dstLocal, strMachine)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds a machine with its name and active flag. A new machine shows up in the equipment report
    ''' with a count of 0 until therapy records point to it.
    ''' </summary>
    Public Shared Function MachineInsert(ByVal strMachineName As String, ByVal blnIsActive As Boolean) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptMachineDataSet
        Dim dtaLocal As New ptMachineDataAdapter

        Try
            odtLocal.ptMachine.AddptMachineRow(strMachineName, blnIsActive)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Overwrites name and active flag. The active flag is held in the MachineActive column.
    ''' </summary>
    Public Shared Function MachineUpdate(ByVal longMachineID As Long, ByVal strMachineName As String, ByVal blnIsActive As Boolean) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptMachineDataSet
        Dim dtaLocal As New ptMachineDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longMachineID)
            odtLocal.ptMachine(0).MachineName = strMachineName
            odtLocal.ptMachine(0).MachineActive = blnIsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Humidifier "

    ''' <summary>
    ''' Humidifiers are filtered only by the active flag, swallowing any error.
    ''' </summary>
    Public Shared Function HumidifierGetDataset(ByVal blnIsActive As Boolean) As DataSet
        Dim dtaLocal As vwHumidifierDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwHumidifierDataSet
            dtaLocal = New vwHumidifierDataAdapter
            dtaLocal.Fill(dstLocal, blnIsActive)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Loads one humidifier by key; therapy records refer to humidifiers by this ID.
    ''' </summary>
    Public Shared Function HumidifierGetDatasetByHumidifierID(ByVal lngHumidifierID As Long) As DataSet
        Dim dtaLocal As ptHumidifierDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New ptHumidifierDataSet
            dtaLocal = New ptHumidifierDataAdapter
            dtaLocal.Fill(dstLocal, lngHumidifierID)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Looks a humidifier up through its by-name view.
    ''' </summary>
    Public Shared Function HumidifierGetDatasetByHumidifierName(ByVal strHumidifier As String) As DataSet
        Dim dtaLocal As vwHumidifierByHumidifierNameDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwHumidifierByHumidifierNameDataSet
            dtaLocal = New vwHumidifierByHumidifierNameDataAdapter
            dtaLocal.Fill(dstLocal, strHumidifier)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds a humidifier with its name and active flag.
    ''' </summary>
    Public Shared Function HumidifierInsert(ByVal strHumidifierName As String, ByVal blnIsActive As Boolean) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptHumidifierDataSet
        Dim dtaLocal As New ptHumidifierDataAdapter

        Try
            odtLocal.ptHumidifier.AddptHumidifierRow(strHumidifierName, blnIsActive)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Overwrites name and active flag, stored in the HumidifierActive column.
    ''' </summary>
    Public Shared Function HumidifierUpdate(ByVal longHumidifierID As Long, ByVal strHumidifierName As String, ByVal blnIsActive As Boolean) As Boolean
        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptHumidifierDataSet
        Dim dtaLocal As New ptHumidifierDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longHumidifierID)
            odtLocal.ptHumidifier(0).HumidifierName = strHumidifierName
            odtLocal.ptHumidifier(0).HumidifierActive = blnIsActive
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Patient BMI "

    ''' <summary>
    ''' Loads the BMI history rows for one patient. A fill error is shown in a message box and the
    ''' dataset is still returned.
    ''' </summary>
    Public Shared Function PatientBMIGetDataset(ByVal longPatientID As Long) As DataSet
        Dim dtaLocal As vwPatientBMIDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwPatientBMIDataSet
            dtaLocal = New vwPatientBMIDataAdapter
            dtaLocal.Fill(dstLocal, longPatientID)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds one dated BMI score for a patient. The single BMI column on the patient row is not
    ''' updated by this method.
    ''' </summary>
    Public Shared Function PatientBMIInsert(ByVal longPatientID As Long, ByVal decScore As Decimal, ByVal dtDate As DateTime) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientBMIDataSet
        Dim dtaLocal As New ptPatientBMIDataAdapter

        Try
            odtLocal.ptPatientBMI.AddptPatientBMIRow(longPatientID, decScore, dtDate)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' longID is the key of the BMI record itself, not the patient ID. The loaded row is marked
    ''' deleted and Update removes it.
    ''' </summary>
    Public Shared Function PatientBMIDelete(ByVal longID As Long) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientBMIDataSet
        Dim dtaLocal As New ptPatientBMIDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longID)
            odtLocal.ptPatientBMI(0).Delete()
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Patient AHI "

    ''' <summary>
    ''' Loads the AHI history rows for one patient, showing any fill error in a message box.
    ''' </summary>
    Public Shared Function PatientAHIGetDataset(ByVal longPatientID As Long) As DataSet
        Dim dtaLocal As vwPatientAHIDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwPatientAHIDataSet
            dtaLocal = New vwPatientAHIDataAdapter
            dtaLocal.Fill(dstLocal, longPatientID)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds one dated AHI score for a patient, passed through as a Decimal.
    ''' </summary>
    Public Shared Function PatientAHIInsert(ByVal longPatientID As Long, ByVal decScore As Decimal, ByVal dtDate As DateTime) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientAHIDataSet
        Dim dtaLocal As New ptPatientAHIDataAdapter

        Try
            odtLocal.ptPatientAHI.AddptPatientAHIRow(longPatientID, decScore, dtDate)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Deletes a single AHI record by its own key. An unknown key returns False.
    ''' </summary>
    Public Shared Function PatientAHIDelete(ByVal longID As Long) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientAHIDataSet
        Dim dtaLocal As New ptPatientAHIDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longID)
            odtLocal.ptPatientAHI(0).Delete()
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Patient Berlin Pos "

    ''' <summary>
    ''' Loads the Berlin score history for one patient, showing any fill error in a message box.
    ''' </summary>
    Public Shared Function PatientBerlinPosGetDataset(ByVal longPatientID As Long) As DataSet
        Dim dtaLocal As vwPatientBerlinPosDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwPatientBerlinPosDataSet
            dtaLocal = New vwPatientBerlinPosDataAdapter
            dtaLocal.Fill(dstLocal, longPatientID)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return dstLocal
    End Function

    Public Shared Function PatientBerlinPosInsert(ByVal longPatientID As Long, ByVal decScore As Decimal, ByVal dtDate As DateTime) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientBerlinPosDataSet
        Dim dtaLocal As New ptPatientBerlinPosDataAdapter

        Try
            ' The score is narrowed to Integer with CType, which rounds half values to the nearest
            ' even number. A score of 2.5 is stored as 2 and 3.5 as 4, so fractional input does
            ' not survive.
            odtLocal.ptPatientBerlinPos.AddptPatientBerlinPosRow(longPatientID, CType(decScore, Integer), dtDate)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Deletes a single Berlin score record by its own key, not by patient.
    ''' </summary>
    Public Shared Function PatientBerlinPosDelete(ByVal longID As Long) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientBerlinPosDataSet
        Dim dtaLocal As New ptPatientBerlinPosDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longID)
            odtLocal.ptPatientBerlinPos(0).Delete()
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " DTO SQL Patient ESS "

    ''' <summary>
    ''' Loads the ESS history rows for one patient, showing any fill error in a message box.
    ''' </summary>
    Public Shared Function PatientESSGetDataset(ByVal longPatientID As Long) As DataSet
        Dim dtaLocal As vwPatientESSDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwPatientESSDataSet
            dtaLocal = New vwPatientESSDataAdapter
            dtaLocal.Fill(dstLocal, longPatientID)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds one dated ESS score for a patient, kept as a Decimal.
    ''' </summary>
    Public Shared Function PatientESSInsert(ByVal longPatientID As Long, ByVal decScore As Decimal, ByVal dtDate As DateTime) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientESSDataSet
        Dim dtaLocal As New ptPatientESSDataAdapter

        Try
            odtLocal.ptPatientESS.AddptPatientESSRow(longPatientID, decScore, dtDate)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Deletes a single ESS record by its own key; an unknown key returns False.
    ''' </summary>
    Public Shared Function PatientESSDelete(ByVal longID As Long) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientESSDataSet
        Dim dtaLocal As New ptPatientESSDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longID)
            odtLocal.ptPatientESS(0).Delete()
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

#End Region

#Region " Patient Therapy Info"
    ''' <summary>
    ''' Loads the dated therapy records for a patient, swallowing any fill error.
    ''' </summary>
    Public Shared Function PatientTherapyInfoGetDatasetByPatientID(ByVal longPatientID As Long) As DataSet
        Dim dtaLocal As vwPatientTherapyInfoDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwPatientTherapyInfoDataSet
            dtaLocal = New vwPatientTherapyInfoDataAdapter
            dtaLocal.Fill(dstLocal, longPatientID)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Passes a single due date to the lost-equipment view. Which equipment due dates count
    ''' relative to it is decided inside that view.
    ''' </summary>
    Public Shared Function PatientTherapyGetDatasetLostEquipment(ByVal dDueDate As Date) As DataSet
        Dim dtaLocal As vwPatientLostEquipmentDataAdapter
        Dim dstLocal As DataSet

        Try
            dstLocal = New vwPatientLostEquipmentDataSet
            dtaLocal = New vwPatientLostEquipmentDataAdapter
            dtaLocal.Fill(dstLocal, dDueDate)
        Catch ex As Exception

        End Try

        Return dstLocal
    End Function

    ''' <summary>
    ''' Adds one dated therapy review with twenty-one values, passed to the row constructor in
    ''' parameter order. ESS, AHI, pressure and compliance are Integers here, while the patient row
    ''' keeps ESS and AHI as Decimals. The equipment due date set here is what the lost-equipment
    ''' query searches on.
    ''' </summary>
    Public Shared Function PatientTherapyInfoInsert(ByVal longPatientID As Long, ByVal dPatientTherapyInfoDate As Date, ByVal intPatientTherapyInfoESS As Integer, _
            ByVal intPatientTherapyInfoAHI As Integer, ByVal strPatientTherapyBloodPressure As String, ByVal intPatientTherapyInfoPressure As Integer, _
            ByVal intPatientTherapyInfoCompliance As Integer, ByVal boolPatientTherapyInfoProblemLeak As Boolean, ByVal strPatientTherapyInfoSymptomReport As String, _
            ByVal strPatientTherapyCPAPSideEffects As String, ByVal strPatientTherapyTechnicalComment As String, ByVal strPatientTherapyPrescribedPressure As String, _
            ByVal strPatientTherapyMask As String, ByVal strPatientTherapyChinstrap As String, ByVal lngMachineID As Long, ByVal strPatientTherapyMachineSerial As String, _
            ByVal dPatientTherapyEquipmentDueDate As Date, ByVal lngHumidifierID As Long, ByVal decPatientTherapyPercentNights As Decimal, ByVal strPatientTherapyOutcome As String, _
            ByVal strPatientTherapyReviewingClinician As String _
            ) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientTherapyInfoDataSet
        Dim dtaLocal As New ptPatientTherapyInfoDataAdapter

        Try
            odtLocal.ptPatientTherapyInfo.AddptPatientTherapyInfoRow(longPatientID, dPatientTherapyInfoDate, _
                intPatientTherapyInfoESS, intPatientTherapyInfoAHI, strPatientTherapyBloodPressure, intPatientTherapyInfoPressure, intPatientTherapyInfoCompliance, boolPatientTherapyInfoProblemLeak, _
                strPatientTherapyInfoSymptomReport, strPatientTherapyCPAPSideEffects, strPatientTherapyTechnicalComment, strPatientTherapyPrescribedPressure, strPatientTherapyMask, _
                strPatientTherapyChinstrap, lngMachineID, strPatientTherapyMachineSerial, dPatientTherapyEquipmentDueDate, lngHumidifierID, decPatientTherapyPercentNights, _
                strPatientTherapyOutcome, strPatientTherapyReviewingClinician)
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Fills the therapy record by its own key and overwrites every column except the patient ID. A
    ''' review can therefore be corrected but not moved to another patient through this method.
    ''' </summary>
    Public Shared Function PatientTherapyInfoUpdate(ByVal longPatientTherapyInfoID As Long, ByVal dPatientTherapyInfoDate As Date, ByVal intPatientTherapyInfoESS As Integer, _
            ByVal intPatientTherapyInfoAHI As Integer, ByVal strPatientTherapyBloodPressure As String, ByVal intPatientTherapyInfoPressure As Integer, _
            ByVal intPatientTherapyInfoCompliance As Integer, ByVal boolPatientTherapyInfoProblemLeak As Boolean, ByVal strPatientTherapyInfoSymptomReport As String, _
            ByVal strPatientTherapyCPAPSideEffects As String, ByVal strPatientTherapyTechnicalComment As String, ByVal strPatientTherapyPrescribedPressure As String, _
            ByVal strPatientTherapyMask As String, ByVal strPatientTherapyChinstrap As String, ByVal lngMachineID As Long, ByVal strPatientTherapyMachineSerial As String, _
            ByVal dPatientTherapyEquipmentDueDate As Date, ByVal lngHumidifierID As Long, ByVal decPatientTherapyPercentNights As Decimal, ByVal strPatientTherapyOutcome As String, _
            ByVal strPatientTherapyReviewingClinician As String _
            ) As Boolean

        Dim tnsLocal As New DeklaritTransaction
        Dim odtLocal As New ptPatientTherapyInfoDataSet
        Dim dtaLocal As New ptPatientTherapyInfoDataAdapter

        Try
            dtaLocal.Fill(odtLocal, longPatientTherapyInfoID)
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyInfoDate = dPatientTherapyInfoDate
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyInfoESS = intPatientTherapyInfoESS
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyInfoAHI = intPatientTherapyInfoAHI
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyBloodPressure = strPatientTherapyBloodPressure
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyInfoPressure = intPatientTherapyInfoPressure
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyInfoCompliance = intPatientTherapyInfoCompliance
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyInfoProblemLeak = boolPatientTherapyInfoProblemLeak
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyInfoSymptomReport = strPatientTherapyInfoSymptomReport
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyCPAPSideEffects = strPatientTherapyCPAPSideEffects
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyTechnicalComment = strPatientTherapyTechnicalComment
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyPrescribedPressure = strPatientTherapyPrescribedPressure
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyMask = strPatientTherapyMask
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyChinstrap = strPatientTherapyChinstrap
            odtLocal.ptPatientTherapyInfo(0).MachineID = lngMachineID
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyMachineSerial = strPatientTherapyMachineSerial
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyEquipmentDueDate = dPatientTherapyEquipmentDueDate
            odtLocal.ptPatientTherapyInfo(0).HumidifierID = lngHumidifierID
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyPercentNights = decPatientTherapyPercentNights
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyOutcome = strPatientTherapyOutcome
            odtLocal.ptPatientTherapyInfo(0).PatientTherapyReviewingClinician = strPatientTherapyReviewingClinician
            dtaLocal.Update(odtLocal)
            tnsLocal.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            odtLocal.Dispose()
            tnsLocal.Dispose()
        End Try

    End Function
#End Region

#Region " Dataset for reports "

    ' Equipment report
    Public Shared Function ReportGetDatasetEquipmentByBrand() As DataSet
        ' Builds one row per machine with the number of therapy records that reference it. It
        ' shows an error in a message box and returns Nothing or a partly filled dataset on
        ' failure.
        Dim sqlConMain As New SqlConnection(DeKlaritPatientTracking.Configuration.ConnectionString)
        Dim dstMain As DataSet
        Dim sqlDaMain As SqlDataAdapter
        Dim sqlCmdMain As SqlCommand
        ' The correlated subquery counts therapy rows per machine. Because the outer query reads
        ' from ptMachine, machines never used still appear with a count of 0. For example, three
        ' therapy records naming a machine give Count 3. Rows come back sorted by machine name.
        Dim strSQL As String = "SELECT " & _
                               "m.MachineID, " & _
                               "m.MachineName, " & _
                               "(SELECT COUNT(t.MachineID) FROM ptPatientTherapyInfo t WHERE t.MachineID = m.MachineID) AS 'Count' " & _
                               "FROM ptMachine m " & _
                               "ORDER BY m.MachineName;"


        Try
            sqlConMain.Open()
            ' Create the SQL Command
            sqlCmdMain = New SqlCommand(strSQL, sqlConMain)
            ' Create the Adapter
            sqlDaMain = New SqlDataAdapter(sqlCmdMain)
            ' Create returning Dataset
            dstMain = New DataSet
            ' Fill the Dataset
            sqlDaMain.Fill(dstMain)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally releases the connection even when Open or Fill threw.
            sqlConMain.Close()
        End Try

        Return dstMain

    End Function
#End Region

End Class
