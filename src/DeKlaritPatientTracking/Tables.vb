' The x* tables: each a typed dataset, table and row, and an adapter that reads by key and writes
' back with Update.

Namespace DeKlaritPatientTracking

#Region " Configurations "

    ''' <summary>
    ''' The dataset type is bound to the table type through its generic argument. Callers create it,
    ''' hand it to xConfigurationsDataAdapter.Fill, then read the loaded rows through the typed
    ''' xConfigurations property.
    ''' </summary>
    Public Class xConfigurationsDataSet
        Inherits DeklaritDataSet(Of xConfigurationsDataTable)

        ''' <summary>
        ''' Exposes the base class's Table under this table's own name. It is typed as
        ''' xConfigurationsDataTable, so callers get AddxConfigurationsRow without a cast.
        ''' </summary>
        Public ReadOnly Property xConfigurations() As xConfigurationsDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Binds the generic table base to xConfigurationsRow, so its rows are of that type. It also
    ''' supplies the column list that every name used in xConfigurationsRow must match.
    ''' </summary>
    Public Class xConfigurationsDataTable
        Inherits DeklaritDataTable(Of xConfigurationsRow)

        Public Sub New()
            ' The schema is one string of "Name Type" pairs separated by commas, here four
            ' columns. AddRow below fills them from the second column on, and the row properties
            ' look them up by these exact names.
            MyBase.New("ConfigurationID Int32, ConfigurationKey String, ConfigurationValue String, ConfigurationPC String")
        End Sub

        ''' <summary>
        ''' Arguments line up with the schema after ConfigurationID, which is never passed. For
        ''' example, ("Theme", "Dark", "PC1") gives ConfigurationKey "Theme", ConfigurationValue
        ''' "Dark" and ConfigurationPC "PC1".
        ''' </summary>
        Public Sub AddxConfigurationsRow(ByVal strConfigurationKey As String, ByVal strConfigurationValue As String, ByVal strConfigurationPC As String)
            AddRow(strConfigurationKey, strConfigurationValue, strConfigurationPC)
        End Sub

    End Class

    ''' <summary>
    ''' Only ConfigurationValue and ConfigurationPC have typed properties. ConfigurationID and
    ''' ConfigurationKey exist in the schema but are reached only through whatever the base row
    ''' offers.
    ''' </summary>
    Public Class xConfigurationsRow
        Inherits DeklaritRow

        ''' <summary>
        ''' DataRowBuilder is created by System.Data's DataTable, not by user code. Rows of this
        ''' type therefore come from the table, and Friend also keeps the constructor out of other
        ''' assemblies.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Reads and writes by column name, not position. The literal must equal
        ''' "ConfigurationValue" in the table's schema string, and a spelling change on either side
        ''' is not caught at compile time.
        ''' </summary>
        Public Property ConfigurationValue() As String
            Get
                Return GetColumn(Of String)("ConfigurationValue")
            End Get
            Set(ByVal value As String)
                SetColumn("ConfigurationValue", value)
            End Set
        End Property

        ''' <summary>
        ''' Same name-keyed access as ConfigurationValue. The getter's type argument String matches
        ''' the String type declared for ConfigurationPC in the schema.
        ''' </summary>
        Public Property ConfigurationPC() As String
            Get
                Return GetColumn(Of String)("ConfigurationPC")
            End Get
            Set(ByVal value As String)
                SetColumn("ConfigurationPC", value)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Adds one keyed Fill to DeklaritTableAdapter. Writing back, and anything else, comes from the
    ''' base class.
    ''' </summary>
    Public Class xConfigurationsDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Unlike most adapters here, this one filters on a String column, ConfigurationKey, not on
        ''' the Int32 ID. Fill(ds, "Theme") becomes FillBy(ds, "ConfigurationKey", "Theme"), and
        ''' FillBy's Integer result is returned unchanged.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xConfigurationsDataSet, ByVal strConfigurationKey As String) As Integer
            Return FillBy(dataSet, "ConfigurationKey", strConfigurationKey)
        End Function

    End Class

#End Region

#Region " Users "

    ''' <summary>
    ''' Typed dataset for xUsersDataTable. Load it with xUsersDataAdapter.Fill and read it through
    ''' xUsers.
    ''' </summary>
    Public Class xUsersDataSet
        Inherits DeklaritDataSet(Of xUsersDataTable)

        Public ReadOnly Property xUsers() As xUsersDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xUsersDataTable
        Inherits DeklaritDataTable(Of xUsersRow)

        Public Sub New()
            ' Five columns. PrivilegeID shares its name with the first column of
            ' xPrivilegesDataTable, but these classes declare no relation between the two tables.
            MyBase.New("UserID Int32, UserName String, UserPassword String, UserIsActive Boolean, PrivilegeID Int32")
        End Sub

        ''' <summary>
        ''' Four arguments fill the four columns after UserID, in schema order. For example, ("ann",
        ''' "pw", True, 2) sets UserName, UserPassword, UserIsActive = True and PrivilegeID = 2.
        ''' </summary>
        Public Sub AddxUsersRow(ByVal strUserName As String, ByVal strUserPassword As String, ByVal blnUserIsActive As Boolean,
                ByVal intPrivilegeID As Integer)
            AddRow(strUserName, strUserPassword, blnUserIsActive, intPrivilegeID)
        End Sub

    End Class

    ''' <summary>
    ''' Typed row with properties for every column except UserID. Each property maps a CLR type to
    ''' the schema type: String to String, Boolean to Boolean, Integer to Int32.
    ''' </summary>
    Public Class xUsersRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property UserName() As String
            Get
                Return GetColumn(Of String)("UserName")
            End Get
            Set(ByVal value As String)
                SetColumn("UserName", value)
            End Set
        End Property

        Public Property UserPassword() As String
            Get
                Return GetColumn(Of String)("UserPassword")
            End Get
            Set(ByVal value As String)
                SetColumn("UserPassword", value)
            End Set
        End Property

        ''' <summary>
        ''' GetColumn(Of Boolean) matches the Boolean type given for UserIsActive in the schema
        ''' string. Changing one type without the other makes the getter's type argument disagree
        ''' with the column.
        ''' </summary>
        Public Property UserIsActive() As Boolean
            Get
                Return GetColumn(Of Boolean)("UserIsActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("UserIsActive", value)
            End Set
        End Property

        ''' <summary>
        ''' Integer here corresponds to the Int32 declared for PrivilegeID in the schema.
        ''' </summary>
        Public Property PrivilegeID() As Integer
            Get
                Return GetColumn(Of Integer)("PrivilegeID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("PrivilegeID", value)
            End Set
        End Property

    End Class

    Public Class xUsersDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Loads by the integer UserID, the schema's first column. FillBy receives the column name
        ''' as a literal, so it must stay in step with the table's schema string.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xUsersDataSet, ByVal intUserID As Integer) As Integer
            Return FillBy(dataSet, "UserID", intUserID)
        End Function

    End Class

#End Region

#Region " Privileges "

    ''' <summary>
    ''' Typed dataset for xPrivilegesDataTable, read through xPrivileges after a Fill.
    ''' </summary>
    Public Class xPrivilegesDataSet
        Inherits DeklaritDataSet(Of xPrivilegesDataTable)

        Public ReadOnly Property xPrivileges() As xPrivilegesDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xPrivilegesDataTable
        Inherits DeklaritDataTable(Of xPrivilegesRow)

        Public Sub New()
            ' Three columns, two of them Int32. PrivilegeID is the key that Fill filters on, and
            ' PrivilegeLevel is a separate number that this class does not tie to the ID.
            MyBase.New("PrivilegeID Int32, PrivilegeLevel Int32, PrivilegeDescription String")
        End Sub

        ''' <summary>
        ''' Only level and description are passed, in that schema order. For example, (10, "Admin")
        ''' sets PrivilegeLevel 10 and PrivilegeDescription "Admin".
        ''' </summary>
        Public Sub AddxPrivilegesRow(ByVal intPrivilegeLevel As Integer, ByVal strPrivilegeDescription As String)
            AddRow(intPrivilegeLevel, strPrivilegeDescription)
        End Sub

    End Class

    Public Class xPrivilegesRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Integer property backed by the Int32 PrivilegeLevel column, looked up by name.
        ''' </summary>
        Public Property PrivilegeLevel() As Integer
            Get
                Return GetColumn(Of Integer)("PrivilegeLevel")
            End Get
            Set(ByVal value As Integer)
                SetColumn("PrivilegeLevel", value)
            End Set
        End Property

        Public Property PrivilegeDescription() As String
            Get
                Return GetColumn(Of String)("PrivilegeDescription")
            End Get
            Set(ByVal value As String)
                SetColumn("PrivilegeDescription", value)
            End Set
        End Property

    End Class

    Public Class xPrivilegesDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Loads by PrivilegeID, the same column name that xUsersRow.PrivilegeID holds values for.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xPrivilegesDataSet, ByVal intPrivilegeID As Integer) As Integer
            Return FillBy(dataSet, "PrivilegeID", intPrivilegeID)
        End Function

    End Class

#End Region

#Region " Companies "

    ''' <summary>
    ''' Typed dataset for xCompaniesDataTable, exposed through xCompanies.
    ''' </summary>
    Public Class xCompaniesDataSet
        Inherits DeklaritDataSet(Of xCompaniesDataTable)

        Public ReadOnly Property xCompanies() As xCompaniesDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xCompaniesDataTable
        Inherits DeklaritDataTable(Of xCompaniesRow)

        Public Sub New()
            ' Nine columns, including a DateTime, CompanyDateCreated. AddxCompaniesRow supplies
            ' all of them except CompanyID, but the row class below has no typed property for
            ' CompanyDateCreated.
            MyBase.New("CompanyID Int32, CompanyCode String, CompanyName String, CompanyABN String, CompanyDateCreated DateTime, CompanyIsActive Boolean, CompanyNote String, CompanyTypeID Int32, CompanyWebsite String")
        End Sub

        ''' <summary>
        ''' Eight arguments, in schema order from CompanyCode to CompanyWebsite. The Date argument
        ''' lands in the DateTime column CompanyDateCreated, the fourth argument.
        ''' </summary>
        Public Sub AddxCompaniesRow(ByVal strCompanyCode As String, ByVal strCompanyName As String, ByVal strCompanyABN As String,
                ByVal dCompanyDateCreated As Date, ByVal blnCompanyIsActive As Boolean, ByVal strCompanyNote As String,
                ByVal intCompanyTypeID As Integer, ByVal strCompanyWebsite As String)
            AddRow(strCompanyCode, strCompanyName, strCompanyABN, dCompanyDateCreated, blnCompanyIsActive, strCompanyNote,
                    intCompanyTypeID, strCompanyWebsite)
        End Sub

    End Class

    ''' <summary>
    ''' Seven typed properties cover every schema column except CompanyID and CompanyDateCreated.
    ''' Property order here does not matter, because each one looks up its column by name.
    ''' </summary>
    Public Class xCompaniesRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property CompanyCode() As String
            Get
                Return GetColumn(Of String)("CompanyCode")
            End Get
            Set(ByVal value As String)
                SetColumn("CompanyCode", value)
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return GetColumn(Of String)("CompanyName")
            End Get
            Set(ByVal value As String)
                SetColumn("CompanyName", value)
            End Set
        End Property

        Public Property CompanyABN() As String
            Get
                Return GetColumn(Of String)("CompanyABN")
            End Get
            Set(ByVal value As String)
                SetColumn("CompanyABN", value)
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag read by name. Its position among the properties has no effect on storage,
        ''' unlike argument order in AddxCompaniesRow.
        ''' </summary>
        Public Property CompanyIsActive() As Boolean
            Get
                Return GetColumn(Of Boolean)("CompanyIsActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("CompanyIsActive", value)
            End Set
        End Property

        Public Property CompanyNote() As String
            Get
                Return GetColumn(Of String)("CompanyNote")
            End Get
            Set(ByVal value As String)
                SetColumn("CompanyNote", value)
            End Set
        End Property

        ''' <summary>
        ''' CompanyTypeID shares its name with the key column of xCompanyTypesDataTable. No link
        ''' between the tables is declared in these classes.
        ''' </summary>
        Public Property CompanyTypeID() As Integer
            Get
                Return GetColumn(Of Integer)("CompanyTypeID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("CompanyTypeID", value)
            End Set
        End Property

        Public Property CompanyWebsite() As String
            Get
                Return GetColumn(Of String)("CompanyWebsite")
            End Get
            Set(ByVal value As String)
                SetColumn("CompanyWebsite", value)
            End Set
        End Property

    End Class

    Public Class xCompaniesDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Loads by the integer CompanyID, the first schema column.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xCompaniesDataSet, ByVal intCompanyID As Integer) As Integer
            Return FillBy(dataSet, "CompanyID", intCompanyID)
        End Function

    End Class

    ''' <summary>
    ''' Typed dataset for xCompanyTypesDataTable, exposed through xCompanyTypes.
    ''' </summary>
    Public Class xCompanyTypesDataSet
        Inherits DeklaritDataSet(Of xCompanyTypesDataTable)

        Public ReadOnly Property xCompanyTypes() As xCompanyTypesDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xCompanyTypesDataTable
        Inherits DeklaritDataTable(Of xCompanyTypesRow)

        Public Sub New()
            ' Three columns. Only CompanyTypeName gets a typed property, and CompanyTypeShow is
            ' written through AddxCompanyTypesRow but has no property of its own.
            MyBase.New("CompanyTypeID Int32, CompanyTypeName String, CompanyTypeShow Boolean")
        End Sub

        ''' <summary>
        ''' For example, ("Clinic", True) sets CompanyTypeName "Clinic" and CompanyTypeShow True.
        ''' CompanyTypeID is not passed.
        ''' </summary>
        Public Sub AddxCompanyTypesRow(ByVal strCompanyTypeName As String, ByVal blnCompanyTypeShow As Boolean)
            AddRow(strCompanyTypeName, blnCompanyTypeShow)
        End Sub

    End Class

    Public Class xCompanyTypesRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The single typed property of this row. Other columns are not reachable through members
        ''' declared in this class.
        ''' </summary>
        Public Property CompanyTypeName() As String
            Get
                Return GetColumn(Of String)("CompanyTypeName")
            End Get
            Set(ByVal value As String)
                SetColumn("CompanyTypeName", value)
            End Set
        End Property

    End Class

    Public Class xCompanyTypesDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As xCompanyTypesDataSet, ByVal intCompanyTypeID As Integer) As Integer
            ' Loads by CompanyTypeID, the value that xCompaniesRow.CompanyTypeID carries.
            Return FillBy(dataSet, "CompanyTypeID", intCompanyTypeID)
        End Function

    End Class

#End Region

#Region " Addresses "

    ''' <summary>
    ''' Typed dataset for xAddressTypesDataTable, exposed through xAddressTypes.
    ''' </summary>
    Public Class xAddressTypesDataSet
        Inherits DeklaritDataSet(Of xAddressTypesDataTable)

        Public ReadOnly Property xAddressTypes() As xAddressTypesDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xAddressTypesDataTable
        Inherits DeklaritDataTable(Of xAddressTypesRow)

        Public Sub New()
            ' Same three-column shape as xCompanyTypesDataTable (ID, Name, Show). Here, unlike
            ' there, the row exposes both the name and the Show flag.
            MyBase.New("AddressTypeID Int32, AddressTypeName String, AddressTypeShow Boolean")
        End Sub

        ''' <summary>
        ''' Name then flag, matching schema order after AddressTypeID.
        ''' </summary>
        Public Sub AddxAddressTypesRow(ByVal strAddressTypeName As String, ByVal blnAddressTypeShow As Boolean)
            AddRow(strAddressTypeName, blnAddressTypeShow)
        End Sub

    End Class

    Public Class xAddressTypesRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AddressTypeName() As String
            Get
                Return GetColumn(Of String)("AddressTypeName")
            End Get
            Set(ByVal value As String)
                SetColumn("AddressTypeName", value)
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag backed by the Boolean AddressTypeShow column.
        ''' </summary>
        Public Property AddressTypeShow() As Boolean
            Get
                Return GetColumn(Of Boolean)("AddressTypeShow")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("AddressTypeShow", value)
            End Set
        End Property

    End Class

    Public Class xAddressTypesDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Loads by AddressTypeID, the value that xAddressesRow.AddressTypeID holds.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xAddressTypesDataSet, ByVal intAddressTypeID As Integer) As Integer
            Return FillBy(dataSet, "AddressTypeID", intAddressTypeID)
        End Function

    End Class

    ''' <summary>
    ''' Typed dataset for xSuburbsDataTable, exposed through xSuburbs.
    ''' </summary>
    Public Class xSuburbsDataSet
        Inherits DeklaritDataSet(Of xSuburbsDataTable)

        Public ReadOnly Property xSuburbs() As xSuburbsDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xSuburbsDataTable
        Inherits DeklaritDataTable(Of xSuburbsRow)

        Public Sub New()
            ' Two columns: the integer key and a String name.
            MyBase.New("SuburbID Int32, SuburbName String")
        End Sub

        ''' <summary>
        ''' Takes only SuburbName. SuburbID is left out, as every Add method in this namespace
        ''' leaves out its table's first column.
        ''' </summary>
        Public Sub AddxSuburbsRow(ByVal strSuburbName As String)
            AddRow(strSuburbName)
        End Sub

    End Class

    Public Class xSuburbsRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The one non-key column, read and written by its schema name.
        ''' </summary>
        Public Property SuburbName() As String
            Get
                Return GetColumn(Of String)("SuburbName")
            End Get
            Set(ByVal value As String)
                SetColumn("SuburbName", value)
            End Set
        End Property

    End Class

    Public Class xSuburbsDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Loads by SuburbID, matched against xAddressesRow.SuburbID values by callers, not by
        ''' these classes.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xSuburbsDataSet, ByVal intSuburbID As Integer) As Integer
            Return FillBy(dataSet, "SuburbID", intSuburbID)
        End Function

    End Class

    ''' <summary>
    ''' Typed dataset for xPostcodesDataTable, exposed through xPostcodes.
    ''' </summary>
    Public Class xPostcodesDataSet
        Inherits DeklaritDataSet(Of xPostcodesDataTable)

        Public ReadOnly Property xPostcodes() As xPostcodesDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xPostcodesDataTable
        Inherits DeklaritDataTable(Of xPostcodesRow)

        Public Sub New()
            ' PostcodeNumber is declared as String, not Int32, so values are kept exactly as text.
            ' That includes any leading zeros.
            MyBase.New("PostcodeID Int32, PostcodeNumber String")
        End Sub

        ''' <summary>
        ''' For example, ("0800") stores the text "0800" unchanged in PostcodeNumber.
        ''' </summary>
        Public Sub AddxPostcodesRow(ByVal strPostcodeNumber As String)
            AddRow(strPostcodeNumber)
        End Sub

    End Class

    Public Class xPostcodesRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Returns String because the schema declares PostcodeNumber as String.
        ''' </summary>
        Public Property PostcodeNumber() As String
            Get
                Return GetColumn(Of String)("PostcodeNumber")
            End Get
            Set(ByVal value As String)
                SetColumn("PostcodeNumber", value)
            End Set
        End Property

    End Class

    Public Class xPostcodesDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Loads by the integer PostcodeID, not by the postcode text.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xPostcodesDataSet, ByVal intPostcodeID As Integer) As Integer
            Return FillBy(dataSet, "PostcodeID", intPostcodeID)
        End Function

    End Class

    ''' <summary>
    ''' Typed dataset for xStatesDataTable, exposed through xStates.
    ''' </summary>
    Public Class xStatesDataSet
        Inherits DeklaritDataSet(Of xStatesDataTable)

        Public ReadOnly Property xStates() As xStatesDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xStatesDataTable
        Inherits DeklaritDataTable(Of xStatesRow)

        Public Sub New()
            ' Two columns, key and name, the same shape as suburbs and postcodes.
            MyBase.New("StateID Int32, StateName String")
        End Sub

        ''' <summary>
        ''' Passes only StateName. StateID is not an argument.
        ''' </summary>
        Public Sub AddxStatesRow(ByVal strStateName As String)
            AddRow(strStateName)
        End Sub

    End Class

    Public Class xStatesRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property StateName() As String
            Get
                Return GetColumn(Of String)("StateName")
            End Get
            Set(ByVal value As String)
                SetColumn("StateName", value)
            End Set
        End Property

    End Class

    Public Class xStatesDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Loads by StateID, the value that xAddressesRow.StateID holds.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xStatesDataSet, ByVal intStateID As Integer) As Integer
            Return FillBy(dataSet, "StateID", intStateID)
        End Function

    End Class

    ''' <summary>
    ''' Typed dataset for xCountriesDataTable, exposed through xCountries.
    ''' </summary>
    Public Class xCountriesDataSet
        Inherits DeklaritDataSet(Of xCountriesDataTable)

        Public ReadOnly Property xCountries() As xCountriesDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xCountriesDataTable
        Inherits DeklaritDataTable(Of xCountriesRow)

        Public Sub New()
            ' Three columns: the integer key, then two Strings, CountryCode and CountryName.
            MyBase.New("CountryID Int32, CountryCode String, CountryName String")
        End Sub

        ''' <summary>
        ''' Code comes before name, the same order as the schema. Swapping the arguments would put
        ''' each value in the other column with no type error, since both are String.
        ''' </summary>
        Public Sub AddxCountriesRow(ByVal strCountryCode As String, ByVal strCountryName As String)
            AddRow(strCountryCode, strCountryName)
        End Sub

    End Class

    Public Class xCountriesRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Name-keyed access to the CountryCode column.
        ''' </summary>
        Public Property CountryCode() As String
            Get
                Return GetColumn(Of String)("CountryCode")
            End Get
            Set(ByVal value As String)
                SetColumn("CountryCode", value)
            End Set
        End Property

        Public Property CountryName() As String
            Get
                Return GetColumn(Of String)("CountryName")
            End Get
            Set(ByVal value As String)
                SetColumn("CountryName", value)
            End Set
        End Property

    End Class

    Public Class xCountriesDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Loads by the integer CountryID, not by CountryCode.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xCountriesDataSet, ByVal intCountryID As Integer) As Integer
            Return FillBy(dataSet, "CountryID", intCountryID)
        End Function

    End Class

    ''' <summary>
    ''' Typed dataset for xAddressesDataTable, exposed through xAddresses.
    ''' </summary>
    Public Class xAddressesDataSet
        Inherits DeklaritDataSet(Of xAddressesDataTable)

        Public ReadOnly Property xAddresses() As xAddressesDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xAddressesDataTable
        Inherits DeklaritDataTable(Of xAddressesRow)

        Public Sub New()
            ' Nine columns: two text lines and six Int32 columns. The Int32 column names match the
            ' key columns of the address type, suburb, state, postcode, country and company
            ' tables.
            MyBase.New("AddressID Int32, AddressLine1 String, AddressLine2 String, AddressTypeID Int32, SuburbID Int32, StateID Int32, PostcodeID Int32, CountryID Int32, CompanyID Int32")
        End Sub

        ''' <summary>
        ''' Eight arguments after AddressID, in schema order. The six integer arguments are all
        ''' Integer, so a misordered call compiles and silently stores each ID in the wrong column.
        ''' </summary>
        Public Sub AddxAddressesRow(ByVal strAddressLine1 As String, ByVal strAddressLine2 As String, ByVal intAddressTypeID As Integer,
                ByVal intSuburbID As Integer, ByVal intStateID As Integer, ByVal intPostcodeID As Integer,
                ByVal intCountryID As Integer, ByVal intCompanyID As Integer)
            AddRow(strAddressLine1, strAddressLine2, intAddressTypeID, intSuburbID, intStateID, intPostcodeID, intCountryID, intCompanyID)
        End Sub

    End Class

    ''' <summary>
    ''' Typed properties cover every column except AddressID. Each ID property stores a bare
    ''' Integer; resolving it to a name means filling the matching table's dataset by that ID.
    ''' </summary>
    Public Class xAddressesRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AddressLine1() As String
            Get
                Return GetColumn(Of String)("AddressLine1")
            End Get
            Set(ByVal value As String)
                SetColumn("AddressLine1", value)
            End Set
        End Property

        Public Property AddressLine2() As String
            Get
                Return GetColumn(Of String)("AddressLine2")
            End Get
            Set(ByVal value As String)
                SetColumn("AddressLine2", value)
            End Set
        End Property

        ''' <summary>
        ''' Holds an AddressTypeID. Reading its name means a separate xAddressTypesDataAdapter.Fill
        ''' with this value.
        ''' </summary>
        Public Property AddressTypeID() As Integer
            Get
                Return GetColumn(Of Integer)("AddressTypeID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("AddressTypeID", value)
            End Set
        End Property

        ''' <summary>
        ''' Holds a SuburbID, resolved the same way through xSuburbsDataAdapter.
        ''' </summary>
        Public Property SuburbID() As Integer
            Get
                Return GetColumn(Of Integer)("SuburbID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("SuburbID", value)
            End Set
        End Property

        Public Property StateID() As Integer
            Get
                Return GetColumn(Of Integer)("StateID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("StateID", value)
            End Set
        End Property

        Public Property PostcodeID() As Integer
            Get
                Return GetColumn(Of Integer)("PostcodeID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("PostcodeID", value)
            End Set
        End Property

        Public Property CountryID() As Integer
            Get
                Return GetColumn(Of Integer)("CountryID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("CountryID", value)
            End Set
        End Property

        ''' <summary>
        ''' CompanyID ties the address to a row of xCompaniesDataTable by value only. No relation is
        ''' declared here.
        ''' </summary>
        Public Property CompanyID() As Integer
            Get
                Return GetColumn(Of Integer)("CompanyID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("CompanyID", value)
            End Set
        End Property

    End Class

    Public Class xAddressesDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As xAddressesDataSet, ByVal intAddressID As Integer) As Integer
            ' Loads one address by AddressID. Filling by CompanyID is not offered by this
            ' adapter's own members.
            Return FillBy(dataSet, "AddressID", intAddressID)
        End Function

    End Class

#End Region

#Region " Salutations, Defaults, Status "

    ''' <summary>
    ''' Typed dataset for xSalutationDataTable, exposed through xSalutation.
    ''' </summary>
    Public Class xSalutationDataSet
        Inherits DeklaritDataSet(Of xSalutationDataTable)

        Public ReadOnly Property xSalutation() As xSalutationDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xSalutationDataTable
        Inherits DeklaritDataTable(Of xSalutationRow)

        Public Sub New()
            ' Two columns, key and name.
            MyBase.New("SalutationID Int32, SalutationName String")
        End Sub

        ''' <summary>
        ''' Passes only SalutationName. SalutationID is not given.
        ''' </summary>
        Public Sub AddxSalutationRow(ByVal strSalutationName As String)
            AddRow(strSalutationName)
        End Sub

    End Class

    Public Class xSalutationRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property SalutationName() As String
            Get
                Return GetColumn(Of String)("SalutationName")
            End Get
            Set(ByVal value As String)
                SetColumn("SalutationName", value)
            End Set
        End Property

    End Class

    Public Class xSalutationDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As xSalutationDataSet, ByVal intSalutationID As Integer) As Integer
            ' Loads by SalutationID, the value that xContactsRow.SalutationID holds.
            Return FillBy(dataSet, "SalutationID", intSalutationID)
        End Function

    End Class

    ''' <summary>
    ''' Typed dataset for xDefaultsDataTable, exposed through xDefaults.
    ''' </summary>
    Public Class xDefaultsDataSet
        Inherits DeklaritDataSet(Of xDefaultsDataTable)

        Public ReadOnly Property xDefaults() As xDefaultsDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xDefaultsDataTable
        Inherits DeklaritDataTable(Of xDefaultsRow)

        Public Sub New()
            ' Key and value are both String and sit beside an integer DefaultID. This adapter
            ' filters by DefaultID, while xConfigurationsDataAdapter filters by its String key.
            MyBase.New("DefaultID Int32, DefaultKey String, DefaultValue String")
        End Sub

        ''' <summary>
        ''' Key first, then value. For example, ("Country", "1") sets DefaultKey "Country" and
        ''' DefaultValue "1" as text.
        ''' </summary>
        Public Sub AddxDefaultsRow(ByVal strDefaultKey As String, ByVal strDefaultValue As String)
            AddRow(strDefaultKey, strDefaultValue)
        End Sub

    End Class

    Public Class xDefaultsRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Unlike xConfigurationsRow, this row exposes its key column as a typed property.
        ''' </summary>
        Public Property DefaultKey() As String
            Get
                Return GetColumn(Of String)("DefaultKey")
            End Get
            Set(ByVal value As String)
                SetColumn("DefaultKey", value)
            End Set
        End Property

        Public Property DefaultValue() As String
            Get
                Return GetColumn(Of String)("DefaultValue")
            End Get
            Set(ByVal value As String)
                SetColumn("DefaultValue", value)
            End Set
        End Property

    End Class

    Public Class xDefaultsDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As xDefaultsDataSet, ByVal intDefaultID As Integer) As Integer
            ' Loads by the integer DefaultID. Looking up by DefaultKey is not offered here.
            Return FillBy(dataSet, "DefaultID", intDefaultID)
        End Function

    End Class

    ''' <summary>
    ''' Typed dataset for xStatusDataTable, exposed through xStatus.
    ''' </summary>
    Public Class xStatusDataSet
        Inherits DeklaritDataSet(Of xStatusDataTable)

        Public ReadOnly Property xStatus() As xStatusDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xStatusDataTable
        Inherits DeklaritDataTable(Of xStatusRow)

        Public Sub New()
            ' Two columns, StatusID and StatusName.
            MyBase.New("StatusID Int32, StatusName String")
        End Sub

        ''' <summary>
        ''' Passes only StatusName. StatusID is not given.
        ''' </summary>
        Public Sub AddxStatusRow(ByVal strStatusName As String)
            AddRow(strStatusName)
        End Sub

    End Class

    ''' <summary>
    ''' Declares no column properties. StatusName is written through AddxStatusRow but reached only
    ''' through members of the base row.
    ''' </summary>
    Public Class xStatusRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

    Public Class xStatusDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' The overload without a key calls FillBy with an empty column name and no value. What
        ''' that selects is decided inside FillBy, and the result is returned unchanged.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xStatusDataSet) As Integer
            Return FillBy(dataSet, "")
        End Function

        Public Function Fill(ByVal dataSet As xStatusDataSet, ByVal intStatusID As Integer) As Integer
            ' Keyed overload: filters on StatusID, the same call shape as the other integer-keyed
            ' adapters.
            Return FillBy(dataSet, "StatusID", intStatusID)
        End Function

    End Class

#End Region

#Region " Contacts "

    ''' <summary>
    ''' Typed dataset for xContactsDataTable, exposed through xContacts.
    ''' </summary>
    Public Class xContactsDataSet
        Inherits DeklaritDataSet(Of xContactsDataTable)

        Public ReadOnly Property xContacts() As xContactsDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xContactsDataTable
        Inherits DeklaritDataTable(Of xContactsRow)

        Public Sub New()
            ' Seventeen columns, the widest table here. Most are String; there is one Boolean,
            ' three Int32 columns after the key and a Byte[] picture last.
            MyBase.New("ContactID Int32, ContactCode String, ContactPosition String, ContactFirstName String, ContactLastName String, ContactInitials String, ContactPhone1 String, ContactPhone2 String, ContactMobile String, ContactFax String, ContactEmail String, ContactNote String, ContactIsActive Boolean, SalutationID Int32, CompanyID Int32, DepartmentID Int32, ContactPicture Byte[]")
        End Sub

        ''' <summary>
        ''' Sixteen arguments follow schema order from ContactCode to ContactPicture. The phone, fax
        ''' and email parameters are all String, so their order is checked only by reading it
        ''' against the schema string.
        ''' </summary>
        Public Sub AddxContactsRow(ByVal strContactCode As String, ByVal strContactPosition As String, ByVal strContactFirstName As String,
                ByVal strContactLastName As String, ByVal strContactInitials As String, ByVal strContactPhone1 As String,
                ByVal strContactPhone2 As String, ByVal strContactMobile As String, ByVal strContactFax As String,
                ByVal strContactEmail As String, ByVal strContactNote As String, ByVal blnContactIsActive As Boolean,
                ByVal intSalutationID As Integer, ByVal intCompanyID As Integer, ByVal intDepartmentID As Integer,
                ByVal bytContactPicture() As Byte)
            ' The argument list is passed to AddRow in the same order as the parameters. The Byte
            ' array goes in the final position, matching ContactPicture's place in the schema.
            AddRow(strContactCode, strContactPosition, strContactFirstName, strContactLastName, strContactInitials, strContactPhone1,
                    strContactPhone2, strContactMobile, strContactFax, strContactEmail, strContactNote, blnContactIsActive,
                    intSalutationID, intCompanyID, intDepartmentID, bytContactPicture)
        End Sub

    End Class

    ''' <summary>
    ''' Typed properties cover all sixteen columns after ContactID, each read and written by its
    ''' schema name.
    ''' </summary>
    Public Class xContactsRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ContactCode() As String
            Get
                Return GetColumn(Of String)("ContactCode")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactCode", value)
            End Set
        End Property

        Public Property ContactPosition() As String
            Get
                Return GetColumn(Of String)("ContactPosition")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactPosition", value)
            End Set
        End Property

        Public Property ContactFirstName() As String
            Get
                Return GetColumn(Of String)("ContactFirstName")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactFirstName", value)
            End Set
        End Property

        Public Property ContactLastName() As String
            Get
                Return GetColumn(Of String)("ContactLastName")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactLastName", value)
            End Set
        End Property

        Public Property ContactInitials() As String
            Get
                Return GetColumn(Of String)("ContactInitials")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactInitials", value)
            End Set
        End Property

        Public Property ContactPhone1() As String
            Get
                Return GetColumn(Of String)("ContactPhone1")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactPhone1", value)
            End Set
        End Property

        Public Property ContactPhone2() As String
            Get
                Return GetColumn(Of String)("ContactPhone2")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactPhone2", value)
            End Set
        End Property

        Public Property ContactMobile() As String
            Get
                Return GetColumn(Of String)("ContactMobile")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactMobile", value)
            End Set
        End Property

        Public Property ContactFax() As String
            Get
                Return GetColumn(Of String)("ContactFax")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactFax", value)
            End Set
        End Property

        Public Property ContactEmail() As String
            Get
                Return GetColumn(Of String)("ContactEmail")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactEmail", value)
            End Set
        End Property

        Public Property ContactNote() As String
            Get
                Return GetColumn(Of String)("ContactNote")
            End Get
            Set(ByVal value As String)
                SetColumn("ContactNote", value)
            End Set
        End Property

        Public Property ContactIsActive() As Boolean
            Get
                Return GetColumn(Of Boolean)("ContactIsActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("ContactIsActive", value)
            End Set
        End Property

        ''' <summary>
        ''' SalutationID, CompanyID and DepartmentID match the key columns of the salutation,
        ''' company and department tables by name only.
        ''' </summary>
        Public Property SalutationID() As Integer
            Get
                Return GetColumn(Of Integer)("SalutationID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("SalutationID", value)
            End Set
        End Property

        Public Property CompanyID() As Integer
            Get
                Return GetColumn(Of Integer)("CompanyID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("CompanyID", value)
            End Set
        End Property

        Public Property DepartmentID() As Integer
            Get
                Return GetColumn(Of Integer)("DepartmentID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("DepartmentID", value)
            End Set
        End Property

        ''' <summary>
        ''' GetColumn(Of Byte()) matches the Byte[] column type. The setter takes an array whole,
        ''' and a null array is passed straight to SetColumn.
        ''' </summary>
        Public Property ContactPicture() As Byte()
            Get
                Return GetColumn(Of Byte())("ContactPicture")
            End Get
            Set(ByVal value As Byte())
                SetColumn("ContactPicture", value)
            End Set
        End Property

    End Class

    Public Class xContactsDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Loads by the integer ContactID.
        ''' </summary>
        Public Function Fill(ByVal dataSet As xContactsDataSet, ByVal intContactID As Integer) As Integer
            Return FillBy(dataSet, "ContactID", intContactID)
        End Function

    End Class

#End Region

#Region " Licenses "

    ''' <summary>
    ''' Typed dataset for xLicensesDataTable, exposed through xLicenses.
    ''' </summary>
    Public Class xLicensesDataSet
        Inherits DeklaritDataSet(Of xLicensesDataTable)

        Public ReadOnly Property xLicenses() As xLicensesDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xLicensesDataTable
        Inherits DeklaritDataTable(Of xLicensesRow)

        Public Sub New()
            ' LicenseDate is declared as String, not DateTime, so any date in it is stored as
            ' whatever text the caller passes.
            MyBase.New("LicenseID Int32, LicenseKey String, LicenseValue String, LicenseDate String")
        End Sub

        ''' <summary>
        ''' Key, value, date, all String, in schema order after LicenseID.
        ''' </summary>
        Public Sub AddxLicensesRow(ByVal strLicenseKey As String, ByVal strLicenseValue As String, ByVal strLicenseDate As String)
            AddRow(strLicenseKey, strLicenseValue, strLicenseDate)
        End Sub

    End Class

    ''' <summary>
    ''' Only LicenseValue has a typed property. LicenseKey is used by the adapter as a filter but is
    ''' not exposed here.
    ''' </summary>
    Public Class xLicensesRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property LicenseValue() As String
            Get
                Return GetColumn(Of String)("LicenseValue")
            End Get
            Set(ByVal value As String)
                SetColumn("LicenseValue", value)
            End Set
        End Property

    End Class

    Public Class xLicensesDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As xLicensesDataSet, ByVal strLicenseKey As String) As Integer
            ' Filters on the String LicenseKey column, like the configuration adapter. Fill(ds,
            ' "k") becomes FillBy(ds, "LicenseKey", "k").
            Return FillBy(dataSet, "LicenseKey", strLicenseKey)
        End Function

    End Class

    ''' <summary>
    ''' Typed dataset for xLicenseServerDataTable, exposed through xLicenseServer.
    ''' </summary>
    Public Class xLicenseServerDataSet
        Inherits DeklaritDataSet(Of xLicenseServerDataTable)

        Public ReadOnly Property xLicenseServer() As xLicenseServerDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xLicenseServerDataTable
        Inherits DeklaritDataTable(Of xLicenseServerRow)

        Public Sub New()
            ' Same four-column shape as xLicensesDataTable, with a LicenseServer prefix on each
            ' name.
            MyBase.New("LicenseServerID Int32, LicenseServerKey String, LicenseServerValue String, LicenseServerDate String")
        End Sub

        ''' <summary>
        ''' Three String arguments in schema order. The date is passed as text, matching the String
        ''' column type.
        ''' </summary>
        Public Sub AddxLicenseServerRow(ByVal strLicenseServerKey As String, ByVal strLicenseServerValue As String, ByVal strLicenseServerDate As String)
            AddRow(strLicenseServerKey, strLicenseServerValue, strLicenseServerDate)
        End Sub

    End Class

    Public Class xLicenseServerRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The only typed property of this row. It reads LicenseServerValue by name.
        ''' </summary>
        Public Property LicenseServerValue() As String
            Get
                Return GetColumn(Of String)("LicenseServerValue")
            End Get
            Set(ByVal value As String)
                SetColumn("LicenseServerValue", value)
            End Set
        End Property

    End Class

    Public Class xLicenseServerDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As xLicenseServerDataSet) As Integer
            ' The overload without a key passes an empty column name and no value to FillBy. It is
            ' the same call shape as xStatusDataAdapter's overload without a key.
            Return FillBy(dataSet, "")
        End Function

        Public Function Fill(ByVal dataSet As xLicenseServerDataSet, ByVal strLicenseServerKey As String) As Integer
            ' Keyed overload: filters on the String LicenseServerKey column.
            Return FillBy(dataSet, "LicenseServerKey", strLicenseServerKey)
        End Function

    End Class

#End Region

#Region " Departments "

    ''' <summary>
    ''' Typed dataset for xDepartmentDataTable, exposed through xDepartment.
    ''' </summary>
    Public Class xDepartmentDataSet
        Inherits DeklaritDataSet(Of xDepartmentDataTable)

        Public ReadOnly Property xDepartment() As xDepartmentDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xDepartmentDataTable
        Inherits DeklaritDataTable(Of xDepartmentRow)

        Public Sub New()
            ' Four columns: integer key, code, name and an active flag.
            MyBase.New("DepartmentID Int32, DepartmentCode String, DepartmentName String, DepartmentIsActive Boolean")
        End Sub

        ''' <summary>
        ''' Code, name, flag, the same order as the schema after DepartmentID.
        ''' </summary>
        Public Sub AddxDepartmentRow(ByVal strDepartmentCode As String, ByVal strDepartmentName As String, ByVal blnDepartmentIsActive As Boolean)
            AddRow(strDepartmentCode, strDepartmentName, blnDepartmentIsActive)
        End Sub

    End Class

    Public Class xDepartmentRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property DepartmentCode() As String
            Get
                Return GetColumn(Of String)("DepartmentCode")
            End Get
            Set(ByVal value As String)
                SetColumn("DepartmentCode", value)
            End Set
        End Property

        Public Property DepartmentName() As String
            Get
                Return GetColumn(Of String)("DepartmentName")
            End Get
            Set(ByVal value As String)
                SetColumn("DepartmentName", value)
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag backed by the Boolean DepartmentIsActive column.
        ''' </summary>
        Public Property DepartmentIsActive() As Boolean
            Get
                Return GetColumn(Of Boolean)("DepartmentIsActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("DepartmentIsActive", value)
            End Set
        End Property

    End Class

    Public Class xDepartmentDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As xDepartmentDataSet, ByVal intDepartmentID As Integer) As Integer
            ' Loads by DepartmentID, the value that xContactsRow.DepartmentID holds.
            Return FillBy(dataSet, "DepartmentID", intDepartmentID)
        End Function

    End Class

#End Region

#Region " Attachments "

    ''' <summary>
    ''' Typed dataset for xAttachmentDataTable, exposed through xAttachment.
    ''' </summary>
    Public Class xAttachmentDataSet
        Inherits DeklaritDataSet(Of xAttachmentDataTable)

        Public ReadOnly Property xAttachment() As xAttachmentDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xAttachmentDataTable
        Inherits DeklaritDataTable(Of xAttachmentRow)

        Public Sub New()
            ' ForeignID is a bare Int32 in second position. Nothing in these classes says which
            ' table it refers to, and AttachmentTypeID matches the key of xAttachmentTypeDataTable
            ' by name.
            MyBase.New("AttachmentID Int32, ForeignID Int32, AttachmentFileName String, AttachmentTypeID Int32")
        End Sub

        ''' <summary>
        ''' Arguments go in schema order: ForeignID, file name, type ID. That differs from the order
        ''' the row's properties are declared in, which has no effect because they use names.
        ''' </summary>
        Public Sub AddxAttachmentRow(ByVal intForeignID As Integer, ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Integer)
            AddRow(intForeignID, strAttachmentFileName, intAttachmentTypeID)
        End Sub

    End Class

    ''' <summary>
    ''' Typed properties cover every column except AttachmentID. ForeignID is declared last here but
    ''' is the second column in the schema.
    ''' </summary>
    Public Class xAttachmentRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AttachmentFileName() As String
            Get
                Return GetColumn(Of String)("AttachmentFileName")
            End Get
            Set(ByVal value As String)
                SetColumn("AttachmentFileName", value)
            End Set
        End Property

        Public Property AttachmentTypeID() As Integer
            Get
                Return GetColumn(Of Integer)("AttachmentTypeID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("AttachmentTypeID", value)
            End Set
        End Property

        ''' <summary>
        ''' Looked up by name, so its place after AttachmentTypeID among the properties does not
        ''' matter.
        ''' </summary>
        Public Property ForeignID() As Integer
            Get
                Return GetColumn(Of Integer)("ForeignID")
            End Get
            Set(ByVal value As Integer)
                SetColumn("ForeignID", value)
            End Set
        End Property

    End Class

    Public Class xAttachmentDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As xAttachmentDataSet, ByVal intAttachmentID As Integer) As Integer
            ' Loads by AttachmentID. Filling by ForeignID is not offered by this adapter's own
            ' members.
            Return FillBy(dataSet, "AttachmentID", intAttachmentID)
        End Function

    End Class

    ''' <summary>
    ''' Typed dataset for xAttachmentTypeDataTable, exposed through xAttachmentType.
    ''' </summary>
    Public Class xAttachmentTypeDataSet
        Inherits DeklaritDataSet(Of xAttachmentTypeDataTable)

        Public ReadOnly Property xAttachmentType() As xAttachmentTypeDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xAttachmentTypeDataTable
        Inherits DeklaritDataTable(Of xAttachmentTypeRow)

        Public Sub New()
            ' Three columns: key, description and an active flag.
            MyBase.New("AttachmentTypeID Int32, AttachmentTypeDescription String, AttachmentTypeIsActive Boolean")
        End Sub

        ''' <summary>
        ''' Description then flag, after AttachmentTypeID in schema order.
        ''' </summary>
        Public Sub AddxAttachmentTypeRow(ByVal strAttachmentTypeDescription As String, ByVal blnAttachmentTypeIsActive As Boolean)
            AddRow(strAttachmentTypeDescription, blnAttachmentTypeIsActive)
        End Sub

    End Class

    Public Class xAttachmentTypeRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AttachmentTypeDescription() As String
            Get
                Return GetColumn(Of String)("AttachmentTypeDescription")
            End Get
            Set(ByVal value As String)
                SetColumn("AttachmentTypeDescription", value)
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag backed by the AttachmentTypeIsActive column.
        ''' </summary>
        Public Property AttachmentTypeIsActive() As Boolean
            Get
                Return GetColumn(Of Boolean)("AttachmentTypeIsActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("AttachmentTypeIsActive", value)
            End Set
        End Property

    End Class

    Public Class xAttachmentTypeDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As xAttachmentTypeDataSet, ByVal intAttachmentTypeID As Integer) As Integer
            ' Loads by AttachmentTypeID, the value that xAttachmentRow.AttachmentTypeID holds.
            Return FillBy(dataSet, "AttachmentTypeID", intAttachmentTypeID)
        End Function

    End Class

#End Region

#Region " Error log "

    ''' <summary>
    ''' Typed dataset for xErrorLoggingDataTable, exposed through xErrorLogging.
    ''' </summary>
    Public Class xErrorLoggingDataSet
        Inherits DeklaritDataSet(Of xErrorLoggingDataTable)

        Public ReadOnly Property xErrorLogging() As xErrorLoggingDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class xErrorLoggingDataTable
        Inherits DeklaritDataTable(Of xErrorLoggingRow)

        Public Sub New()
            ' Four columns, with a DateTime and a UserID. UserID matches xUsersDataTable's key
            ' column by name only.
            MyBase.New("ErrorLoggingID Int32, ErrorLoggingDescription String, ErrorLoggingDate DateTime, UserID Int32")
        End Sub

        ''' <summary>
        ''' Description, date, user ID in schema order. For example, ("Timeout", Now, 3) fills the
        ''' three columns after ErrorLoggingID.
        ''' </summary>
        Public Sub AddxErrorLoggingRow(ByVal strErrorLoggingDescription As String, ByVal dErrorLoggingDate As Date, ByVal intUserID As Integer)
            AddRow(strErrorLoggingDescription, dErrorLoggingDate, intUserID)
        End Sub

    End Class

    ''' <summary>
    ''' Declares no column properties. Values added through AddxErrorLoggingRow are reached only
    ''' through members of the base row.
    ''' </summary>
    Public Class xErrorLoggingRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

    ''' <summary>
    ''' Declares no members of its own, so any fill or write for the error log goes through
    ''' DeklaritTableAdapter's members directly.
    ''' </summary>
    Public Class xErrorLoggingDataAdapter
        Inherits DeklaritTableAdapter

    End Class

#End Region

End Namespace
