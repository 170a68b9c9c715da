-- Sample SAS configuration for the start command: two live configurations over the sample
-- application database, with every folder under /tmp/sas-sample.
INSERT INTO configurations (ID_Configuration, Live, Description, AuthorityID, SystemID, LogDir, Verbose, MinutesToWait,
    ExpectingScannedDocuments, DataBaseConnectionString, DBTableName, AccessDB, IsCaptureDB, CaptureVersion, NewStatusValue,
    DBField_IDField, DBField_SubmissionID, DBField_DateEntered, DBField_DateSubmitted, DBField_SASSubmittedDate,
    DBField_ObjectType, DBField_ApplicationFormIndicator, DBField_StatusID, DBField_DZAFilename, DBField_Description,
    DBField_SheetNo, DBField_DocNo, DBField_RevNo, DBField_DocType, DBField_Filename, VMRFileIDBarcodeFieldName,
    ApplicationFieldNamesList, DocumentFieldNamesList, SchemaLocation, OutputFolder, LADSDirectory, MappedDriveLetter, UNCPath)
VALUES (1, 1, 'Planning applications', '101', '1', '/tmp/sas-sample/logs', 1, 1,
    1, 'Data Source=127.0.0.1,14330;Initial Catalog=Applications;User ID=sas;Password=sas', 'submissions', 0, 0, '', 2,
    'ID', 'SubmissionID', 'DateEntered', 'DateSubmitted', 'SASSubmittedDate',
    'ObjectType', 'IsApplicationForm', 'StatusID', 'DZAFilename', 'Description',
    'SheetNo', 'DocNo', 'RevNo', 'DocType', 'FileName', 'VMRBarcode',
    'ApplicantName,SiteAddress', 'ScannedBy', '/tmp/sas-sample/schemas', '/tmp/sas-sample/output', '/tmp/sas-sample/lads', 'S:', '/tmp/sas-sample/scans')
GO
INSERT INTO configurations (ID_Configuration, Live, Description, AuthorityID, SystemID, LogDir, Verbose, MinutesToWait,
    ExpectingScannedDocuments, DataBaseConnectionString, DBTableName, AccessDB, IsCaptureDB, CaptureVersion, NewStatusValue,
    DBField_IDField, DBField_SubmissionID, DBField_DateEntered, DBField_DateSubmitted, DBField_SASSubmittedDate,
    DBField_ObjectType, DBField_ApplicationFormIndicator, DBField_StatusID, DBField_DZAFilename, DBField_Description,
    DBField_SheetNo, DBField_DocNo, DBField_RevNo, DBField_DocType, DBField_Filename, VMRFileIDBarcodeFieldName,
    ApplicationFieldNamesList, DocumentFieldNamesList, SchemaLocation, OutputFolder, LADSDirectory, MappedDriveLetter, UNCPath)
VALUES (2, 1, 'Building control capture', '101', '2', '/tmp/sas-sample/logs', 1, 1,
    1, 'Data Source=127.0.0.1,14330;Initial Catalog=Applications;User ID=sas;Password=sas', 'capture', 0, 1, 'BC', 2,
    'ID', 'SubmissionID', 'DateEntered', 'DateSubmitted', 'SASSubmittedDate',
    'TemplateID', 'IsApplicationForm', 'StatusID', 'DZAFilename', 'Description',
    'SheetNo', 'DocNo', 'RevNo', 'DocType', 'FileName', 'VMRBarcode',
    'ApplicantName,SiteAddress', 'ScannedBy', '/tmp/sas-sample/schemas', '/tmp/sas-sample/output', '/tmp/sas-sample/lads', 'S:', '/tmp/sas-sample/scans')
GO
