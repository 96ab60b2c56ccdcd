-- Example planning database: each submission has an application-form row (AFIndicator 1) and
-- document rows; Status 1 is pending. Files are named through the mapped drive P:.
CREATE TABLE Submissions (ID int NOT NULL PRIMARY KEY, SubmissionID varchar(50), ObjectType varchar(50), Description varchar(250),
    DateSubmitted varchar(50), DateEntered varchar(50), AFIndicator int, Status int, SASDate varchar(50), DZAFile varchar(100),
    FileName varchar(250), DocNo varchar(50), SheetNo varchar(50), RevNo varchar(50), DocType varchar(50), Scale varchar(50),
    SiteAddress varchar(250), VMRBarcode varchar(50))
GO
INSERT INTO Submissions (ID, SubmissionID, ObjectType, Description, DateSubmitted, DateEntered, AFIndicator, Status, FileName, DocNo, SheetNo, RevNo, DocType, Scale, SiteAddress, VMRBarcode)
VALUES (1, 'P100', 'Full', 'Rear extension', '2026-12-01', '2026-12-02', 1, 1, 'P:/P100-form.pdf', 'F1', '1', 'A', 'Form', '', '1 High Street', 'VMR-P100')
GO
INSERT INTO Submissions (ID, SubmissionID, ObjectType, Description, DateSubmitted, DateEntered, AFIndicator, Status, FileName, DocNo, SheetNo, RevNo, DocType, Scale, SiteAddress, VMRBarcode)
VALUES (2, 'P100', 'Full', 'Site plan', '2026-12-01', '2026-12-02', 0, 1, 'P:/P100-plan.pdf', 'D1', '1', 'A', 'Plan', '1:500', '1 High Street', 'VMR-P100')
GO
INSERT INTO Submissions (ID, SubmissionID, ObjectType, Description, DateSubmitted, DateEntered, AFIndicator, Status, FileName, DocNo, SheetNo, RevNo, DocType, Scale, SiteAddress, VMRBarcode)
VALUES (3, 'P101', 'Householder', 'Garage', '2026-12-03', '2026-12-04', 1, 1, 'P:/P101-form.pdf', 'F1', '1', 'A', 'Form', '', '2 Mill Lane', 'VMR-P101')
GO
INSERT INTO Submissions (ID, SubmissionID, ObjectType, Description, DateSubmitted, DateEntered, AFIndicator, Status, FileName, DocNo, SheetNo, RevNo, DocType, Scale, SiteAddress, VMRBarcode)
VALUES (4, 'P101', 'Householder', 'Elevations', '2026-12-03', '2026-12-04', 0, 1, 'P:/P101-plan.pdf', 'D1', '2', 'B', 'Plan', '1:100', '2 Mill Lane', 'VMR-P101')
GO
