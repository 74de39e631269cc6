' Holds process-wide values as public fields of a Friend module, so any code in this assembly can
' read or set them without passing them along. In the shown code, Main reads gResult after the
' login dialog closes to decide whether the program starts, and LogError stamps each logged error
' row with gUserID.
Imports System

' ******************************************************************************
' * Module used to define global variables throughout the system
' * dll.
' ******************************************************************************

Friend Module ApplicationVariables
    ''' <summary>
    ''' Main treats a value of zero or less as a failed or cancelled login; as an Integer field it
    ''' starts at 0 until set.
    ''' </summary>
    Public gResult As Integer
    Public gUserID As Integer
    Public gSalutationID As Integer
    Public gDepartmentID As Integer
    Public gCompanyTypeID As Integer
    Public gPrivilegeID As Integer
    Public gDefaultID As Integer
    Public gAttachmentTypeID As Integer
    Public gAttachmentForeignID As Integer
    Public gAttachmentID As Integer

    Public gstrSavePathKey As String

    Public gConfigurationKey As String

    Public gCompanyID As Integer
    Public gContactPicture As Byte()
    Public gAddressID As Integer
    Public gContactID As Integer

    Public gLicRequested As Boolean
    Public gTrial As String

    Public gAddressTypeID As Integer
    Public gCompanyType As String
    Public gSuburbID As Integer
    Public gPostcodeID As Integer
    Public gStateID As Integer
    Public gCountryID As Integer

    Public gJobID As Integer
    Public gJobUpdate As Boolean
    Public gJobType As String
    Public gConstructionCodeID As Integer

    Public gPatientID As Long
    Public gSiteID As Long

    Public gStageID As Long
    Public gOutcomeID As Long
    Public gMachineID As Long
    Public gHumidifierID As Long

End Module
