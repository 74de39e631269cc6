' The pt* tables (Long keys): each a typed dataset, table and row, and an adapter that reads by key
' and writes back with Update.

Namespace DeKlaritPatientTracking

#Region " Patients "

    ''' <summary>
    ''' Holds a single table, made by DeklaritDataSet from this class's name: "ptPatientDataSet"
    ''' minus "DataSet" gives the table name "ptPatient". Renaming the class therefore renames the
    ''' table it holds.
    ''' </summary>
    Public Class ptPatientDataSet
        Inherits DeklaritDataSet(Of ptPatientDataTable)

        ''' <summary>
        ''' Returns Tables(0) cast to ptPatientDataTable. The cast holds because the base
        ''' constructor adds a table of exactly that type as the first and only table.
        ''' </summary>
        Public ReadOnly Property ptPatient() As ptPatientDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Declares the ptPatient columns as text, plus the typed Add method. The rows it creates are
    ''' ptPatientRow instances, obtained through GetRowType and the builder constructor, which the
    ''' base class reaches by reflection.
    ''' </summary>
    Public Class ptPatientDataTable
        Inherits DeklaritDataTable(Of ptPatientRow)

        Public Sub New()
            ' Each entry is split into a name and a type, and "System." is put in front of the
            ' type. So "PatientDOB DateTime" becomes a System.DateTime column, and type words must
            ' be CLR names such as Int64 or Int32, not Long or Integer. The order matters: the key
            ' comes first, AddRow fills by position, and Update uses these names as SQL column
            ' names.
            MyBase.New("PatientID Int64, PatientFirstName String, PatientLastName String, PatientDOB DateTime, PatientSex String, PatientWeight Decimal, PatientReferralDate DateTime, SiteID Int64, PatientSleepStudyDate DateTime, PatientBMI Decimal, PatientESS Decimal, PatientBerlinPos Decimal, PatientAHI Decimal, PatientCurrentStage String, PatientCurrentStageOutcome String, PatientNotes String, PatientIsActive Boolean, PatientTherapyInfoSymptoms String, PatientTherapyInfoMachineName String, PatientTherapyInfoMachineSerial String, PatientTherapyInfoMaskIssued String, PatientTherapyInfoChinstrap String, PatientTherapyInfoGeneralComment String")
        End Sub

        ''' <summary>
        ''' The 22 parameters fill columns 1 to 22 in order, and PatientID in column 0 is left
        ''' unset. The INSERT built by Update skips column 0. Inserting or moving a column in the
        ''' list above means changing this signature and the AddRow call to the same order.
        ''' </summary>
        Public Sub AddptPatientRow(ByVal strPatientFirstName As String, ByVal strPatientLastName As String, ByVal dPatientDOB As Date,
                ByVal strPatientSex As String, ByVal decPatientWeight As Decimal, ByVal dPatientReferralDate As Date,
                ByVal lngSiteID As Long, ByVal dPatientSleepStudyDate As Date, ByVal decPatientBMI As Decimal,
                ByVal decPatientESS As Decimal, ByVal decPatientBerlinPos As Decimal, ByVal decPatientAHI As Decimal,
                ByVal strPatientCurrentStage As String, ByVal strPatientCurrentStageOutcome As String, ByVal strPatientNotes As String,
                ByVal blnPatientIsActive As Boolean, ByVal strPatientTherapyInfoSymptoms As String, ByVal strPatientTherapyInfoMachineName As String,
                ByVal strPatientTherapyInfoMachineSerial As String, ByVal strPatientTherapyInfoMaskIssued As String, ByVal strPatientTherapyInfoChinstrap As String,
                ByVal strPatientTherapyInfoGeneralComment As String)
            ' AddRow writes values(i) into column i + 1. For example, strPatientFirstName lands in
            ' column 1 (PatientFirstName) and strPatientTherapyInfoGeneralComment in column 22.
            ' The new row enters the table as Added, and the next Update on ptPatientDataAdapter
            ' inserts it.
            AddRow(strPatientFirstName, strPatientLastName, dPatientDOB, strPatientSex, decPatientWeight, dPatientReferralDate,
                    lngSiteID, dPatientSleepStudyDate, decPatientBMI, decPatientESS, decPatientBerlinPos, decPatientAHI,
                    strPatientCurrentStage, strPatientCurrentStageOutcome, strPatientNotes, blnPatientIsActive, strPatientTherapyInfoSymptoms, strPatientTherapyInfoMachineName,
                    strPatientTherapyInfoMachineSerial, strPatientTherapyInfoMaskIssued, strPatientTherapyInfoChinstrap, strPatientTherapyInfoGeneralComment)
        End Sub

    End Class

    ''' <summary>
    ''' Typed access to one ptPatient row. Any column without a property here, such as PatientID, is
    ''' read through the DataRow indexer, for example row("PatientID").
    ''' </summary>
    Public Class ptPatientRow
        Inherits DeklaritRow

        ''' <summary>
        ''' This must stay a constructor with a single DataRowBuilder argument. NewRowFromBuilder
        ''' finds it through Activator.CreateInstance with NonPublic binding, so a changed signature
        ''' fails only at run time, when the table first creates a row.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property PatientFirstName() As String
            Get
                ' Converts the stored object with CType. The name string must match the column
                ' list text exactly; a misspelt name compiles and fails only when the property is
                ' used.
                Return GetColumn(Of String)("PatientFirstName")
            End Get
            Set(ByVal value As String)
                ' SetColumn assigns through the DataRow indexer, which marks an Unchanged row as
                ' Modified. Update then rewrites every non-key column of that row, not only this
                ' one.
                SetColumn("PatientFirstName", value)
            End Set
        End Property

        Public Property PatientLastName() As String
            Get
                Return GetColumn(Of String)("PatientLastName")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientLastName", value)
            End Set
        End Property

        Public Property PatientDOB() As Date
            Get
                ' CType turns a stored DateTime into a Date. A DBNull in this column cannot be
                ' converted, so the getter throws for a row whose PatientDOB is empty.
                Return GetColumn(Of Date)("PatientDOB")
            End Get
            Set(ByVal value As Date)
                SetColumn("PatientDOB", value)
            End Set
        End Property

        Public Property PatientSex() As String
            Get
                Return GetColumn(Of String)("PatientSex")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientSex", value)
            End Set
        End Property

        Public Property PatientWeight() As Decimal
            Get
                ' The column is System.Decimal, so a Decimal comes back directly. As with the date
                ' columns, a DBNull value makes CType throw.
                Return GetColumn(Of Decimal)("PatientWeight")
            End Get
            Set(ByVal value As Decimal)
                SetColumn("PatientWeight", value)
            End Set
        End Property

        Public Property PatientReferralDate() As Date
            Get
                Return GetColumn(Of Date)("PatientReferralDate")
            End Get
            Set(ByVal value As Date)
                SetColumn("PatientReferralDate", value)
            End Set
        End Property

        Public Property SiteID() As Long
            Get
                ' SiteID holds a ptSite key as an Int64 column. The row class stores whatever Long
                ' it is given and does not look the site up.
                Return GetColumn(Of Long)("SiteID")
            End Get
            Set(ByVal value As Long)
                SetColumn("SiteID", value)
            End Set
        End Property

        Public Property PatientSleepStudyDate() As Date
            Get
                Return GetColumn(Of Date)("PatientSleepStudyDate")
            End Get
            Set(ByVal value As Date)
                SetColumn("PatientSleepStudyDate", value)
            End Set
        End Property

        Public Property PatientBMI() As Decimal
            Get
                ' PatientBMI is a single value on the patient row, separate from the dated rows of
                ' ptPatientBMI. Setting one here writes nothing to that table.
                Return GetColumn(Of Decimal)("PatientBMI")
            End Get
            Set(ByVal value As Decimal)
                SetColumn("PatientBMI", value)
            End Set
        End Property

        Public Property PatientESS() As Decimal
            Get
                Return GetColumn(Of Decimal)("PatientESS")
            End Get
            Set(ByVal value As Decimal)
                SetColumn("PatientESS", value)
            End Set
        End Property

        Public Property PatientBerlinPos() As Decimal
            Get
                ' The value is Decimal on this table, while ptPatientBerlinPos stores BerlinPos as
                ' Int32. Copying a value between the two therefore needs a conversion to Integer.
                Return GetColumn(Of Decimal)("PatientBerlinPos")
            End Get
            Set(ByVal value As Decimal)
                SetColumn("PatientBerlinPos", value)
            End Set
        End Property

        Public Property PatientAHI() As Decimal
            Get
                Return GetColumn(Of Decimal)("PatientAHI")
            End Get
            Set(ByVal value As Decimal)
                SetColumn("PatientAHI", value)
            End Set
        End Property

        Public Property PatientCurrentStage() As String
            Get
                Return GetColumn(Of String)("PatientCurrentStage")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientCurrentStage", value)
            End Set
        End Property

        Public Property PatientCurrentStageOutcome() As String
            Get
                Return GetColumn(Of String)("PatientCurrentStageOutcome")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientCurrentStageOutcome", value)
            End Set
        End Property

        Public Property PatientNotes() As String
            Get
                Return GetColumn(Of String)("PatientNotes")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientNotes", value)
            End Set
        End Property

        Public Property PatientIsActive() As Boolean
            Get
                ' A Boolean column. CType of a stored DBNull to Boolean throws, so a row loaded
                ' with no value here cannot be read through this property.
                Return GetColumn(Of Boolean)("PatientIsActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("PatientIsActive", value)
            End Set
        End Property

        Public Property PatientTherapyInfoSymptoms() As String
            Get
                Return GetColumn(Of String)("PatientTherapyInfoSymptoms")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyInfoSymptoms", value)
            End Set
        End Property

        Public Property PatientTherapyInfoMachineName() As String
            Get
                Return GetColumn(Of String)("PatientTherapyInfoMachineName")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyInfoMachineName", value)
            End Set
        End Property

        Public Property PatientTherapyInfoMachineSerial() As String
            Get
                Return GetColumn(Of String)("PatientTherapyInfoMachineSerial")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyInfoMachineSerial", value)
            End Set
        End Property

        Public Property PatientTherapyInfoMaskIssued() As String
            Get
                Return GetColumn(Of String)("PatientTherapyInfoMaskIssued")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyInfoMaskIssued", value)
            End Set
        End Property

        Public Property PatientTherapyInfoChinstrap() As String
            Get
                Return GetColumn(Of String)("PatientTherapyInfoChinstrap")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyInfoChinstrap", value)
            End Set
        End Property

        Public Property PatientTherapyInfoGeneralComment() As String
            Get
                Return GetColumn(Of String)("PatientTherapyInfoGeneralComment")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyInfoGeneralComment", value)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Reads and writes ptPatient. Source strips "DataAdapter" from this class name, so every
    ''' statement names "ptPatient", and the Update it inherits from DeklaritTableAdapter writes
    ''' back Tables(0) of the dataset given.
    ''' </summary>
    Public Class ptPatientDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptPatientDataSet, ByVal lngPatientID As Long) As Integer
            ' Runs inside the thread's open DeklaritTransaction if there is one, or else in one
            ' committed straight after. The rows are appended to the table; since the table has no
            ' primary key, a second Fill with the same ID leaves two copies.
            Return FillBy(dataSet, "PatientID", lngPatientID)
        End Function

    End Class

    ''' <summary>
    ''' The table name comes from the class name: "ptPatientStageDataSet" becomes "ptPatientStage",
    ''' matching the name ptPatientStageDataAdapter queries.
    ''' </summary>
    Public Class ptPatientStageDataSet
        Inherits DeklaritDataSet(Of ptPatientStageDataTable)

        Public ReadOnly Property ptPatientStage() As ptPatientStageDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptPatientStageDataTable
        Inherits DeklaritDataTable(Of ptPatientStageRow)

        Public Sub New()
            ' Seven columns, with the key PatientStageID first. For a Modified row, Update sets
            ' PatientID through PatientStageNote from @p0 to @p5 and matches on "PatientStageID =
            ' @p6".
            MyBase.New("PatientStageID Int64, PatientID Int64, StageID Int64, PatientStageDate DateTime, PatientStageDueDate DateTime, OutcomeID Int64, PatientStageNote String")
        End Sub

        ''' <summary>
        ''' The six values go to columns 1 to 6 in the order of the list above. The DateTime columns
        ''' take the Date parameters, and the three Int64 ID columns take Long.
        ''' </summary>
        Public Sub AddptPatientStageRow(ByVal lngPatientID As Long, ByVal lngStageID As Long, ByVal dPatientStageDate As Date,
                ByVal dPatientStageDueDate As Date, ByVal lngOutcomeID As Long, ByVal strPatientStageNote As String)
            ' PatientStageID stays unset in the new row, because AddRow starts at column 1.
            AddRow(lngPatientID, lngStageID, dPatientStageDate, dPatientStageDueDate, lngOutcomeID, strPatientStageNote)
        End Sub

    End Class

    ''' <summary>
    ''' Declares no column properties. Values are read through the DataRow indexer, for example
    ''' CLng(row("StageID")), which throws on DBNull just as CType does.
    ''' </summary>
    Public Class ptPatientStageRow
        Inherits DeklaritRow

        ''' <summary>
        ''' Same single DataRowBuilder signature as the other row types, so that the reflection call
        ''' in NewRowFromBuilder can construct it.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

    Public Class ptPatientStageDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptPatientStageDataSet, ByVal lngPatientStageID As Long) As Integer
            Return FillBy(dataSet, "PatientStageID", lngPatientStageID)
        End Function

    End Class

#End Region

#Region " Sites, Stages, Outcomes, Machines, Humidifiers "

    ''' <summary>
    ''' Holds one table named "ptSite", taken from the class name.
    ''' </summary>
    Public Class ptSiteDataSet
        Inherits DeklaritDataSet(Of ptSiteDataTable)

        Public ReadOnly Property ptSite() As ptSiteDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptSiteDataTable
        Inherits DeklaritDataTable(Of ptSiteRow)

        Public Sub New()
            ' Three columns: the key, a description and an active flag. For these the Update
            ' INSERT is "INSERT INTO ptSite (SiteDescription, SiteIsActive) VALUES (@p0, @p1)".
            MyBase.New("SiteID Int64, SiteDescription String, SiteIsActive Boolean")
        End Sub

        ''' <summary>
        ''' For example, AddptSiteRow("Main", True) puts "Main" in column 1 and True in column 2,
        ''' and leaves SiteID unset until the database assigns one on insert.
        ''' </summary>
        Public Sub AddptSiteRow(ByVal strSiteDescription As String, ByVal blnSiteIsActive As Boolean)
            AddRow(strSiteDescription, blnSiteIsActive)
        End Sub

    End Class

    ''' <summary>
    ''' Typed access to SiteDescription and SiteIsActive. SiteID is reached through the indexer.
    ''' </summary>
    Public Class ptSiteRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property SiteDescription() As String
            Get
                Return GetColumn(Of String)("SiteDescription")
            End Get
            Set(ByVal value As String)
                ' After this set, Update sends "UPDATE ptSite SET SiteDescription = @p0,
                ' SiteIsActive = @p1 WHERE SiteID = @p2", with @p2 taken from the row's current
                ' SiteID.
                SetColumn("SiteDescription", value)
            End Set
        End Property

        Public Property SiteIsActive() As Boolean
            Get
                Return GetColumn(Of Boolean)("SiteIsActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("SiteIsActive", value)
            End Set
        End Property

    End Class

    Public Class ptSiteDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptSiteDataSet, ByVal lngSiteID As Long) As Integer
            Return FillBy(dataSet, "SiteID", lngSiteID)
        End Function

    End Class

    ''' <summary>
    ''' The table is named "ptStage", which is also the Source of ptStageDataAdapter, since both
    ''' names are cut from class names.
    ''' </summary>
    Public Class ptStageDataSet
        Inherits DeklaritDataSet(Of ptStageDataTable)

        Public ReadOnly Property ptStage() As ptStageDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptStageDataTable
        Inherits DeklaritDataTable(Of ptStageRow)

        Public Sub New()
            ' The key StageID comes first and is never written by Update. Only StageDescription
            ' and StageIsActive appear in its INSERT and UPDATE statements.
            MyBase.New("StageID Int64, StageDescription String, StageIsActive Boolean")
        End Sub

        ''' <summary>
        ''' Arguments go to columns 1 and 2 in order, so swapping the list entries above without
        ''' swapping these would put a Boolean into a String column.
        ''' </summary>
        Public Sub AddptStageRow(ByVal strStageDescription As String, ByVal blnStageIsActive As Boolean)
            AddRow(strStageDescription, blnStageIsActive)
        End Sub

    End Class

    Public Class ptStageRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property StageDescription() As String
            Get
                Return GetColumn(Of String)("StageDescription")
            End Get
            Set(ByVal value As String)
                SetColumn("StageDescription", value)
            End Set
        End Property

        Public Property StageIsActive() As Boolean
            Get
                Return GetColumn(Of Boolean)("StageIsActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("StageIsActive", value)
            End Set
        End Property

    End Class

    Public Class ptStageDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptStageDataSet, ByVal lngStageID As Long) As Integer
            Return FillBy(dataSet, "StageID", lngStageID)
        End Function

    End Class

    ''' <summary>
    ''' Holds one table named "ptOutcome".
    ''' </summary>
    Public Class ptOutcomeDataSet
        Inherits DeklaritDataSet(Of ptOutcomeDataTable)

        Public ReadOnly Property ptOutcome() As ptOutcomeDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptOutcomeDataTable
        Inherits DeklaritDataTable(Of ptOutcomeRow)

        Public Sub New()
            ' As with ptSite and ptStage: an Int64 key, a String description and a Boolean flag,
            ' written back as two SQL parameters plus the key.
            MyBase.New("OutcomeID Int64, OutcomeDescription String, OutcomeIsActive Boolean")
        End Sub

        ''' <summary>
        ''' The two values land in OutcomeDescription and OutcomeIsActive. OutcomeID waits for the
        ''' database.
        ''' </summary>
        Public Sub AddptOutcomeRow(ByVal strOutcomeDescription As String, ByVal blnOutcomeIsActive As Boolean)
            AddRow(strOutcomeDescription, blnOutcomeIsActive)
        End Sub

    End Class

    Public Class ptOutcomeRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property OutcomeDescription() As String
            Get
                Return GetColumn(Of String)("OutcomeDescription")
            End Get
            Set(ByVal value As String)
                SetColumn("OutcomeDescription", value)
            End Set
        End Property

        Public Property OutcomeIsActive() As Boolean
            Get
                Return GetColumn(Of Boolean)("OutcomeIsActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("OutcomeIsActive", value)
            End Set
        End Property

    End Class

    Public Class ptOutcomeDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptOutcomeDataSet, ByVal lngOutcomeID As Long) As Integer
            Return FillBy(dataSet, "OutcomeID", lngOutcomeID)
        End Function

    End Class

    ''' <summary>
    ''' Holds one table named "ptMachine".
    ''' </summary>
    Public Class ptMachineDataSet
        Inherits DeklaritDataSet(Of ptMachineDataTable)

        Public ReadOnly Property ptMachine() As ptMachineDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptMachineDataTable
        Inherits DeklaritDataTable(Of ptMachineRow)

        Public Sub New()
            ' The flag column is "MachineActive", not "...IsActive" as in the tables above. Update
            ' sends these names to SQL unchanged, so they must match the database columns exactly.
            MyBase.New("MachineID Int64, MachineName String, MachineActive Boolean")
        End Sub

        ''' <summary>
        ''' The values go to columns 1 and 2. MachineID is left unset.
        ''' </summary>
        Public Sub AddptMachineRow(ByVal strMachineName As String, ByVal blnMachineActive As Boolean)
            AddRow(strMachineName, blnMachineActive)
        End Sub

    End Class

    Public Class ptMachineRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property MachineName() As String
            Get
                Return GetColumn(Of String)("MachineName")
            End Get
            Set(ByVal value As String)
                SetColumn("MachineName", value)
            End Set
        End Property

        Public Property MachineActive() As Boolean
            Get
                Return GetColumn(Of Boolean)("MachineActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("MachineActive", value)
            End Set
        End Property

    End Class

    Public Class ptMachineDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptMachineDataSet, ByVal lngMachineID As Long) As Integer
            Return FillBy(dataSet, "MachineID", lngMachineID)
        End Function

    End Class

    ''' <summary>
    ''' Holds one table named "ptHumidifier".
    ''' </summary>
    Public Class ptHumidifierDataSet
        Inherits DeklaritDataSet(Of ptHumidifierDataTable)

        Public ReadOnly Property ptHumidifier() As ptHumidifierDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptHumidifierDataTable
        Inherits DeklaritDataTable(Of ptHumidifierRow)

        Public Sub New()
            ' Same shape as ptMachine: the key, a name and the "HumidifierActive" flag, in that
            ' order.
            MyBase.New("HumidifierID Int64, HumidifierName String, HumidifierActive Boolean")
        End Sub

        ''' <summary>
        ''' The values go to columns 1 and 2. HumidifierID is left for the database.
        ''' </summary>
        Public Sub AddptHumidifierRow(ByVal strHumidifierName As String, ByVal blnHumidifierActive As Boolean)
            AddRow(strHumidifierName, blnHumidifierActive)
        End Sub

    End Class

    Public Class ptHumidifierRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property HumidifierName() As String
            Get
                Return GetColumn(Of String)("HumidifierName")
            End Get
            Set(ByVal value As String)
                SetColumn("HumidifierName", value)
            End Set
        End Property

        Public Property HumidifierActive() As Boolean
            Get
                Return GetColumn(Of Boolean)("HumidifierActive")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("HumidifierActive", value)
            End Set
        End Property

    End Class

    Public Class ptHumidifierDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptHumidifierDataSet, ByVal lngHumidifierID As Long) As Integer
            Return FillBy(dataSet, "HumidifierID", lngHumidifierID)
        End Function

    End Class

#End Region

#Region " Score histories "

    ''' <summary>
    ''' Holds one table named "ptPatientBMI", with one row per dated BMI value.
    ''' </summary>
    Public Class ptPatientBMIDataSet
        Inherits DeklaritDataSet(Of ptPatientBMIDataTable)

        Public ReadOnly Property ptPatientBMI() As ptPatientBMIDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptPatientBMIDataTable
        Inherits DeklaritDataTable(Of ptPatientBMIRow)

        Public Sub New()
            ' Four columns. A Modified row is written as "UPDATE ptPatientBMI SET PatientID = @p0,
            ' BMI = @p1, PatientBMIDate = @p2 WHERE PatientBMIID = @p3".
            MyBase.New("PatientBMIID Int64, PatientID Int64, BMI Decimal, PatientBMIDate DateTime")
        End Sub

        ''' <summary>
        ''' For example, AddptPatientBMIRow(7, 31.5D, d) stores 7 in PatientID, 31.5 in BMI and d in
        ''' PatientBMIDate. It does not change PatientBMI on the ptPatient row.
        ''' </summary>
        Public Sub AddptPatientBMIRow(ByVal lngPatientID As Long, ByVal decBMI As Decimal, ByVal dPatientBMIDate As Date)
            AddRow(lngPatientID, decBMI, dPatientBMIDate)
        End Sub

    End Class

    ''' <summary>
    ''' No column properties. BMI and the date are read through the indexer.
    ''' </summary>
    Public Class ptPatientBMIRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

    Public Class ptPatientBMIDataAdapter
        Inherits DeklaritTableAdapter

        ''' <summary>
        ''' Filters on PatientBMIID, the row's own key, so a patient's whole history cannot be
        ''' loaded through this method by PatientID.
        ''' </summary>
        Public Function Fill(ByVal dataSet As ptPatientBMIDataSet, ByVal lngPatientBMIID As Long) As Integer
            Return FillBy(dataSet, "PatientBMIID", lngPatientBMIID)
        End Function

    End Class

    Public Class ptPatientAHIDataSet
        Inherits DeklaritDataSet(Of ptPatientAHIDataTable)

        Public ReadOnly Property ptPatientAHI() As ptPatientAHIDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptPatientAHIDataTable
        Inherits DeklaritDataTable(Of ptPatientAHIRow)

        Public Sub New()
            ' Same layout as ptPatientBMI: key, PatientID, a Decimal value and its date. AHI is
            ' the value column.
            MyBase.New("PatientAHIID Int64, PatientID Int64, AHI Decimal, PatientAHIDate DateTime")
        End Sub

        ''' <summary>
        ''' The values go to PatientID, AHI and PatientAHIDate, which are columns 1 to 3.
        ''' </summary>
        Public Sub AddptPatientAHIRow(ByVal lngPatientID As Long, ByVal decAHI As Decimal, ByVal dPatientAHIDate As Date)
            AddRow(lngPatientID, decAHI, dPatientAHIDate)
        End Sub

    End Class

    Public Class ptPatientAHIRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

    Public Class ptPatientAHIDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptPatientAHIDataSet, ByVal lngPatientAHIID As Long) As Integer
            Return FillBy(dataSet, "PatientAHIID", lngPatientAHIID)
        End Function

    End Class

    Public Class ptPatientBerlinPosDataSet
        Inherits DeklaritDataSet(Of ptPatientBerlinPosDataTable)

        Public ReadOnly Property ptPatientBerlinPos() As ptPatientBerlinPosDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptPatientBerlinPosDataTable
        Inherits DeklaritDataTable(Of ptPatientBerlinPosRow)

        Public Sub New()
            ' BerlinPos is Int32 here, unlike the Decimal value columns of the other score tables.
            MyBase.New("PatientBerlinPosID Int64, PatientID Int64, BerlinPos Int32, PatientBerlinPosDate DateTime")
        End Sub

        ''' <summary>
        ''' Takes an Integer to match the Int32 column, so the values arrive in the row without
        ''' conversion.
        ''' </summary>
        Public Sub AddptPatientBerlinPosRow(ByVal lngPatientID As Long, ByVal intBerlinPos As Integer, ByVal dPatientBerlinPosDate As Date)
            AddRow(lngPatientID, intBerlinPos, dPatientBerlinPosDate)
        End Sub

    End Class

    Public Class ptPatientBerlinPosRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

    Public Class ptPatientBerlinPosDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptPatientBerlinPosDataSet, ByVal lngPatientBerlinPosID As Long) As Integer
            Return FillBy(dataSet, "PatientBerlinPosID", lngPatientBerlinPosID)
        End Function

    End Class

    Public Class ptPatientESSDataSet
        Inherits DeklaritDataSet(Of ptPatientESSDataTable)

        Public ReadOnly Property ptPatientESS() As ptPatientESSDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptPatientESSDataTable
        Inherits DeklaritDataTable(Of ptPatientESSRow)

        Public Sub New()
            ' ESS is Decimal here, while PatientTherapyInfoESS on the therapy table is Int32.
            MyBase.New("PatientESSID Int64, PatientID Int64, ESS Decimal, PatientESSDate DateTime")
        End Sub

        ''' <summary>
        ''' The values go to PatientID, ESS and PatientESSDate, which are columns 1 to 3.
        ''' </summary>
        Public Sub AddptPatientESSRow(ByVal lngPatientID As Long, ByVal decESS As Decimal, ByVal dPatientESSDate As Date)
            AddRow(lngPatientID, decESS, dPatientESSDate)
        End Sub

    End Class

    Public Class ptPatientESSRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

    Public Class ptPatientESSDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptPatientESSDataSet, ByVal lngPatientESSID As Long) As Integer
            Return FillBy(dataSet, "PatientESSID", lngPatientESSID)
        End Function

    End Class

#End Region

#Region " Therapy visits "

    ''' <summary>
    ''' Holds one table named "ptPatientTherapyInfo", with one row per therapy record.
    ''' </summary>
    Public Class ptPatientTherapyInfoDataSet
        Inherits DeklaritDataSet(Of ptPatientTherapyInfoDataTable)

        Public ReadOnly Property ptPatientTherapyInfo() As ptPatientTherapyInfoDataTable
            Get
                Return Table
            End Get
        End Property

    End Class

    Public Class ptPatientTherapyInfoDataTable
        Inherits DeklaritDataTable(Of ptPatientTherapyInfoRow)

        Public Sub New()
            ' Twenty-two columns with PatientTherapyInfoID first. An Update of a changed row binds
            ' the 21 other columns to @p0 to @p20 and matches on "PatientTherapyInfoID = @p21".
            ' MachineID and HumidifierID are Int64 values that this layer does not check.
            MyBase.New("PatientTherapyInfoID Int64, PatientID Int64, PatientTherapyInfoDate DateTime, PatientTherapyInfoESS Int32, PatientTherapyInfoAHI Int32, PatientTherapyBloodPressure String, PatientTherapyInfoPressure Int32, PatientTherapyInfoCompliance Int32, PatientTherapyInfoProblemLeak Boolean, PatientTherapyInfoSymptomReport String, PatientTherapyCPAPSideEffects String, PatientTherapyTechnicalComment String, PatientTherapyPrescribedPressure String, PatientTherapyMask String, PatientTherapyChinstrap String, MachineID Int64, PatientTherapyMachineSerial String, PatientTherapyEquipmentDueDate DateTime, HumidifierID Int64, PatientTherapyPercentNights Decimal, PatientTherapyOutcome String, PatientTherapyReviewingClinician String")
        End Sub

        ''' <summary>
        ''' The 21 parameters match columns 1 to 21 in order. Column names mix the
        ''' "PatientTherapyInfo" and "PatientTherapy" prefixes, and each must be kept exactly as the
        ''' database has it.
        ''' </summary>
        Public Sub AddptPatientTherapyInfoRow(ByVal lngPatientID As Long, ByVal dPatientTherapyInfoDate As Date, ByVal intPatientTherapyInfoESS As Integer,
                ByVal intPatientTherapyInfoAHI As Integer, ByVal strPatientTherapyBloodPressure As String, ByVal intPatientTherapyInfoPressure As Integer,
                ByVal intPatientTherapyInfoCompliance As Integer, ByVal blnPatientTherapyInfoProblemLeak As Boolean, ByVal strPatientTherapyInfoSymptomReport As String,
                ByVal strPatientTherapyCPAPSideEffects As String, ByVal strPatientTherapyTechnicalComment As String, ByVal strPatientTherapyPrescribedPressure As String,
                ByVal strPatientTherapyMask As String, ByVal strPatientTherapyChinstrap As String, ByVal lngMachineID As Long,
                ByVal strPatientTherapyMachineSerial As String, ByVal dPatientTherapyEquipmentDueDate As Date, ByVal lngHumidifierID As Long,
                ByVal decPatientTherapyPercentNights As Decimal, ByVal strPatientTherapyOutcome As String, ByVal strPatientTherapyReviewingClinician As String)
            ' AddRow places lngPatientID in column 1 and strPatientTherapyReviewingClinician in
            ' column 21. Any change to the column list needs the same change in this order.
            AddRow(lngPatientID, dPatientTherapyInfoDate, intPatientTherapyInfoESS, intPatientTherapyInfoAHI, strPatientTherapyBloodPressure, intPatientTherapyInfoPressure,
                    intPatientTherapyInfoCompliance, blnPatientTherapyInfoProblemLeak, strPatientTherapyInfoSymptomReport, strPatientTherapyCPAPSideEffects, strPatientTherapyTechnicalComment, strPatientTherapyPrescribedPressure,
                    strPatientTherapyMask, strPatientTherapyChinstrap, lngMachineID, strPatientTherapyMachineSerial, dPatientTherapyEquipmentDueDate, lngHumidifierID,
                    decPatientTherapyPercentNights, strPatientTherapyOutcome, strPatientTherapyReviewingClinician)
        End Sub

    End Class

    ''' <summary>
    ''' Typed access to every therapy column except the key and PatientID, which are read through
    ''' the indexer.
    ''' </summary>
    Public Class ptPatientTherapyInfoRow
        Inherits DeklaritRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property PatientTherapyInfoDate() As Date
            Get
                Return GetColumn(Of Date)("PatientTherapyInfoDate")
            End Get
            Set(ByVal value As Date)
                SetColumn("PatientTherapyInfoDate", value)
            End Set
        End Property

        ''' <summary>
        ''' An Int32 column, read back as Integer. A DBNull value makes CType throw.
        ''' </summary>
        Public Property PatientTherapyInfoESS() As Integer
            Get
                Return GetColumn(Of Integer)("PatientTherapyInfoESS")
            End Get
            Set(ByVal value As Integer)
                SetColumn("PatientTherapyInfoESS", value)
            End Set
        End Property

        Public Property PatientTherapyInfoAHI() As Integer
            Get
                Return GetColumn(Of Integer)("PatientTherapyInfoAHI")
            End Get
            Set(ByVal value As Integer)
                SetColumn("PatientTherapyInfoAHI", value)
            End Set
        End Property

        Public Property PatientTherapyBloodPressure() As String
            Get
                Return GetColumn(Of String)("PatientTherapyBloodPressure")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyBloodPressure", value)
            End Set
        End Property

        Public Property PatientTherapyInfoPressure() As Integer
            Get
                Return GetColumn(Of Integer)("PatientTherapyInfoPressure")
            End Get
            Set(ByVal value As Integer)
                SetColumn("PatientTherapyInfoPressure", value)
            End Set
        End Property

        Public Property PatientTherapyInfoCompliance() As Integer
            Get
                Return GetColumn(Of Integer)("PatientTherapyInfoCompliance")
            End Get
            Set(ByVal value As Integer)
                SetColumn("PatientTherapyInfoCompliance", value)
            End Set
        End Property

        Public Property PatientTherapyInfoProblemLeak() As Boolean
            Get
                Return GetColumn(Of Boolean)("PatientTherapyInfoProblemLeak")
            End Get
            Set(ByVal value As Boolean)
                SetColumn("PatientTherapyInfoProblemLeak", value)
            End Set
        End Property

        Public Property PatientTherapyInfoSymptomReport() As String
            Get
                Return GetColumn(Of String)("PatientTherapyInfoSymptomReport")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyInfoSymptomReport", value)
            End Set
        End Property

        Public Property PatientTherapyCPAPSideEffects() As String
            Get
                Return GetColumn(Of String)("PatientTherapyCPAPSideEffects")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyCPAPSideEffects", value)
            End Set
        End Property

        Public Property PatientTherapyTechnicalComment() As String
            Get
                Return GetColumn(Of String)("PatientTherapyTechnicalComment")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyTechnicalComment", value)
            End Set
        End Property

        Public Property PatientTherapyPrescribedPressure() As String
            Get
                Return GetColumn(Of String)("PatientTherapyPrescribedPressure")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyPrescribedPressure", value)
            End Set
        End Property

        Public Property PatientTherapyMask() As String
            Get
                Return GetColumn(Of String)("PatientTherapyMask")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyMask", value)
            End Set
        End Property

        Public Property PatientTherapyChinstrap() As String
            Get
                Return GetColumn(Of String)("PatientTherapyChinstrap")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyChinstrap", value)
            End Set
        End Property

        ''' <summary>
        ''' The stored Int64 converts straight to Long.
        ''' </summary>
        Public Property MachineID() As Long
            Get
                Return GetColumn(Of Long)("MachineID")
            End Get
            Set(ByVal value As Long)
                SetColumn("MachineID", value)
            End Set
        End Property

        Public Property PatientTherapyMachineSerial() As String
            Get
                Return GetColumn(Of String)("PatientTherapyMachineSerial")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyMachineSerial", value)
            End Set
        End Property

        Public Property PatientTherapyEquipmentDueDate() As Date
            Get
                Return GetColumn(Of Date)("PatientTherapyEquipmentDueDate")
            End Get
            Set(ByVal value As Date)
                SetColumn("PatientTherapyEquipmentDueDate", value)
            End Set
        End Property

        Public Property HumidifierID() As Long
            Get
                Return GetColumn(Of Long)("HumidifierID")
            End Get
            Set(ByVal value As Long)
                SetColumn("HumidifierID", value)
            End Set
        End Property

        ''' <summary>
        ''' PatientTherapyPercentNights is the only Decimal column in this table. The other numeric
        ''' values are Int32 or Int64.
        ''' </summary>
        Public Property PatientTherapyPercentNights() As Decimal
            Get
                Return GetColumn(Of Decimal)("PatientTherapyPercentNights")
            End Get
            Set(ByVal value As Decimal)
                SetColumn("PatientTherapyPercentNights", value)
            End Set
        End Property

        Public Property PatientTherapyOutcome() As String
            Get
                Return GetColumn(Of String)("PatientTherapyOutcome")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyOutcome", value)
            End Set
        End Property

        Public Property PatientTherapyReviewingClinician() As String
            Get
                Return GetColumn(Of String)("PatientTherapyReviewingClinician")
            End Get
            Set(ByVal value As String)
                SetColumn("PatientTherapyReviewingClinician", value)
            End Set
        End Property

    End Class

    Public Class ptPatientTherapyInfoDataAdapter
        Inherits DeklaritTableAdapter

        Public Function Fill(ByVal dataSet As ptPatientTherapyInfoDataSet, ByVal lngPatientTherapyInfoID As Long) As Integer
            Return FillBy(dataSet, "PatientTherapyInfoID", lngPatientTherapyInfoID)
        End Function

    End Class

#End Region

End Namespace
