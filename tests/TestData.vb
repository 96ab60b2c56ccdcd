''' <summary>
''' Configurations in SASConfig, and planning and capture databases of the tests' own, with
''' documents on disk, for SASGUI and EldeVel to work on.
''' </summary>
Public Module TestData

    ''' <summary>A name of its own for a test's catalog or folder (short: the configuration's folder columns are varchar(50)).</summary>
    Public Function NewName(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>
    ''' Replaces every configuration with this one for a plain planning database (catalog), unless
    ''' keep is True. Pairs of column name and value in changes override the defaults.
    ''' </summary>
    Public Sub AddConfiguration(ByVal id As Integer, ByVal description As String, ByVal catalog As String, ByVal folder As String, ByVal keep As Boolean, ByVal ParamArray changes() As Object)
        Dim values As New Dictionary(Of String, Object) From {
            {"ID_Configuration", id}, {"AuthorityID", "12"}, {"Description", description},
            {"DBField_IDField", "ID"}, {"DBField_SubmissionID", "SubmissionID"}, {"DBField_DateEntered", "DateEntered"},
            {"DBField_DateSubmitted", "DateSubmitted"}, {"DBField_SASSubmittedDate", "SASDate"}, {"DBField_ObjectType", "ObjectType"},
            {"DBField_ApplicationFormIndicator", "AFIndicator"}, {"DBField_StatusID", "Status"}, {"DBField_DZAFilename", "DZAFile"},
            {"DBField_Description", "Description"}, {"DBField_SheetNo", "SheetNo"}, {"DBField_DocNo", "DocNo"},
            {"DBField_RevNo", "RevNo"}, {"DBField_DocType", "DocType"}, {"DBField_Filename", "FileName"},
            {"DataBaseConnectionString", Servers.ConnectionString(catalog)}, {"SystemID", "SYS"},
            {"ExpectingScannedDocuments", True}, {"OutputFolder", Path.Combine(folder, "output")},
            {"LADSDirectory", Path.Combine(folder, "lads")}, {"ApplicationFieldNamesList", "SiteAddress"},
            {"DocumentFieldNamesList", "Scale"}, {"DBTableName", "Submissions"}, {"SchemaLocation", AppDomain.CurrentDomain.BaseDirectory},
            {"MinutesToWait", 1}, {"NewStatusValue", 2}, {"Verbose", True}, {"IsCaptureDB", False}, {"AccessDB", False},
            {"MappedDriveLetter", "P:"}, {"UNCPath", Path.Combine(folder, "docs")}, {"Live", True}, {"CaptureVersion", ""},
            {"LogDir", Path.Combine(folder, "logs")}, {"VMRFileIDBarcodeFieldName", "VMRBarcode"}}
        For i As Integer = 0 To changes.Length - 1 Step 2
            values(CStr(changes(i))) = changes(i + 1)
        Next
        If Not keep Then Servers.Sql("SASConfig", "delete from configurations")
        Insert("SASConfig", "configurations", values)
    End Sub

    Private Sub Insert(ByVal catalog As String, ByVal table As String, ByVal values As Dictionary(Of String, Object))
        Using connection As New SqlConnection(Servers.ConnectionString(catalog))
            connection.Open()
            Dim command As New SqlCommand("insert into " & table & " (" & String.Join(", ", values.Keys) & ") values (@" & String.Join(", @", values.Keys) & ")", connection)
            For Each pair In values
                command.Parameters.AddWithValue("@" & pair.Key, pair.Value)
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' A planning database: each submission has an application-form row (AFIndicator 1) and a
    ''' document row, both pending (Status 1) unless status says otherwise. Document files are
    ''' written under folder/docs and named in the database through the mapped drive P:.
    ''' The VMR barcode is catalog-submissionID. For a capture database the application-form row carries the DC flag IS_planningapplication
    ''' = -1 or the BC flag IS_fullplans = -1 (flag), and TemplateID 7, which tbl_objtype maps to "PA".
    ''' </summary>
    Public Sub CreateSubmissionsDatabase(ByVal catalog As String, ByVal folder As String, ByVal ParamArray submissions() As Object)
        Servers.Sql(catalog, "create table Submissions (ID int, SubmissionID varchar(50), ObjectType varchar(50), TemplateID int, Description varchar(250), " &
                    "DateSubmitted varchar(50), DateEntered varchar(50), AFIndicator int, Status int, SASDate varchar(50), DZAFile varchar(100), " &
                    "FileName varchar(250), DocNo varchar(50), SheetNo varchar(50), RevNo varchar(50), DocType varchar(50), Scale varchar(50), " &
                    "SiteAddress varchar(250), VMRBarcode varchar(50), IS_planningapplication int, is_advertisementconsent int, is_woodland int, " &
                    "is_householder int, is_listedbuilding int, is_LDC192 int, is_LDC191 int, IS_fullplans int, is_buildingnotice int, " &
                    "is_regularisationcert int, is_replacementdandw int)")
        Servers.Sql(catalog, "create table tbl_objtype (TemplateID int, ObjectType varchar(50)); insert into tbl_objtype values (7, 'PA')")
        Directory.CreateDirectory(Path.Combine(folder, "docs"))
        Directory.CreateDirectory(Path.Combine(folder, "lads"))
        Dim id As Integer = 1
        For i As Integer = 0 To submissions.Length - 1 Step 3
            Dim submissionID As String = submissions(i)
            Dim status As Integer = submissions(i + 1)
            Dim flag As String = submissions(i + 2)
            For Each document As String In {"form", "plan"}
                Dim fileName As String = submissionID & "-" & document & ".pdf"
                File.WriteAllText(Path.Combine(folder, "docs", fileName), "%PDF " & submissionID & " " & document)
                Dim values As New Dictionary(Of String, Object) From {
                    {"ID", id}, {"SubmissionID", submissionID}, {"ObjectType", "Full"}, {"TemplateID", 7}, {"Description", submissionID & " " & document},
                    {"DateSubmitted", "2026-12-01"}, {"DateEntered", "2026-12-02"}, {"AFIndicator", If(document = "form", 1, 0)}, {"Status", status},
                    {"FileName", "P:/" & fileName}, {"DocNo", "D" & id}, {"SheetNo", "1"}, {"RevNo", "A"}, {"DocType", "Plan"}, {"Scale", "1:100"},
                    {"SiteAddress", "1 High Street"}, {"VMRBarcode", catalog & "-" & submissionID},
                    {"IS_planningapplication", If(document = "form" AndAlso flag = "DC", -1, 0)}, {"IS_fullplans", If(document = "form" AndAlso flag = "BC", -1, 0)}}
                Insert(catalog, "Submissions", values)
                id += 1
            Next
        Next
    End Sub
End Module
