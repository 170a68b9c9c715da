-- Sample application database for the start command: scanned submissions (an application form
-- row and document rows for each), a capture table with the capture flags, and the object
-- types of the capture templates. FileName holds the mapped drive S:, which the configuration
-- maps to the scans folder.
CREATE TABLE submissions (
    ID int NOT NULL PRIMARY KEY,
    SubmissionID varchar(50) NOT NULL,
    StatusID int NOT NULL,
    IsApplicationForm int NOT NULL,
    ObjectType int NULL,
    Description varchar(100) NULL,
    ApplicantName varchar(100) NULL,
    SiteAddress varchar(200) NULL,
    DateSubmitted datetime NULL,
    DateEntered datetime NULL,
    FileName varchar(250) NULL,
    DocNo varchar(20) NULL,
    SheetNo varchar(20) NULL,
    RevNo varchar(20) NULL,
    DocType varchar(50) NULL,
    ScannedBy varchar(50) NULL,
    VMRBarcode varchar(50) NULL,
    SASSubmittedDate datetime NULL,
    DZAFilename varchar(100) NULL,
    Processed int NULL
)
GO
CREATE TABLE capture (
    ID int NOT NULL PRIMARY KEY,
    SubmissionID varchar(50) NOT NULL,
    StatusID int NOT NULL,
    IsApplicationForm int NOT NULL,
    TemplateID int NULL,
    IS_fullplans int NOT NULL DEFAULT 0,
    is_buildingnotice int NOT NULL DEFAULT 0,
    is_regularisationcert int NOT NULL DEFAULT 0,
    is_replacementdandw int NOT NULL DEFAULT 0,
    IS_planningapplication int NOT NULL DEFAULT 0,
    is_advertisementconsent int NOT NULL DEFAULT 0,
    is_woodland int NOT NULL DEFAULT 0,
    is_householder int NOT NULL DEFAULT 0,
    is_listedbuilding int NOT NULL DEFAULT 0,
    is_LDC192 int NOT NULL DEFAULT 0,
    is_LDC191 int NOT NULL DEFAULT 0,
    Description varchar(100) NULL,
    ApplicantName varchar(100) NULL,
    SiteAddress varchar(200) NULL,
    DateSubmitted datetime NULL,
    DateEntered datetime NULL,
    FileName varchar(250) NULL,
    DocNo varchar(20) NULL,
    SheetNo varchar(20) NULL,
    RevNo varchar(20) NULL,
    DocType varchar(50) NULL,
    ScannedBy varchar(50) NULL,
    VMRBarcode varchar(50) NULL,
    SASSubmittedDate datetime NULL,
    DZAFilename varchar(100) NULL,
    Processed int NULL
)
GO
CREATE TABLE tbl_objtype (
    TemplateID int NOT NULL PRIMARY KEY,
    ObjectType int NOT NULL
)
GO
INSERT INTO submissions (ID, SubmissionID, StatusID, IsApplicationForm, ObjectType, Description, ApplicantName, SiteAddress, DateSubmitted, DateEntered, FileName, DocNo, SheetNo, RevNo, DocType, ScannedBy, VMRBarcode)
VALUES (1, 'PA-2026-0001', 1, 1, 3, 'Application form', 'J Smith', '1 High Street', '2026-12-01 09:30:00', '2026-12-01 10:00:00', 'S:/PA-2026-0001-form.txt', '1', '1', 'A', 'Form', 'scanner1', 'VMR0001')
GO
INSERT INTO submissions (ID, SubmissionID, StatusID, IsApplicationForm, ObjectType, Description, ApplicantName, SiteAddress, DateSubmitted, DateEntered, FileName, DocNo, SheetNo, RevNo, DocType, ScannedBy, VMRBarcode)
VALUES (2, 'PA-2026-0001', 1, 0, 3, 'Site plan', 'J Smith', '1 High Street', '2026-12-01 09:30:00', '2026-12-01 10:05:00', 'S:/PA-2026-0001-plan.txt', '2', '1', 'A', 'Plan', 'scanner1', 'VMR0001')
GO
INSERT INTO submissions (ID, SubmissionID, StatusID, IsApplicationForm, ObjectType, Description, ApplicantName, SiteAddress, DateSubmitted, DateEntered, FileName, DocNo, SheetNo, RevNo, DocType, ScannedBy, VMRBarcode)
VALUES (3, 'PA-2026-0002', 1, 0, 3, 'Elevations', 'A Jones', '2 Mill Lane', '2026-12-02 11:00:00', '2026-12-02 11:30:00', 'S:/PA-2026-0002-elevations.txt', '1', '1', 'A', 'Plan', 'scanner1', 'VMR0003')
GO
INSERT INTO capture (ID, SubmissionID, StatusID, IsApplicationForm, TemplateID, IS_fullplans, Description, ApplicantName, SiteAddress, DateSubmitted, DateEntered, FileName, DocNo, SheetNo, RevNo, DocType, ScannedBy, VMRBarcode)
VALUES (1, 'BC-2026-0001', 1, 1, 12, -1, 'Full plans application', 'B Brown', '3 Church Road', '2026-12-02 14:00:00', '2026-12-02 14:30:00', 'S:/BC-2026-0001-form.txt', '1', '1', 'A', 'Form', 'scanner2', 'VMR0002')
GO
INSERT INTO capture (ID, SubmissionID, StatusID, IsApplicationForm, TemplateID, Description, ApplicantName, SiteAddress, DateSubmitted, DateEntered, FileName, DocNo, SheetNo, RevNo, DocType, ScannedBy, VMRBarcode)
VALUES (2, 'BC-2026-0001', 1, 0, 12, 'Drawing', 'B Brown', '3 Church Road', '2026-12-02 14:00:00', '2026-12-02 14:35:00', 'S:/BC-2026-0001-drawing.txt', '2', '1', 'A', 'Plan', 'scanner2', 'VMR0002')
GO
INSERT INTO capture (ID, SubmissionID, StatusID, IsApplicationForm, TemplateID, is_householder, Description, ApplicantName, SiteAddress, DateSubmitted, DateEntered, FileName, DocNo, SheetNo, RevNo, DocType, ScannedBy, VMRBarcode)
VALUES (3, 'PA-2026-0003', 1, 1, 20, -1, 'Householder application', 'C Green', '4 Park Avenue', '2026-12-03 09:00:00', '2026-12-03 09:15:00', 'S:/PA-2026-0003-form.txt', '1', '1', 'A', 'Form', 'scanner2', 'VMR0004')
GO
INSERT INTO tbl_objtype (TemplateID, ObjectType) VALUES (12, 7)
GO
INSERT INTO tbl_objtype (TemplateID, ObjectType) VALUES (20, 3)
GO
