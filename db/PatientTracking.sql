-- Patient Tracking schema for MariaDB: the x* and pt* tables behind the data layer
-- (src/DeKlaritPatientTracking) and the vw* / sLogon views its list adapters read.
-- Columns are in the order the data layer's typed tables use: the key first, then the
-- Add...Row arguments. db/setup.sh loads this file on every run, so every statement must be
-- safe to repeat. Nothing is seeded: the program adds its own lookup rows at start.

-- ** Administration **

CREATE TABLE IF NOT EXISTS xConfigurations (
    ConfigurationID INT AUTO_INCREMENT PRIMARY KEY,
    ConfigurationKey VARCHAR(255),
    ConfigurationValue TEXT,
    ConfigurationPC VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS xPrivileges (
    PrivilegeID INT AUTO_INCREMENT PRIMARY KEY,
    PrivilegeLevel INT,
    PrivilegeDescription VARCHAR(255)
);

-- The password compares case-sensitively at logon.
CREATE TABLE IF NOT EXISTS xUsers (
    UserID INT AUTO_INCREMENT PRIMARY KEY,
    UserName VARCHAR(255),
    UserPassword VARCHAR(255) COLLATE utf8mb4_bin,
    UserIsActive BOOLEAN,
    PrivilegeID INT
);

CREATE TABLE IF NOT EXISTS xDefaults (
    DefaultID INT AUTO_INCREMENT PRIMARY KEY,
    DefaultKey VARCHAR(255),
    DefaultValue TEXT
);

CREATE TABLE IF NOT EXISTS xStatus (
    StatusID INT AUTO_INCREMENT PRIMARY KEY,
    StatusName VARCHAR(255)
);

-- The insert time of a licence row is text, day first, as clsDatabaseFunctions writes it.
CREATE TABLE IF NOT EXISTS xLicenses (
    LicenseID INT AUTO_INCREMENT PRIMARY KEY,
    LicenseKey VARCHAR(255),
    LicenseValue TEXT,
    LicenseDate VARCHAR(50)
);

CREATE TABLE IF NOT EXISTS xLicenseServer (
    LicenseServerID INT AUTO_INCREMENT PRIMARY KEY,
    LicenseServerKey VARCHAR(255),
    LicenseServerValue TEXT,
    LicenseServerDate VARCHAR(50)
);

CREATE TABLE IF NOT EXISTS xErrorLogging (
    ErrorLoggingID INT AUTO_INCREMENT PRIMARY KEY,
    ErrorLoggingDescription TEXT,
    ErrorLoggingDate DATETIME,
    UserID INT
);

-- ** Companies, contacts and addresses **

CREATE TABLE IF NOT EXISTS xCompanyTypes (
    CompanyTypeID INT AUTO_INCREMENT PRIMARY KEY,
    CompanyTypeName VARCHAR(255),
    CompanyTypeShow BOOLEAN
);

CREATE TABLE IF NOT EXISTS xCompanies (
    CompanyID INT AUTO_INCREMENT PRIMARY KEY,
    CompanyCode VARCHAR(255),
    CompanyName VARCHAR(255),
    CompanyABN VARCHAR(255),
    CompanyDateCreated DATETIME,
    CompanyIsActive BOOLEAN,
    CompanyNote TEXT,
    CompanyTypeID INT,
    CompanyWebsite VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS xAddressTypes (
    AddressTypeID INT AUTO_INCREMENT PRIMARY KEY,
    AddressTypeName VARCHAR(255),
    AddressTypeShow BOOLEAN
);

CREATE TABLE IF NOT EXISTS xSuburbs (
    SuburbID INT AUTO_INCREMENT PRIMARY KEY,
    SuburbName VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS xPostcodes (
    PostcodeID INT AUTO_INCREMENT PRIMARY KEY,
    PostcodeNumber VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS xStates (
    StateID INT AUTO_INCREMENT PRIMARY KEY,
    StateName VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS xCountries (
    CountryID INT AUTO_INCREMENT PRIMARY KEY,
    CountryCode VARCHAR(255),
    CountryName VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS xAddresses (
    AddressID INT AUTO_INCREMENT PRIMARY KEY,
    AddressLine1 VARCHAR(255),
    AddressLine2 VARCHAR(255),
    AddressTypeID INT,
    SuburbID INT,
    StateID INT,
    PostcodeID INT,
    CountryID INT,
    CompanyID INT
);

CREATE TABLE IF NOT EXISTS xSalutation (
    SalutationID INT AUTO_INCREMENT PRIMARY KEY,
    SalutationName VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS xDepartment (
    DepartmentID INT AUTO_INCREMENT PRIMARY KEY,
    DepartmentCode VARCHAR(255),
    DepartmentName VARCHAR(255),
    DepartmentIsActive BOOLEAN
);

CREATE TABLE IF NOT EXISTS xContacts (
    ContactID INT AUTO_INCREMENT PRIMARY KEY,
    ContactCode VARCHAR(255),
    ContactPosition VARCHAR(255),
    ContactFirstName VARCHAR(255),
    ContactLastName VARCHAR(255),
    ContactInitials VARCHAR(255),
    ContactPhone1 VARCHAR(255),
    ContactPhone2 VARCHAR(255),
    ContactMobile VARCHAR(255),
    ContactFax VARCHAR(255),
    ContactEmail VARCHAR(255),
    ContactNote TEXT,
    ContactIsActive BOOLEAN,
    SalutationID INT,
    CompanyID INT,
    DepartmentID INT,
    ContactPicture LONGBLOB
);

CREATE TABLE IF NOT EXISTS xAttachmentType (
    AttachmentTypeID INT AUTO_INCREMENT PRIMARY KEY,
    AttachmentTypeDescription VARCHAR(255),
    AttachmentTypeIsActive BOOLEAN
);

-- ForeignID is the contact the file belongs to.
CREATE TABLE IF NOT EXISTS xAttachment (
    AttachmentID INT AUTO_INCREMENT PRIMARY KEY,
    ForeignID INT,
    AttachmentFileName VARCHAR(1024),
    AttachmentTypeID INT
);

-- ** Patients **

CREATE TABLE IF NOT EXISTS ptSite (
    SiteID BIGINT AUTO_INCREMENT PRIMARY KEY,
    SiteDescription VARCHAR(255),
    SiteIsActive BOOLEAN
);

CREATE TABLE IF NOT EXISTS ptStage (
    StageID BIGINT AUTO_INCREMENT PRIMARY KEY,
    StageDescription VARCHAR(255),
    StageIsActive BOOLEAN
);

CREATE TABLE IF NOT EXISTS ptOutcome (
    OutcomeID BIGINT AUTO_INCREMENT PRIMARY KEY,
    OutcomeDescription VARCHAR(255),
    OutcomeIsActive BOOLEAN
);

CREATE TABLE IF NOT EXISTS ptMachine (
    MachineID BIGINT AUTO_INCREMENT PRIMARY KEY,
    MachineName VARCHAR(255),
    MachineActive BOOLEAN
);

CREATE TABLE IF NOT EXISTS ptHumidifier (
    HumidifierID BIGINT AUTO_INCREMENT PRIMARY KEY,
    HumidifierName VARCHAR(255),
    HumidifierActive BOOLEAN
);

-- The stage, outcome and PatientTherapyInfo* columns hold display text, not IDs.
CREATE TABLE IF NOT EXISTS ptPatient (
    PatientID BIGINT AUTO_INCREMENT PRIMARY KEY,
    PatientFirstName VARCHAR(255),
    PatientLastName VARCHAR(255),
    PatientDOB DATETIME,
    PatientSex VARCHAR(50),
    PatientWeight DECIMAL(18,4),
    PatientReferralDate DATETIME,
    SiteID BIGINT,
    PatientSleepStudyDate DATETIME,
    PatientBMI DECIMAL(18,4),
    PatientESS DECIMAL(18,4),
    PatientBerlinPos DECIMAL(18,4),
    PatientAHI DECIMAL(18,4),
    PatientCurrentStage VARCHAR(255),
    PatientCurrentStageOutcome VARCHAR(255),
    PatientNotes TEXT,
    PatientIsActive BOOLEAN,
    PatientTherapyInfoSymptoms TEXT,
    PatientTherapyInfoMachineName VARCHAR(255),
    PatientTherapyInfoMachineSerial VARCHAR(255),
    PatientTherapyInfoMaskIssued VARCHAR(255),
    PatientTherapyInfoChinstrap VARCHAR(255),
    PatientTherapyInfoGeneralComment TEXT
);

CREATE TABLE IF NOT EXISTS ptPatientStage (
    PatientStageID BIGINT AUTO_INCREMENT PRIMARY KEY,
    PatientID BIGINT,
    StageID BIGINT,
    PatientStageDate DATETIME,
    PatientStageDueDate DATETIME,
    OutcomeID BIGINT,
    PatientStageNote TEXT
);

CREATE TABLE IF NOT EXISTS ptPatientBMI (
    PatientBMIID BIGINT AUTO_INCREMENT PRIMARY KEY,
    PatientID BIGINT,
    BMI DECIMAL(18,4),
    PatientBMIDate DATETIME
);

CREATE TABLE IF NOT EXISTS ptPatientAHI (
    PatientAHIID BIGINT AUTO_INCREMENT PRIMARY KEY,
    PatientID BIGINT,
    AHI DECIMAL(18,4),
    PatientAHIDate DATETIME
);

CREATE TABLE IF NOT EXISTS ptPatientBerlinPos (
    PatientBerlinPosID BIGINT AUTO_INCREMENT PRIMARY KEY,
    PatientID BIGINT,
    BerlinPos INT,
    PatientBerlinPosDate DATETIME
);

CREATE TABLE IF NOT EXISTS ptPatientESS (
    PatientESSID BIGINT AUTO_INCREMENT PRIMARY KEY,
    PatientID BIGINT,
    ESS DECIMAL(18,4),
    PatientESSDate DATETIME
);

-- A CPAP trial visit. A blank date arrives as 0001-01-01, which DATETIME holds.
CREATE TABLE IF NOT EXISTS ptPatientTherapyInfo (
    PatientTherapyInfoID BIGINT AUTO_INCREMENT PRIMARY KEY,
    PatientID BIGINT,
    PatientTherapyInfoDate DATETIME,
    PatientTherapyInfoESS INT,
    PatientTherapyInfoAHI INT,
    PatientTherapyBloodPressure VARCHAR(255),
    PatientTherapyInfoPressure INT,
    PatientTherapyInfoCompliance INT,
    PatientTherapyInfoProblemLeak BOOLEAN,
    PatientTherapyInfoSymptomReport TEXT,
    PatientTherapyCPAPSideEffects TEXT,
    PatientTherapyTechnicalComment TEXT,
    PatientTherapyPrescribedPressure VARCHAR(255),
    PatientTherapyMask VARCHAR(255),
    PatientTherapyChinstrap VARCHAR(255),
    MachineID BIGINT,
    PatientTherapyMachineSerial VARCHAR(255),
    PatientTherapyEquipmentDueDate DATETIME,
    HumidifierID BIGINT,
    PatientTherapyPercentNights DECIMAL(18,4),
    PatientTherapyOutcome VARCHAR(255),
    PatientTherapyReviewingClinician VARCHAR(255)
);

-- ** Views: one table each, read as it is **

CREATE OR REPLACE VIEW vwConfigurations AS SELECT * FROM xConfigurations;
CREATE OR REPLACE VIEW vwPrivileges AS SELECT PrivilegeID, PrivilegeDescription, PrivilegeLevel FROM xPrivileges;
CREATE OR REPLACE VIEW vwDefaults AS SELECT * FROM xDefaults;
CREATE OR REPLACE VIEW vwStatus AS SELECT * FROM xStatus;
CREATE OR REPLACE VIEW vwLicenses AS SELECT * FROM xLicenses;
CREATE OR REPLACE VIEW vwCompanyTypes AS SELECT * FROM xCompanyTypes;
CREATE OR REPLACE VIEW vwAddressTypes AS SELECT * FROM xAddressTypes;
CREATE OR REPLACE VIEW vwSuburbs AS SELECT * FROM xSuburbs;
CREATE OR REPLACE VIEW vwcSuburbs AS SELECT * FROM xSuburbs;
CREATE OR REPLACE VIEW vwPostcodes AS SELECT * FROM xPostcodes;
CREATE OR REPLACE VIEW vwStates AS SELECT * FROM xStates;
CREATE OR REPLACE VIEW vwCountries AS SELECT * FROM xCountries;
CREATE OR REPLACE VIEW vwAddress AS SELECT * FROM xAddresses;
CREATE OR REPLACE VIEW vwSalute AS SELECT * FROM xSalutation;
CREATE OR REPLACE VIEW vwDepartment AS SELECT * FROM xDepartment;
CREATE OR REPLACE VIEW vwContacts AS SELECT * FROM xContacts;
CREATE OR REPLACE VIEW vwcContacts AS SELECT * FROM xContacts;
CREATE OR REPLACE VIEW vwAttachment AS SELECT * FROM xAttachment;
CREATE OR REPLACE VIEW vwAttachmentType AS SELECT * FROM xAttachmentType;
CREATE OR REPLACE VIEW vwSite AS SELECT * FROM ptSite;
CREATE OR REPLACE VIEW vwSiteBySiteDescription AS SELECT * FROM ptSite;
CREATE OR REPLACE VIEW vwStage AS SELECT * FROM ptStage;
CREATE OR REPLACE VIEW vwStageByStageDescription AS SELECT * FROM ptStage;
CREATE OR REPLACE VIEW vwOutcome AS SELECT * FROM ptOutcome;
CREATE OR REPLACE VIEW vwOutcomeByOutcomeName AS SELECT * FROM ptOutcome;
CREATE OR REPLACE VIEW vwMachine AS SELECT * FROM ptMachine;
CREATE OR REPLACE VIEW vwMachineByMachineName AS SELECT * FROM ptMachine;
CREATE OR REPLACE VIEW vwHumidifier AS SELECT * FROM ptHumidifier;
CREATE OR REPLACE VIEW vwHumidifierByHumidifierName AS SELECT * FROM ptHumidifier;
CREATE OR REPLACE VIEW vwPatientBMI AS SELECT * FROM ptPatientBMI;
CREATE OR REPLACE VIEW vwPatientAHI AS SELECT * FROM ptPatientAHI;
CREATE OR REPLACE VIEW vwPatientBerlinPos AS SELECT * FROM ptPatientBerlinPos;
CREATE OR REPLACE VIEW vwPatientESS AS SELECT * FROM ptPatientESS;
CREATE OR REPLACE VIEW vwPatientTherapyInfo AS SELECT * FROM ptPatientTherapyInfo;

-- ** Views: joined **

CREATE OR REPLACE VIEW sLogon AS
    SELECT UserID, UserName, UserPassword, UserIsActive, PrivilegeID FROM xUsers;

CREATE OR REPLACE VIEW vwUsers AS
    SELECT u.UserID, u.UserName, u.UserIsActive, u.PrivilegeID, p.PrivilegeDescription
    FROM xUsers u INNER JOIN xPrivileges p ON p.PrivilegeID = u.PrivilegeID;

CREATE OR REPLACE VIEW vwCompanies AS
    SELECT c.*, t.CompanyTypeName, t.CompanyTypeShow
    FROM xCompanies c INNER JOIN xCompanyTypes t ON t.CompanyTypeID = c.CompanyTypeID;

CREATE OR REPLACE VIEW vwPatient AS
    SELECT p.PatientID, p.PatientFirstName, p.PatientLastName, p.PatientDOB, p.PatientSex,
        p.PatientReferralDate, s.SiteDescription, p.PatientIsActive, p.PatientSleepStudyDate,
        p.PatientBMI, p.PatientESS, p.PatientBerlinPos, p.PatientAHI, p.PatientCurrentStage,
        p.PatientCurrentStageOutcome, p.PatientNotes, p.PatientTherapyInfoSymptoms,
        p.PatientTherapyInfoMachineName, p.PatientTherapyInfoMachineSerial
    FROM ptPatient p INNER JOIN ptSite s ON s.SiteID = p.SiteID;

-- Every stage row with its patient, for the patient list export.
CREATE OR REPLACE VIEW vwPatientStage AS
    SELECT ps.PatientStageID, ps.PatientID, p.PatientFirstName, p.PatientLastName,
        s.SiteDescription, p.PatientIsActive, ps.StageID, st.StageDescription, ps.OutcomeID,
        o.OutcomeDescription, ps.PatientStageDate, ps.PatientStageDueDate, ps.PatientStageNote,
        p.PatientBMI, p.PatientAHI, p.PatientBerlinPos, p.PatientESS, p.PatientSleepStudyDate
    FROM ptPatientStage ps
        INNER JOIN ptPatient p ON p.PatientID = ps.PatientID
        INNER JOIN ptSite s ON s.SiteID = p.SiteID
        LEFT JOIN ptStage st ON st.StageID = ps.StageID
        LEFT JOIN ptOutcome o ON o.OutcomeID = ps.OutcomeID;

-- The adapter orders it newest first.
CREATE OR REPLACE VIEW vwPatientStageByPatientID AS
    SELECT ps.PatientStageID, ps.PatientID, ps.PatientStageDate, ps.PatientStageDueDate,
        ps.StageID, st.StageDescription, ps.OutcomeID, o.OutcomeDescription, ps.PatientStageNote
    FROM ptPatientStage ps
        LEFT JOIN ptStage st ON st.StageID = ps.StageID
        LEFT JOIN ptOutcome o ON o.OutcomeID = ps.OutcomeID;

-- Loaned equipment per visit; the adapter keeps the visits whose due date has passed.
CREATE OR REPLACE VIEW vwPatientLostEquipment AS
    SELECT t.PatientID, p.PatientFirstName, p.PatientLastName, p.PatientDOB, m.MachineName,
        t.PatientTherapyMask, t.PatientTherapyChinstrap, t.PatientTherapyInfoDate,
        t.PatientTherapyEquipmentDueDate
    FROM ptPatientTherapyInfo t
        INNER JOIN ptPatient p ON p.PatientID = t.PatientID
        LEFT JOIN ptMachine m ON m.MachineID = t.MachineID;
