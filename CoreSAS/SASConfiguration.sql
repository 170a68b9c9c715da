-- SAS configuration database: one row of configurations for each application database that
-- CoreSAS processes (live = 1), and the two views that SASGUI's Configure dialog reads.
CREATE TABLE configurations (
    ID_Configuration int NOT NULL PRIMARY KEY,
    Live bit NOT NULL DEFAULT 0,
    Description varchar(50) NULL,
    AuthorityID varchar(50) NULL,
    SystemID varchar(50) NULL,
    LogDir varchar(50) NULL,
    Verbose bit NULL,
    MinutesToWait int NULL,
    ExpectingScannedDocuments bit NULL,
    DataBaseConnectionString varchar(250) NULL,
    DBTableName varchar(50) NULL,
    AccessDB bit NULL,
    IsCaptureDB bit NULL,
    CaptureVersion varchar(10) NULL,
    NewStatusValue int NULL,
    DBField_IDField varchar(50) NULL,
    DBField_SubmissionID varchar(50) NULL,
    DBField_DateEntered varchar(50) NULL,
    DBField_DateSubmitted varchar(50) NULL,
    DBField_SASSubmittedDate varchar(50) NULL,
    DBField_ObjectType varchar(50) NULL,
    DBField_ApplicationFormIndicator varchar(50) NULL,
    DBField_StatusID varchar(50) NULL,
    DBField_DZAFilename varchar(50) NULL,
    DBField_Description varchar(50) NULL,
    DBField_SheetNo varchar(50) NULL,
    DBField_DocNo varchar(50) NULL,
    DBField_RevNo varchar(50) NULL,
    DBField_DocType varchar(50) NULL,
    DBField_Filename varchar(50) NULL,
    VMRFileIDBarcodeFieldName varchar(50) NULL,
    ApplicationFieldNamesList varchar(1500) NULL,
    DocumentFieldNamesList varchar(1500) NULL,
    SchemaLocation varchar(250) NULL,
    OutputFolder varchar(250) NULL,
    LADSDirectory varchar(250) NULL,
    MappedDriveLetter varchar(50) NULL,
    UNCPath varchar(50) NULL
)
GO
CREATE VIEW vw_configs AS
SELECT ID_Configuration, AuthorityID, Description, DBField_IDField, DBField_SubmissionID, DBField_DateEntered, DBField_DateSubmitted,
       DBField_SASSubmittedDate, DBField_ObjectType, DBField_ApplicationFormIndicator, DBField_StatusID, DBField_DZAFilename, DBField_Description,
       DBField_SheetNo, DBField_DocNo, DBField_RevNo, DBField_DocType, DBField_Filename, DataBaseConnectionString, SystemID,
       ExpectingScannedDocuments, OutputFolder, LADSDirectory, ApplicationFieldNamesList, DocumentFieldNamesList, DBTableName, SchemaLocation,
       MinutesToWait, NewStatusValue, Verbose, IsCaptureDB, AccessDB, MappedDriveLetter, UNCPath, Live, CaptureVersion, LogDir,
       VMRFileIDBarcodeFieldName
FROM configurations
GO
CREATE VIEW vw_configsummary AS
SELECT ID_Configuration, AuthorityID, Description
FROM configurations
GO
