-- Example capture database (DC): the application-form row of a submission carries its flag
-- (IS_planningapplication = -1) and a TemplateID that tbl_objtype turns into the object type.
CREATE TABLE CaptureDocs (ID int NOT NULL PRIMARY KEY, SubmissionID varchar(50), TemplateID int, Description varchar(250),
    DateSubmitted varchar(50), DateEntered varchar(50), AFIndicator int, Status int, SASDate varchar(50), DZAFile varchar(100),
    FileName varchar(250), DocNo varchar(50), SheetNo varchar(50), RevNo varchar(50), DocType varchar(50), Scale varchar(50),
    SiteAddress varchar(250), VMRBarcode varchar(50), IS_planningapplication int, is_advertisementconsent int, is_woodland int,
    is_householder int, is_listedbuilding int, is_LDC192 int, is_LDC191 int)
GO
CREATE TABLE tbl_objtype (TemplateID int, ObjectType varchar(50))
GO
INSERT INTO tbl_objtype (TemplateID, ObjectType) VALUES (7, 'Planning application')
GO
INSERT INTO CaptureDocs (ID, SubmissionID, TemplateID, Description, DateSubmitted, DateEntered, AFIndicator, Status, FileName, DocNo, SheetNo, RevNo, DocType, Scale, SiteAddress, VMRBarcode, IS_planningapplication)
VALUES (10, 'C200', 7, 'New dwelling', '2026-12-05', '2026-12-06', 1, 1, 'P:/C200-form.pdf', 'F1', '1', 'A', 'Form', '', '3 Church Road', 'VMR-C200', -1)
GO
INSERT INTO CaptureDocs (ID, SubmissionID, TemplateID, Description, DateSubmitted, DateEntered, AFIndicator, Status, FileName, DocNo, SheetNo, RevNo, DocType, Scale, SiteAddress, VMRBarcode, IS_planningapplication)
VALUES (11, 'C200', 7, 'Floor plans', '2026-12-05', '2026-12-06', 0, 1, 'P:/C200-plan.pdf', 'D1', '1', 'A', 'Plan', '1:50', '3 Church Road', 'VMR-C200', 0)
GO
