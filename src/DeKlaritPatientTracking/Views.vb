' The vw* and sLogon views: each a dataset whose table takes the view's columns, and an adapter
' whose Fill overloads filter it. Text filters on lists keep rows whose column contains the text
' (so "" keeps all); the By...Name/Description views, sLogon and ID filters match exactly;
' Boolean arguments match the active or show flag.

Namespace DeKlaritPatientTracking

#Region " Configurations "

    ''' <summary>
    ''' Pairs a dataset type with an adapter type for each database view: a caller creates the
    ''' dataset and the matching adapter, then calls the adapter's Fill to load the view's rows.
    ''' Every Fill does no work itself and hands the dataset, a space-separated filter specification
    ''' and the filter values to the inherited FillBy, with the values in the same order as the
    ''' names in the specification. A name with a trailing % is a contains-match, a bare name is an
    ''' exact match, and the one name ending in &lt; is a less-than comparison. Only the
    ''' patient-stage-by-ID adapter sets anything beyond the filter, an OrderBy assigned in its
    ''' constructor so it is in place before any Fill.
    ''' </summary>
    Public Class vwConfigurationsDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwConfigurationsDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' Each of the three strings narrows by containment, so Fill(ds, "", "", pcName) returns
        ''' every configuration row whose ConfigurationPC contains pcName, whatever its key or
        ''' value.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwConfigurationsDataSet, ByVal strConfigurationKey As String, ByVal strConfigurationValue As String,
                ByVal strConfigurationPC As String) As Integer
            ' The specification string and the argument list must stay in step: a column added to
            ' the specification needs its argument at the same position, or each later value is
            ' tested against the wrong column.
            Return FillBy(dataSet, "ConfigurationKey% ConfigurationValue% ConfigurationPC%", strConfigurationKey, strConfigurationValue, strConfigurationPC)
        End Function

    End Class

#End Region

#Region " Users "

    Public Class vwUsersDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwUsersDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' blnUserIsActive is an exact match on the flag, not an optional filter: passing False
        ''' returns only inactive users, so listing active and inactive users together takes two
        ''' fills.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwUsersDataSet, ByVal strUserName As String, ByVal strPrivilegeDescription As String,
                ByVal blnUserIsActive As Boolean) As Integer
            ' A user row is kept when its name contains strUserName, its privilege description
            ' contains strPrivilegeDescription and its flag equals blnUserIsActive; for example
            ' "ad", "" and True keep every active user whose name contains "ad".
            Return FillBy(dataSet, "UserName% PrivilegeDescription% UserIsActive", strUserName, strPrivilegeDescription, blnUserIsActive)
        End Function

    End Class

    ''' <summary>
    ''' The user with exactly this name and password, when the active flag matches too.
    ''' </summary>
    Public Class sLogonDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    ''' <summary>
    ''' Unlike the list adapters, no name in this specification carries %, so a partial user name or
    ''' password matches nothing.
    ''' </summary>
    Public Class sLogonDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' A row comes back only when all three values match, so an inactive user with the right
        ''' password yields an empty table, the same result as a wrong password.
        ''' </summary>
        Public Function Fill(ByVal dataSet As sLogonDataSet, ByVal strUserName As String, ByVal strUserPassword As String,
                ByVal blnUserIsActive As Boolean) As Integer
            Return FillBy(dataSet, "UserName UserPassword UserIsActive", strUserName, strUserPassword, blnUserIsActive)
        End Function

    End Class

#End Region

#Region " Privileges "

    Public Class vwPrivilegesDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPrivilegesDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' The description is the only filter, and there is no active flag on this view, so every
        ''' privilege whose description contains the text is returned.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwPrivilegesDataSet, ByVal strPrivilegeDescription As String) As Integer
            Return FillBy(dataSet, "PrivilegeDescription%", strPrivilegeDescription)
        End Function

    End Class

#End Region

#Region " Companies "

    Public Class vwCompaniesDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwCompaniesDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' The two flags test different things: CompanyIsActive tests the company and
        ''' CompanyTypeShow tests its type, so Fill(ds, "", "", "", True, False) keeps active
        ''' companies whose type is not shown.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwCompaniesDataSet, ByVal strCompanyCode As String, ByVal strCompanyName As String,
                ByVal strCompanyTypeName As String, ByVal blnCompanyIsActive As Boolean, ByVal blnCompanyTypeShow As Boolean) As Integer
            Return FillBy(dataSet, "CompanyCode% CompanyName% CompanyTypeName% CompanyIsActive CompanyTypeShow", strCompanyCode, strCompanyName, strCompanyTypeName, blnCompanyIsActive, blnCompanyTypeShow)
        End Function

    End Class

    Public Class vwCompanyTypesDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwCompanyTypesDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' The same CompanyTypeShow flag that the companies view filters on, tested here on the
        ''' type list itself.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwCompanyTypesDataSet, ByVal strCompanyTypeName As String, ByVal blnCompanyTypeShow As Boolean) As Integer
            Return FillBy(dataSet, "CompanyTypeName% CompanyTypeShow", strCompanyTypeName, blnCompanyTypeShow)
        End Function

    End Class

#End Region

#Region " Addresses "

    Public Class vwAddressTypesDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwAddressTypesDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' One text filter on the type name plus an exact match on the show flag; hidden types need
        ''' a separate fill with False.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwAddressTypesDataSet, ByVal strAddressTypeName As String, ByVal blnAddressTypeShow As Boolean) As Integer
            Return FillBy(dataSet, "AddressTypeName% AddressTypeShow", strAddressTypeName, blnAddressTypeShow)
        End Function

    End Class

    Public Class vwSuburbsDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwSuburbsDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' A single contains-filter on the suburb name, with no flag, so every suburb whose name
        ''' contains the text is loaded.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwSuburbsDataSet, ByVal strSuburbName As String) As Integer
            Return FillBy(dataSet, "SuburbName%", strSuburbName)
        End Function

    End Class

    Public Class vwcSuburbsDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwcSuburbsDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' Takes the same filter as vwSuburbsDataAdapter; the rows differ only by which view backs
        ''' the dataset.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwcSuburbsDataSet, ByVal strSuburbName As String) As Integer
            Return FillBy(dataSet, "SuburbName%", strSuburbName)
        End Function

    End Class

    Public Class vwPostcodesDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPostcodesDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' PostcodeNumber is matched as text, so "20" finds every postcode containing 20 anywhere,
        ''' such as 2000 and 3120.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwPostcodesDataSet, ByVal strPostcodeNumber As String) As Integer
            Return FillBy(dataSet, "PostcodeNumber%", strPostcodeNumber)
        End Function

    End Class

    Public Class vwStatesDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwStatesDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' A single contains-filter on the state name; there is no country argument, so states are
        ''' not narrowed by country here.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwStatesDataSet, ByVal strStateName As String) As Integer
            Return FillBy(dataSet, "StateName%", strStateName)
        End Function

    End Class

    Public Class vwCountriesDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwCountriesDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' Code and name are both contains-matches, applied together: a row must contain the code
        ''' text and the name text.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwCountriesDataSet, ByVal strCountryCode As String, ByVal strCountryName As String) As Integer
            Return FillBy(dataSet, "CountryCode% CountryName%", strCountryCode, strCountryName)
        End Function

    End Class

    Public Class vwAddressDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwAddressDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' An exact ID match rather than a text filter: it loads the address rows with this
        ''' CompanyID, and an ID that has no rows gives an empty table.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwAddressDataSet, ByVal intCompanyID As Integer) As Integer
            Return FillBy(dataSet, "CompanyID", intCompanyID)
        End Function

    End Class

#End Region

#Region " Salutations, Defaults, Status "

    Public Class vwSaluteDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwSaluteDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' A single contains-filter on the salutation name, with no flag.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwSaluteDataSet, ByVal strSalutationName As String) As Integer
            Return FillBy(dataSet, "SalutationName%", strSalutationName)
        End Function

    End Class

    Public Class vwDefaultsDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwDefaultsDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' A contains-match on DefaultKey, so a short key text can return several default rows;
        ''' callers that want one key must check the result.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwDefaultsDataSet, ByVal strDefaultKey As String) As Integer
            Return FillBy(dataSet, "DefaultKey%", strDefaultKey)
        End Function

    End Class

    Public Class vwStatusDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwStatusDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' A single contains-filter on the status name, with no flag.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwStatusDataSet, ByVal strStatusName As String) As Integer
            Return FillBy(dataSet, "StatusName%", strStatusName)
        End Function

    End Class

#End Region

#Region " Contacts "

    Public Class vwContactsDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwContactsDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' Code, first name and last name are all contains-matches; searching by last name alone
        ''' means passing "" for the other two.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwContactsDataSet, ByVal strContactCode As String, ByVal strContactFirstName As String,
                ByVal strContactLastName As String) As Integer
            Return FillBy(dataSet, "ContactCode% ContactFirstName% ContactLastName%", strContactCode, strContactFirstName, strContactLastName)
        End Function

    End Class

    Public Class vwcContactsDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwcContactsDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' An exact CompanyID match, taken as Long here while the address adapter takes Integer;
        ''' both reach FillBy as the single value for CompanyID.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwcContactsDataSet, ByVal lngCompanyID As Long) As Integer
            Return FillBy(dataSet, "CompanyID", lngCompanyID)
        End Function

    End Class

#End Region

#Region " Licenses "

    Public Class vwLicensesDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwLicensesDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' Key and value are both contains-matches, so a partial key can return several license
        ''' rows.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwLicensesDataSet, ByVal strLicenseKey As String, ByVal strLicenseValue As String) As Integer
            Return FillBy(dataSet, "LicenseKey% LicenseValue%", strLicenseKey, strLicenseValue)
        End Function

    End Class

#End Region

#Region " Departments "

    Public Class vwDepartmentDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwDepartmentDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' Code and name are contains-matches, and the active flag is an exact match, so inactive
        ''' departments need a separate fill.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwDepartmentDataSet, ByVal strDepartmentCode As String, ByVal strDepartmentName As String,
                ByVal blnDepartmentIsActive As Boolean) As Integer
            Return FillBy(dataSet, "DepartmentCode% DepartmentName% DepartmentIsActive", strDepartmentCode, strDepartmentName, blnDepartmentIsActive)
        End Function

    End Class

#End Region

#Region " Attachments "

    ''' <summary>
    ''' The attachments of one contact (ForeignID is the contact's ID).
    ''' </summary>
    Public Class vwAttachmentDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwAttachmentDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' One exact-match filter with no flag, so every attachment row carrying this ForeignID is
        ''' loaded.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwAttachmentDataSet, ByVal intForeignID As Integer) As Integer
            Return FillBy(dataSet, "ForeignID", intForeignID)
        End Function

    End Class

    Public Class vwAttachmentTypeDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwAttachmentTypeDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' The description is a contains-match and the active flag an exact match, as in the other
        ''' type lists.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwAttachmentTypeDataSet, ByVal strAttachmentTypeDescription As String, ByVal blnAttachmentTypeIsActive As Boolean) As Integer
            Return FillBy(dataSet, "AttachmentTypeDescription% AttachmentTypeIsActive", strAttachmentTypeDescription, blnAttachmentTypeIsActive)
        End Function

    End Class

#End Region

#Region " Patients "

    Public Class vwPatientDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPatientDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' Six filters applied together; for example "", "Sm", "", "", "", True keeps active
        ''' patients whose last name contains "Sm" at any stage, outcome and site.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwPatientDataSet, ByVal strPatientFirstName As String, ByVal strPatientLastName As String,
                ByVal strPatientCurrentStage As String, ByVal strPatientCurrentStageOutcome As String, ByVal strSiteDescription As String,
                ByVal blnPatientIsActive As Boolean) As Integer
            Return FillBy(dataSet, "PatientFirstName% PatientLastName% PatientCurrentStage% PatientCurrentStageOutcome% SiteDescription% PatientIsActive", strPatientFirstName, strPatientLastName, strPatientCurrentStage, strPatientCurrentStageOutcome, strSiteDescription, blnPatientIsActive)
        End Function

    End Class

    Public Class vwPatientStageDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPatientStageDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' The same filter as the patient view, less the stage and outcome columns.
        ''' </summary>
        Public Function Fill(ByVal dataSet As vwPatientStageDataSet, ByVal strPatientFirstName As String, ByVal strPatientLastName As String,
                ByVal strSiteDescription As String, ByVal blnPatientIsActive As Boolean) As Integer
            Return FillBy(dataSet, "PatientFirstName% PatientLastName% SiteDescription% PatientIsActive", strPatientFirstName, strPatientLastName, strSiteDescription, blnPatientIsActive)
        End Function

    End Class

    ''' <summary>
    ''' One patient's stages, newest first: row 0 is the current stage.
    ''' </summary>
    Public Class vwPatientStageByPatientIDDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPatientStageByPatientIDDataAdapter
        Inherits DeklaritDataAdapter

        ''' <summary>
        ''' Set in the constructor so the order applies to the first Fill. The ID tie-break matters
        ''' when two stages share a date: stages 7 and 9 with the same date put 9 in row 0.
        ''' </summary>
        Public Sub New()
            OrderBy = "PatientStageDate DESC, PatientStageID DESC"
        End Sub

        Public Function Fill(ByVal dataSet As vwPatientStageByPatientIDDataSet, ByVal intPatientID As Integer) As Integer
            ' An exact PatientID match; a patient with no stages yields an empty table, so a
            ' caller must check the row count before reading row 0.
            Return FillBy(dataSet, "PatientID", intPatientID)
        End Function

    End Class

#End Region

#Region " Sites, Stages, Outcomes "

    Public Class vwSiteDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwSiteDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwSiteDataSet, ByVal strSiteDescription As String, ByVal blnSiteIsActive As Boolean) As Integer
            ' The description is a contains-match and the flag an exact match, so this suits list
            ' screens rather than lookups.
            Return FillBy(dataSet, "SiteDescription% SiteIsActive", strSiteDescription, blnSiteIsActive)
        End Function

    End Class

    Public Class vwSiteBySiteDescriptionDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwSiteBySiteDescriptionDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwSiteBySiteDescriptionDataSet, ByVal strSiteDescription As String) As Integer
            ' An exact match, not containment: "Main" finds a site named Main but not Main North,
            ' which suits checking whether a description already exists.
            Return FillBy(dataSet, "SiteDescription", strSiteDescription)
        End Function

    End Class

    Public Class vwStageDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwStageDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwStageDataSet, ByVal strStageDescription As String, ByVal blnStageIsActive As Boolean) As Integer
            ' The stage list filter: a contains-match on the description plus the active flag.
            Return FillBy(dataSet, "StageDescription% StageIsActive", strStageDescription, blnStageIsActive)
        End Function

    End Class

    Public Class vwStageByStageDescriptionDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwStageByStageDescriptionDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwStageByStageDescriptionDataSet, ByVal strStageDescription As String) As Integer
            ' An exact description match, paired with the contains-based stage list above in the
            ' same way as the site adapters.
            Return FillBy(dataSet, "StageDescription", strStageDescription)
        End Function

    End Class

    Public Class vwOutcomeDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwOutcomeDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwOutcomeDataSet, ByVal blnOutcomeIsActive As Boolean) As Integer
            ' Only the active flag filters this view, so every outcome with that flag value is
            ' loaded, whatever its description.
            Return FillBy(dataSet, "OutcomeIsActive", blnOutcomeIsActive)
        End Function

    End Class

    Public Class vwOutcomeByOutcomeNameDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwOutcomeByOutcomeNameDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwOutcomeByOutcomeNameDataSet, ByVal strOutcomeDescription As String) As Integer
            ' An exact OutcomeDescription match, so case and spacing as stored decide whether a
            ' row is found.
            Return FillBy(dataSet, "OutcomeDescription", strOutcomeDescription)
        End Function

    End Class

#End Region

#Region " Machines, Humidifiers "

    Public Class vwMachineDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwMachineDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwMachineDataSet, ByVal blnMachineActive As Boolean) As Integer
            ' The flag is the only filter; a True call leaves out inactive machines entirely.
            Return FillBy(dataSet, "MachineActive", blnMachineActive)
        End Function

    End Class

    Public Class vwMachineByMachineNameDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwMachineByMachineNameDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwMachineByMachineNameDataSet, ByVal strMachineName As String) As Integer
            ' An exact MachineName match, the lookup counterpart of the flag-only machine list.
            Return FillBy(dataSet, "MachineName", strMachineName)
        End Function

    End Class

    Public Class vwHumidifierDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwHumidifierDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwHumidifierDataSet, ByVal blnHumidifierActive As Boolean) As Integer
            ' The flag is the only filter, mirroring the machine list.
            Return FillBy(dataSet, "HumidifierActive", blnHumidifierActive)
        End Function

    End Class

    Public Class vwHumidifierByHumidifierNameDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwHumidifierByHumidifierNameDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwHumidifierByHumidifierNameDataSet, ByVal strHumidifierName As String) As Integer
            ' An exact HumidifierName match, the lookup counterpart of the humidifier list.
            Return FillBy(dataSet, "HumidifierName", strHumidifierName)
        End Function

    End Class

#End Region

#Region " Score histories "

    Public Class vwPatientBMIDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPatientBMIDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwPatientBMIDataSet, ByVal lngPatientID As Long) As Integer
            ' An exact PatientID match with no ordering set on this adapter, so rows come in
            ' whatever order FillBy gives.
            Return FillBy(dataSet, "PatientID", lngPatientID)
        End Function

    End Class

    Public Class vwPatientAHIDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPatientAHIDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwPatientAHIDataSet, ByVal lngPatientID As Long) As Integer
            ' The same single PatientID filter as the BMI history, taken as Long.
            Return FillBy(dataSet, "PatientID", lngPatientID)
        End Function

    End Class

    Public Class vwPatientBerlinPosDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPatientBerlinPosDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwPatientBerlinPosDataSet, ByVal lngPatientID As Long) As Integer
            ' The same single PatientID filter as the other score histories.
            Return FillBy(dataSet, "PatientID", lngPatientID)
        End Function

    End Class

    Public Class vwPatientESSDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPatientESSDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwPatientESSDataSet, ByVal lngPatientID As Long) As Integer
            ' The same single PatientID filter as the other score histories.
            Return FillBy(dataSet, "PatientID", lngPatientID)
        End Function

    End Class

#End Region

#Region " Therapy visits "

    Public Class vwPatientTherapyInfoDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPatientTherapyInfoDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwPatientTherapyInfoDataSet, ByVal lngPatientID As Long) As Integer
            ' An exact PatientID match with no date or flag filter, so every therapy row for the
            ' patient is loaded.
            Return FillBy(dataSet, "PatientID", lngPatientID)
        End Function

    End Class

    ''' <summary>
    ''' Loaned equipment whose due date is before the given date.
    ''' </summary>
    Public Class vwPatientLostEquipmentDataSet
        Inherits DeklaritDataSet(Of DataTable)
    End Class

    Public Class vwPatientLostEquipmentDataAdapter
        Inherits DeklaritDataAdapter

        Public Function Fill(ByVal dataSet As vwPatientLostEquipmentDataSet, ByVal dPatientTherapyEquipmentDueDate As Date) As Integer
            ' The < suffix makes the comparison strict: equipment due on exactly the given date is
            ' left out, so a caller that wants it included passes the next day.
            Return FillBy(dataSet, "PatientTherapyEquipmentDueDate<", dPatientTherapyEquipmentDueDate)
        End Function

    End Class

#End Region

End Namespace
