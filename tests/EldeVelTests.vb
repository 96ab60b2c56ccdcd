''' <summary>
''' The EldeVel engine's DZA runs, from Startmonitor2 (configurations in SASConfig) and from
''' StartMonitor (appSettings keys), through the SQL Server and VMR stand-ins.
''' </summary>
<Collection("Servers")>
Public Class EldeVelTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own temporary
    ''' folder and, below, its own catalog; NewName keeps the prefix and adds eight hex characters.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), TestData.NewName("ev"))
    Private ReadOnly Catalog As String = TestData.NewName("Plan")
    ''' <summary>
    ''' Used both to register applications before a run and to read their Status back with getinfo
    ''' afterwards, keyed by the barcode catalog-submissionID that CreateSubmissionsDatabase writes.
    ''' </summary>
    Private ReadOnly Vmr As New EldeVel.VMR_Service.Service1 With {.Url = Servers.VMRUrl}

    ''' <summary>Runs Startmonitor2 with the usual appSettings (Mode not timer) and returns its statuses.</summary>
    Private Function Run() As String()
        ' The statuses are taken inside the Using block because the host and its list live in the
        ' domain that End Using unloads.
        Using engine As New EngineDomain(Folder)
            engine.Start()
            Return engine.Statuses()
        End Using
    End Function

    Private Function Rows(ByVal catalog As String, ByVal submissionID As String) As DataRowCollection
        ' Ordered by ID, so row 0 of a submission is its application-form row
        ' (CreateSubmissionsDatabase writes form before plan) and row 1 its document row; for S2,
        ' after S1, those are IDs 3 and 4.
        Return Servers.Sql(catalog, "select * from Submissions where SubmissionID = '" & submissionID & "' order by ID").Rows
    End Function

    Private Function LadsFiles(ByVal folder As String) As String()
        ' Names only, sorted, so tests can compare them with a fixed array whatever order the
        ' directory lists them in.
        Return Directory.GetFiles(Path.Combine(folder, "lads")).Select(Function(file) Path.GetFileName(file)).OrderBy(Function(name) name).ToArray()
    End Function

    ''' <summary>The entries of a DZA file, opened with its password, by name.</summary>
    Private Function DzaEntries(ByVal folder As String, ByVal dzaName As String) As Dictionary(Of String, String)
        Dim entries As New Dictionary(Of String, String)
        ' Reads each entry as text keyed by its name; Add throws if the DZA holds two entries of
        ' the same name.
        Using zip As New ZipFile(Path.Combine(folder, "lads", dzaName))
            zip.Password = "ZIP_PASSWORD_PLACEHOLDER"
            For Each entry As ZipEntry In zip
                Using reader As New StreamReader(zip.GetInputStream(entry))
                    entries.Add(entry.Name, reader.ReadToEnd())
                End Using
            Next
        End Using
        Return entries
    End Function

    Private Function DzaXml(ByVal folder As String, ByVal submissionID As String) As DataSet
        Dim dza As New DataSet
        ' ReadXml infers the tables from the file's elements, so a section the engine left out has
        ' no table at all and Tables(name) gives Nothing.
        dza.ReadXml(Path.Combine(folder, "output", submissionID, "dza.xml"))
        Return dza
    End Function

    Private Function Log(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(Folder, "logs", name))
    End Function

    Private Sub WaitFor(ByVal done As Func(Of Boolean))
        ' Polls every half second for at most two minutes and returns either way; a timeout shows
        ' up as a failing assertion afterwards.
        Dim deadline As Date = Now.AddSeconds(120)
        Do Until done() OrElse Now > deadline
            Threading.Thread.Sleep(500)
        Loop
    End Sub

    <Fact>
    Public Sub Startmonitor2PacksEveryPendingRecordOfEveryLiveConfiguration()
        ' A second catalog and folder belong to a configuration with Live False, which the run
        ' must leave untouched.
        Dim other As String = Path.Combine(Folder, "other")
        ' Each triple is submission ID, status and capture flag: S1 and S2 are pending with form
        ' rows at IDs 1 and 3, while S3 (IDs 5 and 6) already has status 2.
        TestData.CreateSubmissionsDatabase(Catalog, Folder, "S1", 1, "", "S2", 1, "", "S3", 2, "")
        TestData.CreateSubmissionsDatabase(Catalog & "x", other, "S9", 1, "")
        ' keep False empties configurations first; the next call, with keep True, adds to it.
        TestData.AddConfiguration(1, "North planning", Catalog, Folder, False)
        TestData.AddConfiguration(2, "Closed", Catalog & "x", other, True, "Live", False)
        Vmr.RegisterNewApplication(21, "S1", 2, Now, Catalog & "-S1")
        Vmr.RegisterNewApplication(22, "S2", 2, Now, Catalog & "-S2")

        Dim statuses As String() = Run()

        ' The DZA name is {AuthorityID-SystemID-ID of the form row}: S1's form row has ID 1 and
        ' S2's has ID 3, both with AuthorityID 12 and SystemID SYS, and S3 gets none.
        Assert.Equal({"{12-SYS-1}_newapp.dza", "{12-SYS-3}_newapp.dza"}, LadsFiles(Folder))
        Dim entries As Dictionary(Of String, String) = DzaEntries(Folder, "{12-SYS-1}_newapp.dza")
        ' Ordinal order puts the upper-case names ahead of dza.xml; the application-form file is
        ' renamed AF{...} around its base name, while the plan keeps its own name.
        Assert.Equal({"AF{S1-form}.pdf", "S1-plan.pdf", "dza.xml"}, entries.Keys.OrderBy(Function(name) name, StringComparer.Ordinal))
        Assert.Equal("%PDF S1 form", entries("AF{S1-form}.pdf"))
        Assert.Equal("%PDF S1 plan", entries("S1-plan.pdf"))

        Dim dza As DataSet = DzaXml(Folder, "S1")
        Dim application As DataRow = dza.Tables("ApplicationDetails").Rows.Cast(Of DataRow)().Single()
        ' Taken from S1's form row; SiteAddress appears because ApplicationFieldNamesList names
        ' it.
        Assert.Equal({"S1", "Full", "S1 form", "2026-12-01", "2026-12-02", "1 High Street"},
                     {application("SubmissionID"), application("ID_objectType"), application("Description"), application("DateSubmitted"), application("DateEntered"), application("SiteAddress")})
        Dim documents As DataRowCollection = dza.Tables("PhysicalDocuments").Rows
        ' Form first, then plan; the form's DocNo reads AF1 though its row holds D1, and Scale
        ' comes from DocumentFieldNamesList.
        Assert.Equal({"AF{S1-form}.pdf", "AF1", "Plan", "1:100"}, {documents(0)("FileName"), documents(0)("DocNo"), documents(0)("DocType"), documents(0)("Scale")})
        Assert.Equal({"S1-plan.pdf", "D2", "1", "A", "S1 plan"}, {documents(1)("FileName"), documents(1)("DocNo"), documents(1)("SheetNo"), documents(1)("RevNo"), documents(1)("Description")})
        ' The rename also happens to the source file in the docs folder, not only inside the DZA.
        Assert.True(File.Exists(Path.Combine(Folder, "docs", "AF{S1-form}.pdf")))
        Assert.False(File.Exists(Path.Combine(Folder, "docs", "S1-form.pdf")))

        ' Only the form row is moved to NewStatusValue 2 while the plan row stays pending, and the
        ' DZA name and SAS date are written on the form row.
        Assert.Equal({2, 1}, Rows(Catalog, "S1").Cast(Of DataRow)().Select(Function(row) row("Status")))
        Assert.Equal("{12-SYS-1}_newapp.dza", Rows(Catalog, "S1")(0)("DZAFile"))
        Assert.False(IsDBNull(Rows(Catalog, "S1")(0)("SASDate")))
        Assert.Equal("{12-SYS-3}_newapp.dza", Rows(Catalog, "S2")(0)("DZAFile"))
        Assert.True(IsDBNull(Rows(Catalog, "S3")(0)("DZAFile")))
        ' The Live False configuration's record stays at status 1 and its lads folder stays empty.
        Assert.Equal(1, Rows(Catalog & "x", "S9")(0)("Status"))
        Assert.Empty(Directory.GetFiles(Path.Combine(other, "lads")))

        Assert.Equal(2, Vmr.getinfo(Catalog & "-S1").Tables(0).Rows(0)("Status"))
        Assert.Equal(2, Vmr.getinfo(Catalog & "-S2").Tables(0).Rows(0)("Status"))

        ' Records are counted by submission: S1 and S2 make 2 of 2 though four rows were pending;
        ' the log copies each status with a StatusChange: prefix.
        Assert.Equal("Started Processing", statuses.First())
        Assert.Contains("Loading Configuration for : North planning", statuses)
        Assert.Contains("Processing record 2 of 2 (Submission ID:S2)", statuses)
        Assert.Equal("Finished. Processed 2 records", statuses.Last())
        Assert.Contains("StatusChange:Finished. Processed 2 records", Log("EldeVel.log"))
    End Sub

    ''' <summary>
    ''' A second configuration whose table is missing fails after the first is packed; the timer
    ''' still restarts. With one pooled SASConfig connection, a connection left open would make the
    ''' next configuration's Open time out.
    ''' </summary>
    <Fact>
    Public Sub Startmonitor2InTimerModeRunsWhenTheTimerFires()
        TestData.CreateSubmissionsDatabase(Catalog, Folder, "S1", 1, "")
        TestData.AddConfiguration(1, "North planning", Catalog, Folder, False)
        ' This configuration points at a catalog that was never created and logs to the same
        ' folder, so its failure lands in the log the wait below reads.
        TestData.AddConfiguration(2, "No such table", Catalog & "x", Path.Combine(Folder, "other"), True, "LogDir", Path.Combine(Folder, "logs"))
        ' Singleline lets .* cross line breaks, so the error line only has to be followed
        ' somewhere later by Restarted timer.
        Dim afterError As New Text.RegularExpressions.Regex("Error in main function.*Restarted timer", Text.RegularExpressions.RegexOptions.Singleline)

        ' Max Pool Size=1 and a five-second connect timeout turn a SASConfig connection still held
        ' after the first configuration into a failure well within the wait.
        Using engine As New EngineDomain(Folder, "Mode", "timer", "SASConfigurationDataBaseConnectionString", Servers.ConnectionString("SASConfig") & ";Max Pool Size=1;Connect Timeout=5")
            engine.Start()
            ' Nothing is packed when Start returns in timer mode; the first pass comes when the
            ' timer fires.
            Assert.Empty(LadsFiles(Folder))
            WaitFor(Function() File.Exists(Path.Combine(Folder, "logs", "EldeVel.log")) AndAlso afterError.IsMatch(Log("EldeVel.log")))
            ' Every file zipped has been closed again.
            File.Open(Path.Combine(Folder, "output", "S1", "dza.xml"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Dispose()
        End Using

        ' Checked after the domain is unloaded: S1 was packed once before the second configuration
        ' failed.
        Assert.Equal({"{12-SYS-1}_newapp.dza"}, LadsFiles(Folder))
        Assert.Equal(2, Rows(Catalog, "S1")(0)("Status"))
        Assert.Matches(afterError, Log("EldeVel.log"))
    End Sub

    <Fact>
    Public Sub StartMonitorRunsFromTheAppSettingsKeysOnItsTimer()
        TestData.CreateSubmissionsDatabase(Catalog, Folder, "S1", 1, "")
        Vmr.RegisterNewApplication(21, "S1", 2, Now, Catalog & "-S1")
        ' Key and value pairs laid over EngineDomain's defaults; the DBField.* keys name the
        ' Submissions columns as a configuration's DBField_* columns do, NewStatusValue is 3 here,
        ' and no VMRFileIDBarcodeFieldName key is given.
        Dim settings As String() = {"DataBaseConnectionString", Servers.ConnectionString(Catalog), "DBTableName", "Submissions", "ISCaptureDB", "False", "AccessDB", "False",
                       "ExpectingScannedDocuments", "True", "SchemaLocation", AppDomain.CurrentDomain.BaseDirectory, "OutputFolder", Path.Combine(Folder, "output"),
                       "LADSDirectory", Path.Combine(Folder, "lads"), "MappedDriveLetter", "P:", "UNCPath", Path.Combine(Folder, "docs"),
                       "AuthorityID", "12", "SystemID", "SYS", "NewStatusValue", "3", "ApplicationFieldNamesList", "SiteAddress", "DocumentFieldNamesList", "Scale",
                       "DBField.IDField", "ID", "DBField.submissionID", "SubmissionID", "DBField.statusid", "Status", "DBField.ApplicationFormIndicator", "AFIndicator",
                       "DBField.ObjectType", "ObjectType", "DBField.Description", "Description", "DBField.DateSubmitted", "DateSubmitted", "DBField.DateEntered", "DateEntered",
                       "DBField.DZAFilename", "DZAFile", "DBField.SASSubmittedDate", "SASDate", "DBField.Filename", "FileName", "DBField.DocNo", "DocNo",
                       "DBField.SheetNo", "SheetNo", "DBField.RevNo", "RevNo", "DBField.DocType", "DocType"}

        Using engine As New EngineDomain(Folder, settings)
            ' StartMonitor reads these keys instead of SASConfig and, as in timer mode, packs
            ' nothing until its timer fires.
            engine.Start(fromAppSettings:=True)
            Assert.Empty(LadsFiles(Folder))
            WaitFor(Function() engine.Statuses().Contains("Finished. Processed 1 records"))
        End Using

        Assert.Equal({"AF{S1-form}.pdf", "S1-plan.pdf", "dza.xml"}, DzaEntries(Folder, "{12-SYS-1}_newapp.dza").Keys.OrderBy(Function(name) name, StringComparer.Ordinal))
        ' NewStatusValue 3 from the settings, not the 2 the configuration tests use.
        Assert.Equal(3, Rows(Catalog, "S1")(0)("Status"))
        ' SASDate is a varchar column, so the stored date is compared with today's short date
        ' string.
        Assert.Equal(FormatDateTime(Now, DateFormat.ShortDate), Rows(Catalog, "S1")(0)("SASDate"))
        ' The VMR update fails and is logged in Errors.log, while the record is still packed and
        ' marked.
        Assert.Contains("Error updating VMR webservice", Log("Errors.log"))
        Assert.Contains("Restarted timer", Log("EldeVel.log"))
    End Sub

    <Fact>
    Public Sub CaptureDatabasesPickTheirRecordsByCaptureVersion()
        Dim bcFolder As String = Path.Combine(Folder, "bc")
        ' S1's form row gets IS_planningapplication -1 (DC) and S2's gets IS_fullplans -1 (BC);
        ' both catalogs hold the same rows.
        TestData.CreateSubmissionsDatabase(Catalog, Folder, "S1", 1, "DC", "S2", 1, "BC")
        TestData.CreateSubmissionsDatabase(Catalog & "bc", bcFolder, "S1", 1, "DC", "S2", 1, "BC")
        ' ObjectType is read from TemplateID, which tbl_objtype maps from 7 to PA.
        TestData.AddConfiguration(1, "DC capture", Catalog, Folder, False, "IsCaptureDB", True, "CaptureVersion", "DC", "DBField_ObjectType", "TemplateID")
        TestData.AddConfiguration(2, "BC capture", Catalog & "bc", bcFolder, True, "IsCaptureDB", True, "CaptureVersion", "BC", "DBField_ObjectType", "TemplateID")

        Dim statuses As String() = Run()

        ' DC capture picks only S1, so its DZA is named from form row ID 1; BC capture picks only
        ' S2, named from form row ID 3.
        Assert.Equal({"{12-SYS-1}_newapp.dza"}, LadsFiles(Folder))
        ' Unlike the plain database of the first test, both rows of the picked submission reach
        ' status 2, and the unpicked submission keeps both rows at 1.
        Assert.Equal({2, 2}, Rows(Catalog, "S1").Cast(Of DataRow)().Select(Function(row) row("Status")))
        Assert.Equal({1, 1}, Rows(Catalog, "S2").Cast(Of DataRow)().Select(Function(row) row("Status")))
        Assert.Equal("PA", DzaXml(Folder, "S1").Tables("ApplicationDetails").Rows(0)("ID_objectType"))
        Assert.Equal({"{12-SYS-3}_newapp.dza"}, LadsFiles(bcFolder))
        Assert.Equal({2, 2}, Rows(Catalog & "bc", "S2").Cast(Of DataRow)().Select(Function(row) row("Status")))
        Assert.Equal({1, 1}, Rows(Catalog & "bc", "S1").Cast(Of DataRow)().Select(Function(row) row("Status")))
    End Sub

    <Fact>
    Public Sub WithoutScannedDocumentsEveryRecordIsPackedWithItsDzaXmlAlone()
        TestData.CreateSubmissionsDatabase(Catalog, Folder, "S1", 1, "", "S2", 1, "")
        TestData.AddConfiguration(1, "North planning", Catalog, Folder, False, "ExpectingScannedDocuments", False)

        Dim statuses As String() = Run()

        ' S2's DZA, named from its form row ID 3, holds only dza.xml, and that XML has no
        ' PhysicalDocuments table.
        Assert.Equal({"dza.xml"}, DzaEntries(Folder, "{12-SYS-3}_newapp.dza").Keys)
        Assert.Null(DzaXml(Folder, "S2").Tables("PhysicalDocuments"))
        Assert.Equal(2, Rows(Catalog, "S2")(0)("Status"))
        Assert.Equal("Finished. Processed 2 records", statuses.Last())
    End Sub

    <Fact>
    Public Sub AMissingDocumentOrAnUnknownVMRApplicationIsLoggedAndTheRecordStillPacked()
        TestData.CreateSubmissionsDatabase(Catalog, Folder, "S1", 1, "")
        ' Only the plan file is removed; the form file and both rows remain.
        File.Delete(Path.Combine(Folder, "docs", "S1-plan.pdf"))
        TestData.AddConfiguration(1, "North planning", Catalog, Folder, False)

        Dim statuses As String() = Run()

        Assert.Equal({"AF{S1-form}.pdf", "dza.xml"}, DzaEntries(Folder, "{12-SYS-1}_newapp.dza").Keys.OrderBy(Function(name) name, StringComparer.Ordinal))
        Assert.Equal(2, Rows(Catalog, "S1")(0)("Status"))
        ' The stored path P:/S1-plan.pdf has its mapped drive replaced by UNCPath, giving the docs
        ' folder followed by /S1-plan.pdf.
        Assert.Contains("Error adding file ( " & Path.Combine(Folder, "docs") & "/S1-plan.pdf ) into DZA folder - cannot find file", Log("EldeVel.log"))
        ' No application was registered in VMR for this catalog, so the VMR update is logged as an
        ' error.
        Assert.Contains("Error updating VMR webservice", Log("Errors.log"))
        Assert.Equal("Finished. Processed 1 records", statuses.Last())
    End Sub

    <Fact>
    Public Sub ARecordWhoseDzaCannotReachTheLadsFolderStaysPending()
        TestData.CreateSubmissionsDatabase(Catalog, Folder, "S1", 1, "")
        ' The override points LADSDirectory at a folder that does not exist, since
        ' CreateSubmissionsDatabase makes only docs and lads.
        TestData.AddConfiguration(1, "North planning", Catalog, Folder, False, "LADSDirectory", Path.Combine(Folder, "missing"))
        Vmr.RegisterNewApplication(21, "S1", 2, Now, Catalog & "-S1")

        Run()

        Assert.Contains("Unable to copy file to " & Path.Combine(Folder, "missing"), Log("EldeVel.log"))
        ' A failed copy leaves both rows pending and VMR's status at 1, where a packed record's
        ' reads 2.
        Assert.Equal({1, 1}, Rows(Catalog, "S1").Cast(Of DataRow)().Select(Function(row) row("Status")))
        Assert.Equal(1, Vmr.getinfo(Catalog & "-S1").Tables(0).Rows(0)("Status"))
    End Sub

    <Fact>
    Public Sub ADatabaseErrorEndsTheRunAsErrorInMainFunction()
        ' No database is created for Catalog, so the run's first query of Submissions fails.
        TestData.AddConfiguration(1, "No such table", Catalog, Folder, False)

        Dim statuses As String() = Run()

        Assert.Contains("Error in main function: ", Log("EldeVel.log"))
        ' The run stops at the error and raises no Finished status.
        Assert.DoesNotContain(statuses, Function(status) status.StartsWith("Finished"))
    End Sub
End Class
