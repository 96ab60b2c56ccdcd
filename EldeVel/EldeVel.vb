Imports System.IO
Imports System.Data.OleDb
Imports ICSharpCode.SharpZipLib
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Timers
Imports System.Data.SqlClient
Imports System.Configuration

Public Class EldeVel
    Public Event statuschanged()
    Dim tmrMain As New System.Timers.Timer
    Dim m_status As String
    Dim SASDatabaseString As String
    Dim DatabaseIDToProcess As String
    Dim DatabasesToProcess As New DataTable
    Dim Configs As New DataTable
    Dim AddPhysicalDocuments As Boolean
    Dim AD_SubmissionID As String
    Dim AD_objectType As String
    Dim AD_Description As String
    Dim AD_DateSubmitted As String
    Dim AD_DateEntered As String
    Dim SchemaLocations As String

    Dim AD_ListOfFields As String
    Dim arrList As String()
    Dim OutputFolder As String
    Dim StatusField As String
    Dim DBConnectionString As String
    Dim AFField As String
    Dim ExtractRecordsSQL As String
    Dim DBTableName As String
    Dim Verbose As Boolean
    Dim ExtractDocumentInfoSQL As String
    Dim AuthorityID As Integer
    Dim systemID As String
    Dim IDField As String
    Dim LADSDirectory As String
    Dim UpdateRecordSQL As String
    Dim AD_DZAFileName As String
    Dim AD_SASsubmittedDateField As String
    Dim NewStatusValue As Integer
    Dim PD_ListOfFields As String
    Dim PD_FileName As String
    Dim PD_DocNo As String
    Dim PD_SheetNo As String
    Dim PD_RevNo As String
    Dim PD_Description As String
    Dim PD_DateCreated As String
    Dim PD_DocumentType As String
    Dim IS_CaptureDB As Boolean
    Dim AccessDB As Boolean
    Dim MappedDriveLetter As String
    Dim UNCPath As String
    Dim Mode As String
    Dim CaptureVersion As String
    Enum NewColType
        NewColString
        NewColBoolean
    End Enum
    Public Shared LogDir As String
    Dim counter As Integer
    Dim VMRFileIDBarcodeFieldName As String

    Public Property CurrentStatus() As String
        Get
            Return m_status
        End Get
        Set(ByVal value As String)
            m_status = value
            Me.ProcessActivity("StatusChange:" & value)
            RaiseEvent statuschanged()
        End Set
    End Property
    Public Sub Startmonitor2()
        CurrentStatus = "Started Processing"

        SASDatabaseString = GetConfigurationSetting("SASConfigurationDataBaseConnectionString", "")
        Mode = GetConfigurationSetting("Mode", "timer")

        Try
            Verbose = ConfigurationManager.AppSettings("Verbose")
        Catch
            Verbose = True
        End Try

        'first, is the database in timer mode
        'TIMER MODE : Load config settings from config databases
        'NORMAL MODE : load config settings from config settings
        'Database should have everything required to be run in run mode , 
        'but timer mode can be used to pump through lots of requests in an automated fashion.


        'sql to extract data
        Dim sqlPrimarySQL As SqlClient.SqlCommand     ' load config file based upon selected database
        Dim DBConn As New SqlConnection
        DBConn.ConnectionString = SASDatabaseString
        DBConn.Open()
        sqlPrimarySQL = New SqlCommand
        sqlPrimarySQL.CommandText = "select * from configurations where live=1"
        sqlPrimarySQL.Connection = DBConn

        Dim daPrimary As New SqlDataAdapter
        Me.DatabasesToProcess.Clear()
        daPrimary.SelectCommand = sqlPrimarySQL
        daPrimary.Fill(Me.DatabasesToProcess)
        DBConn.Close()

        If UCase(Mode) = "TIMER" Then

            tmrMain.Interval = CInt(ConfigurationManager.AppSettings("MinutesToWait")) * 60000
            tmrMain.Enabled = True
            AddHandler tmrMain.Elapsed, AddressOf NewTimerElapsedFunction
            tmrMain.Start()

        Else
            NewTimerElapsedFunction(Nothing, Nothing)
        End If


    End Sub

    Private Sub NewTimerElapsedFunction(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs)

        For Each dr As DataRow In Me.DatabasesToProcess.Rows
            Me.GetConfigurationFromDataBase(dr.Item("ID_Configuration"))
            If UCase(Mode) = "TIMER" Then
                LogDir = dr.Item("Logdir")
            Else
                LogDir = GetConfigurationSetting("LogDirectory", "c:\")
            End If
            Me.ProcessActivity("SAS configuration being loaded from database - id_configuration:" & dr.Item("ID_Configuration"), True)
            CurrentStatus = "Loading Configuration for : " & dr.Item("description")

            AddPhysicalDocuments = dr.Item("ExpectingScannedDocuments")
            AD_SubmissionID = dr.Item("DBField_submissionID")
            AD_objectType = dr.Item("DBField_ObjectType")
            AD_Description = dr.Item("DBField_Description")
            AD_DateSubmitted = dr.Item("DBField_DateSubmitted")
            AD_DateEntered = dr.Item("DBField_DateEntered")
            SchemaLocations = dr.Item("SchemaLocation")
            ProcessActivity("Schema Location: " & SchemaLocations)

            AD_ListOfFields = dr.Item("ApplicationFieldNamesList")
            ProcessActivity("List of specific Application field names:" & AD_ListOfFields)
            OutputFolder = dr.Item("OutputFolder")
            StatusField = dr.Item("DBField_statusid")


            DBConnectionString = dr.Item("DataBaseConnectionString")
            ProcessActivity("Database connection string:" & DBConnectionString)

            AFField = dr.Item("DBField_ApplicationFormIndicator")
            DBTableName = dr.Item("DBTableName")
            IS_CaptureDB = dr.Item("ISCaptureDB")
            CaptureVersion = dr.Item("CaptureVersion")


            If IS_CaptureDB = True Then
                ' between BC and DC some of the field filenames have changed (eg from is_outlineplanningapp to is_outlineplanningapp -1
                Select Case CaptureVersion
                    Case "DC"

                        ExtractRecordsSQL = "select * from " & DBTableName & " where " & StatusField & " = 1 and (IS_planningapplication = -1 or is_advertisementconsent = -1 or is_woodland = -1 or is_householder = -1 or is_listedbuilding = -1 or is_LDC192 = -1 or is_LDC191 = -1)"

                    Case "BC"
                        ExtractRecordsSQL = "select * from " & DBTableName & " where " & StatusField & " = 1 and (IS_fullplans = -1 or is_buildingnotice = -1 or is_regularisationcert = -1 or is_replacementdandw = -1)"

                    Case Else
                        Me.ProcessActivity("Unrecognised Capture Version specified : " & CaptureVersion)
                        Continue For

                End Select

            Else
                ExtractRecordsSQL = "select * from " & DBTableName & " where " & StatusField & " = 1 and " & AFField & " = 1 "
            End If
            ExtractDocumentInfoSQL = "select * from " & DBTableName & " where " & AD_SubmissionID & " = "

            AD_DZAFileName = dr.Item("DBField_DZAFilename")
            AD_SASsubmittedDateField = dr.Item("DBField_SASSubmittedDate")
            NewStatusValue = dr.Item("NewStatusValue")

            If IS_CaptureDB = True Then
                ' this is slightly more complicated
                ' DBTableName is just used to return all the various applications for a particular authority
                ' we then need to update  each flat filed the has a value of '1' (all of which should have documents associated with db
                UpdateRecordSQL = "update " & DBTableName & " set " & StatusField & "= " & NewStatusValue & "," & AD_SASsubmittedDateField & "='" & Now & "', " & AD_DZAFileName & "='{{DZAFilename}}' where " & AD_SubmissionID & " = '"
            Else

                UpdateRecordSQL = "update " & DBTableName & " set " & StatusField & "= " & NewStatusValue & "," & AD_SASsubmittedDateField & "='" & Now & "', " & AD_DZAFileName & "='{{DZAFilename}}' where " & AFField & " = 1 and " & AD_SubmissionID & " = '"

            End If

            AuthorityID = dr.Item("AuthorityID")
            systemID = dr.Item("SystemID")
            IDField = dr.Item("DBField_IDField")
            LADSDirectory = dr.Item("LADSDirectory")

            PD_ListOfFields = dr.Item("DocumentFieldNamesList")
            PD_FileName = dr.Item("DBField_Filename")
            PD_DocNo = dr.Item("DBField_DocNo")
            PD_SheetNo = dr.Item("DBField_SheetNo")
            PD_RevNo = dr.Item("DBField_RevNo")
            PD_Description = dr.Item("DBField_Description")
            PD_DateCreated = dr.Item("DBField_DateEntered")
            PD_DocumentType = dr.Item("DBField_DocType")
            AccessDB = dr.Item("AccessDB")

            MappedDriveLetter = dr.Item("MappedDriveLetter")
            UNCPath = dr.Item("UNCPath")
            Me.VMRFileIDBarcodeFieldName = dr.Item("VMRFileIDBarcodeFieldName")

            Me.ProcessActivity("Loaded Config for " & dr.Item("description") & ". ExtractRecordsSQL:" & ExtractRecordsSQL)
            Call tmrMain_Elapsed(sender, e)
        Next
    End Sub
    Private Sub GetConfigurationFromDataBase(ByVal v_DatabaseID As Integer)
        Dim sqlPrimarySQL As System.Data.SqlClient.SqlCommand     ' load config file based upon selected database
        Dim DBConn As New SqlConnection
        DBConn.ConnectionString = SASDatabaseString
        DBConn.Open()
        sqlPrimarySQL = New System.Data.SqlClient.SqlCommand
        sqlPrimarySQL.CommandText = "select * from configurations where id_configuration=" & v_DatabaseID
        sqlPrimarySQL.Connection = DBConn

        Dim daPrimary As New SqlDataAdapter
        Me.Configs.Clear()
        daPrimary.SelectCommand = sqlPrimarySQL
        daPrimary.Fill(Me.Configs)
        DBConn.Close()

    End Sub

    Public Sub StartMonitor()
        Mode = "timer"
        Try
            Verbose = ConfigurationManager.AppSettings("Verbose")
        Catch
            Verbose = True
        End Try


        Try
            Me.ProcessActivity("SAS configuration being loaded", True)
            AddPhysicalDocuments = ConfigurationManager.AppSettings("ExpectingScannedDocuments")
            AD_SubmissionID = ConfigurationManager.AppSettings("DBField.submissionID")
            AD_objectType = ConfigurationManager.AppSettings("DBField.ObjectType")
            AD_Description = ConfigurationManager.AppSettings("DBField.Description")
            AD_DateSubmitted = ConfigurationManager.AppSettings("DBField.DateSubmitted")
            AD_DateEntered = ConfigurationManager.AppSettings("DBField.DateEntered")
            SchemaLocations = ConfigurationManager.AppSettings("SchemaLocation")
            ProcessActivity("Schema Location: " & SchemaLocations)

            AD_ListOfFields = ConfigurationManager.AppSettings("ApplicationFieldNamesList")
            ProcessActivity("List of specific Application field names:" & AD_ListOfFields)
            OutputFolder = ConfigurationManager.AppSettings("OutputFolder")
            StatusField = ConfigurationManager.AppSettings("DBField.statusid")

            DBConnectionString = ConfigurationManager.AppSettings("DataBaseConnectionString")
            ProcessActivity("Database connection string:" & DBConnectionString)
            AFField = ConfigurationManager.AppSettings("DBField.ApplicationFormIndicator")
            DBTableName = ConfigurationManager.AppSettings("DBTableName")
            IS_CaptureDB = ConfigurationManager.AppSettings("ISCaptureDB")
            If IS_CaptureDB = True Then
                ExtractRecordsSQL = "select * from " & DBTableName & " where " & StatusField & " = 1 and (IS_fullplans = -1 or is_buildingnotice = -1 or is_regularisationcert = -1 or is_replacementdandw = -1)"
            Else

                ExtractRecordsSQL = "select * from " & DBTableName & " where " & StatusField & " = 1 and " & AFField & " = 1 "
            End If

            ExtractDocumentInfoSQL = "select * from " & DBTableName & " where " & AD_SubmissionID & " = "

            AD_DZAFileName = ConfigurationManager.AppSettings("DBField.DZAFilename")
            AD_SASsubmittedDateField = ConfigurationManager.AppSettings("DBField.SASSubmittedDate")
            NewStatusValue = ConfigurationManager.AppSettings("NewStatusValue")

            If IS_CaptureDB = True Then
                ' this is slightly more complicated
                ' DBTableName is just used to return all the various applications for a particular authority
                ' we then need to update  each flat filed the has a value of '1' (all of which should have documents associated with db
                UpdateRecordSQL = "update " & DBTableName & " set " & StatusField & "= " & NewStatusValue & "," & AD_SASsubmittedDateField & "='{{TIME}}', " & AD_DZAFileName & "='{{DZAFilename}}' where " & AD_SubmissionID & " = '"
            Else

                UpdateRecordSQL = "update " & DBTableName & " set " & StatusField & "= " & NewStatusValue & "," & AD_SASsubmittedDateField & "='{{TIME}}', " & AD_DZAFileName & "='{{DZAFilename}}' where " & AFField & " = 1 and " & AD_SubmissionID & " = '"

            End If
            ProcessActivity("Core Update Record SQL: " & UpdateRecordSQL)


            AuthorityID = ConfigurationManager.AppSettings("AuthorityID")
            systemID = ConfigurationManager.AppSettings("SystemID")
            IDField = ConfigurationManager.AppSettings("DBField.IDField")
            LADSDirectory = ConfigurationManager.AppSettings("LADSDirectory")

            PD_ListOfFields = ConfigurationManager.AppSettings("DocumentFieldNamesList")
            PD_FileName = ConfigurationManager.AppSettings("DBField.Filename")
            PD_DocNo = ConfigurationManager.AppSettings("DBField.DocNo")
            PD_SheetNo = ConfigurationManager.AppSettings("DBField.SheetNo")
            PD_RevNo = ConfigurationManager.AppSettings("DBField.RevNo")
            PD_Description = ConfigurationManager.AppSettings("DBField.Description")
            PD_DateCreated = ConfigurationManager.AppSettings("DBField.DateEntered")
            PD_DocumentType = ConfigurationManager.AppSettings("DBField.DocType")
            AccessDB = ConfigurationManager.AppSettings("AccessDB")
            MappedDriveLetter = ConfigurationManager.AppSettings("MappedDriveLetter")
            UNCPath = ConfigurationManager.AppSettings("UNCPath")


            ProcessActivity("End of start monitor routine. ExtractRecordsSQL:" & ExtractRecordsSQL)

            tmrMain.Interval = CInt(ConfigurationManager.AppSettings("MinutesToWait")) * 60000
            tmrMain.Enabled = True
            AddHandler tmrMain.Elapsed, AddressOf tmrMain_Elapsed
            tmrMain.Start()

        Catch ex As Exception
            ProcessActivity("Error:" & ex.Message, True)

        End Try


    End Sub

    Private Sub ProcessActivity(ByVal message As String, Optional ByVal _AlwaysRecord As Boolean = False, Optional ByVal _error As Boolean = False, Optional ByVal _Generic As Boolean = False)
        Dim StackTraceInfo As New StackTrace(True)
        Dim sfCrntFrame As StackFrame = StackTraceInfo.GetFrame(2)
        Dim sPreviousFunctionName As String = sfCrntFrame.GetMethod.Name

        If Verbose = True Then _AlwaysRecord = True
        If _AlwaysRecord = True Then
            If _error = True Then


                Tracer.Trace(sPreviousFunctionName & " : " & message, True, "Errors", True)
            Else
                Tracer.Trace(message, True, sPreviousFunctionName, _Generic)
            End If
        End If
    End Sub

    Private Sub tmrMain_Elapsed(ByVal sender As Object, ByVal e As Timers.ElapsedEventArgs)
        tmrMain.Stop()
        Dim DBConn As Object = Nothing
        Dim outputStream As ZipOutputStream = Nothing

        Try

            Me.ProcessActivity("Timer Elapsed", True)
            Dim dtDocsToProcess As New DataTable
            Dim dza As System.Data.DataSet      ' This represents the Dataset that will be stored as a 'DZA'
            Dim dtApplicationDetails As DataTable   ' THis holds the Application Details DataTable
            Dim arrAppFields As String()
            dza = New DataSet
            dtApplicationDetails = New DataTable
            dza.DataSetName = "NewApplication"
            dtApplicationDetails.TableName = "ApplicationDetails"

            ' First stage is to create a dataset that has the structure that will form the 'xml' that goes into the ZIP

            'Populate the ApplicationDetails part of the Dataset (from the RPS database)

            dtApplicationDetails.ReadXmlSchema(Path.Combine(SchemaLocations, "ApplicationDetails.xsd"))
            arrAppFields = Split(AD_ListOfFields, ",")   ' reflect off this for fields - this could change according to config
            ProcessActivity("String List: " & AD_ListOfFields)

            Dim intCount As Integer
            For intCount = 0 To arrAppFields.Length - 1
                AddColumn(dtApplicationDetails, arrAppFields(intCount), NewColType.NewColString)
            Next


            If AccessDB = True Then
                ProcessActivity("Using OLEDB connection")
                DBConn = New OleDbConnection
                DBConn.ConnectionString = DBConnectionString
                DBConn.Open()
                ' get the applications that require packaging - we want to loop 
                ' though each application and then add a row to the application details table
                Dim sqlPrimarySQL As New OleDbCommand   ' SQL to extract data
                sqlPrimarySQL.CommandText = ExtractRecordsSQL
                sqlPrimarySQL.Connection = DBConn
                Dim daPrimary As New OleDbDataAdapter
                daPrimary.SelectCommand = sqlPrimarySQL
                daPrimary.Fill(dtDocsToProcess)

            Else
                ProcessActivity("Using SQL connection")
                DBConn = New SqlConnection
                DBConn.ConnectionString = DBConnectionString
                DBConn.Open()
                ' get the applications that require packaging - we want to loop 
                ' though each application and then add a row to the application details table
                Dim sqlPrimarySQL As New SqlCommand   ' SQL to extract data
                sqlPrimarySQL.CommandText = ExtractRecordsSQL
                sqlPrimarySQL.Connection = DBConn
                Dim daPrimary As New SqlDataAdapter
                daPrimary.SelectCommand = sqlPrimarySQL
                daPrimary.Fill(dtDocsToProcess)

            End If
            ProcessActivity("Loaded datatables")
            Dim datrow1 As DataRow

            counter = 1
            For Each dr As DataRow In dtDocsToProcess.Rows
                Dim tmpCurrentStatus As String = "Processing record " & counter & " of " & dtDocsToProcess.Rows.Count
                Try
                    tmpCurrentStatus = tmpCurrentStatus & " (Submission ID:" & dr.Item(Me.AD_SubmissionID).ToString & ")"
                Catch
                    tmpCurrentStatus = tmpCurrentStatus & " (Submission ID:Unknown)"
                End Try
                Me.CurrentStatus = tmpCurrentStatus
                counter = counter + 1

                ' Now get the data about the application
                datrow1 = dtApplicationDetails.NewRow

                Dim i1 As Integer
                For i1 = 0 To arrAppFields.Length - 1
                    Try
                        datrow1.Item(arrAppFields(i1)) = dr.Item(arrAppFields(i1))
                    Catch
                        Me.ProcessActivity("Field " & arrAppFields(i1) & "not found in database")
                    End Try
                Next
                If IS_CaptureDB = True Then
                    datrow1.Item("ID_objectType") = GetObjectType(dr.Item(Me.AD_objectType), DBConn)
                Else
                    LoadField("ID_objectType", Me.AD_objectType, datrow1, dr)
                End If

                LoadField("Description", Me.AD_Description, datrow1, dr)
                LoadField("SubmissionID", Me.AD_SubmissionID, datrow1, dr)
                LoadField("DateSubmitted", Me.AD_DateSubmitted, datrow1, dr)
                LoadField("DateEntered", Me.AD_DateEntered, datrow1, dr)

                dtApplicationDetails.Rows.Add(datrow1)
                dza.Tables.Add(dtApplicationDetails)
                ' this is effectively the root for the DZA that will have the pdfs, dza and any other files put into it
                ' We need to create this directory
                Dim dzaStorageLocation As String = Path.Combine(OutputFolder, dr.Item(AD_SubmissionID))

                If Not Directory.Exists(dzaStorageLocation) Then
                    Directory.CreateDirectory(dzaStorageLocation)
                End If

                ' Now do the Physical documents - this is more complicated as it requires joining to other 
                ' The files have to be copied to the dzaStorageLocation so that they can be zipped there

                If AddPhysicalDocuments = True Then AddDocuments(dza, dr.Item(Me.AD_SubmissionID), DBConn, dzaStorageLocation, dr.Item(PD_FileName))


                ' Now write the 'dza' xml file to the zipstorage directory and delete the data tables from the dza so that they
                ' are not repeated when the next record is processed.
                dza.WriteXml(Path.Combine(dzaStorageLocation, "dza.xml"))
                dza.Tables.Remove(dtApplicationDetails)
                If dza.Tables.Contains("PhysicalDocuments") Then dza.Tables.Remove("PhysicalDocuments")
                dtApplicationDetails.Rows.Remove(datrow1)

                ' Now create a ZIP file with the files in - adapted from sample found on web
                Dim LadsStorageLocation As String = Path.Combine(dzaStorageLocation, "dza")    ' This is the location that holds the ZIP files (before they are copied to LADSDirectory)

                If Not Directory.Exists(LadsStorageLocation) Then
                    Directory.CreateDirectory(LadsStorageLocation)
                End If
                Dim ZipFileName As String = "{" & AuthorityID & "-" & systemID & "-" & CStr(dr.Item(IDField)) & "}_newapp.dza"
                Dim ZipFilePathName As String = Path.Combine(LadsStorageLocation, ZipFileName)

                outputStream = New ZipOutputStream(File.Create(ZipFilePathName))

                ' Compression Level: 0-9
                ' 0: no(Compression)
                ' 9: maximum compression
                outputStream.SetLevel(9)
                outputStream.Password = "ZIP_PASSWORD_PLACEHOLDER"

                Dim diInfo As New DirectoryInfo(dzaStorageLocation)
                Dim fl As FileInfo
                For Each fl In diInfo.GetFiles()
                    Dim strmFile As FileStream = System.IO.File.OpenRead(fl.FullName)
                    Dim abyBuffer(strmFile.Length) As Byte

                    strmFile.Read(abyBuffer, 0, abyBuffer.Length - 1)
                    strmFile.Close()

                    Dim objZipEntry As New ZipEntry(ZipEntry.CleanName(fl.Name))
                    objZipEntry.DateTime = DateTime.Now
                    objZipEntry.Comment = "Application Document file"

                    outputStream.PutNextEntry(objZipEntry)
                    outputStream.Write(abyBuffer, 0, abyBuffer.Length - 1)

                Next
                diInfo = Nothing

                outputStream.Finish()
                outputStream.Close()
                outputStream = Nothing

                ' now that the Zip has been created and is in the relevant (temp output) directory, we now need to 
                ' copy it to the LADS directory
                Dim LadsFileName As String = Path.Combine(LADSDirectory, ZipFileName)
                Try
                    File.Copy(ZipFilePathName, LadsFileName, True)
                Catch ex As Exception
                    ProcessActivity("Unable to copy file to " & LadsFileName & ". Error: " & ex.Message)
                    Continue For
                End Try


                ' now that the operation to copy files etc is over, all the zipping and copying has occurred
                ' we now need to run a sql command to update the record back (CMD below) in the database 
                ' to confirm that the record has been processed and update that status to NewStatusValue

                Dim cmd As String = UpdateRecordSQL & Replace(dr.Item(Me.AD_SubmissionID).ToString, "'", "''") & "'"
                cmd = Replace(cmd, "{{DZAFilename}}", Replace(ZipFileName, "'", "''"))           ' update the SQL to have the ZipFileName etc just created
                cmd = Replace(cmd, "{{TIME}}", FormatDateTime(Now, DateFormat.ShortDate))           ' update the SQL to have the ZipFileName etc just created

                ProcessActivity("Actual SQL to run:" & cmd)

                Dim rowsUpdated As Integer = 0
                If Me.AccessDB = True Then
                    Dim sqlUpdateCommand As New OleDbCommand
                    sqlUpdateCommand.CommandText = cmd
                    sqlUpdateCommand.Connection = DBConn
                    rowsUpdated = sqlUpdateCommand.ExecuteNonQuery
                Else
                    Dim sqlUpdateCommand As New SqlCommand
                    sqlUpdateCommand.CommandText = cmd
                    sqlUpdateCommand.Connection = DBConn
                    rowsUpdated = sqlUpdateCommand.ExecuteNonQuery

                End If

                ProcessActivity("number of records updated:" & rowsUpdated)

                Try
                    ProcessActivity("Attempting to update VMR web service", False)
                    Dim VMR_ws As New VMR_Service.Service1


                    VMR_ws.Url = GetConfigurationSetting("VMR_Web_Service_URL", "http://203.0.113.10:9127/vmr-v2/")
                    ProcessActivity("Attempting to connect to:" & VMR_ws.Url, False)
                    Dim RefNo As String = dr.Item(Me.VMRFileIDBarcodeFieldName)
                    ProcessActivity("Attempting to retrieve data for refno:" & RefNo, False)
                    Dim vmrData As DataSet = VMR_ws.getinfo(RefNo)
                    Dim ID_Application As Integer = vmrData.Tables(0).Rows(0).Item("ID_Application")
                    Dim ID_Client As Integer = vmrData.Tables(0).Rows(0).Item("ID_Client")
                    Me.ProcessActivity("Attempting to update VMR application to status 2. ID_Application:" & ID_Application & "; ID_Client:" & ID_Client & "")
                    VMR_ws.UpdateStatus(ID_Application, ID_Client, 2)

                    Me.ProcessActivity("It would appear the update has been successful")

                Catch ex As Exception
                    Me.ProcessActivity("Error updating VMR webservice.  Error:" & ex.Message, True, True, True)
                End Try


            Next
            CurrentStatus = "Finished. Processed " & counter - 1 & " records"
            DBConn.Close()
            DBConn.Dispose()

        Catch ex As Exception
            ProcessActivity("Error in main function: " & ex.Message, True)
        Finally
            If UCase(Mode) = "TIMER" Then
                Me.ProcessActivity("Restarted timer @ " & Now.ToString)
                tmrMain.Start()
            End If
            If DBConn IsNot Nothing Then DBConn.Close()
            If outputStream IsNot Nothing Then outputStream.Close()
        End Try

    End Sub

    Private Sub AddDocuments(ByRef _dza As DataSet, ByVal _SubmissionID As String, ByVal _DBConn As Object, ByVal _StorageLocation As String, ByVal _AppFormFileName As String)
        ' _StorageLocation is the location into which the PDFs will be placed (generally set to .\CaptureRequest\output\{SubmissionID})
        Dim dtDocstoProcess As New DataTable    ' Temp dataTable to hold the documents in the query

        If AccessDB = True Then
            ProcessActivity("OLEDB route")

            Dim sqlexecutecommand As New OleDbCommand
            sqlexecutecommand.CommandText = ExtractDocumentInfoSQL & "?"
            sqlexecutecommand.Parameters.AddWithValue("?", If(_SubmissionID, ""))
            sqlexecutecommand.Connection = _DBConn

            Dim adaExecute As New OleDbDataAdapter
            adaExecute.SelectCommand = sqlexecutecommand
            adaExecute.Fill(dtDocstoProcess)

        Else
            ProcessActivity("SQL route")

            Dim sqlexecutecommand As New SqlCommand
            sqlexecutecommand.CommandText = ExtractDocumentInfoSQL & "@SubmissionID"
            sqlexecutecommand.Parameters.AddWithValue("@SubmissionID", If(_SubmissionID, ""))
            sqlexecutecommand.Connection = _DBConn

            Dim adaExecute As New SqlDataAdapter
            adaExecute.SelectCommand = sqlexecutecommand
            adaExecute.Fill(dtDocstoProcess)
        End If
        ProcessDocuments(_dza, _SubmissionID, dtDocstoProcess, _StorageLocation, _AppFormFileName)


    End Sub
    Private Sub ProcessDocuments(ByRef _dza As DataSet, ByVal _SubmissionID As String, ByVal _dtDocstoProcess As DataTable, ByVal _StorageLocation As String, ByVal _AppFormFileName As String)
        ' This function will primarily andle the 'physical documents'
        ' It has to create the 'PhysicalDocuments' datatable and then populate it
        Try


            Dim dtPhysicalDocs As New DataTable
            Dim datrow1 As DataRow
            Dim dr As DataRow
            dtPhysicalDocs.TableName = "PhysicalDocuments"
            Dim str_SchemaFile As String = Path.Combine(Me.SchemaLocations, "PhysicalDocuments.xsd")
            Me.ProcessActivity("loading " & str_SchemaFile)
            dtPhysicalDocs.ReadXmlSchema(str_SchemaFile)

            Dim arrDocFields As String()
            arrDocFields = Split(PD_ListOfFields, ",")   ' reflect off this for fields - this could change according to config

            ProcessActivity("Field List String : " & PD_ListOfFields)

            Dim i As Integer
            For i = 0 To arrDocFields.Length - 1
                AddColumn(dtPhysicalDocs, arrDocFields(i), NewColType.NewColString)
            Next
            Dim FullFileName As String
            For Each dr In _dtDocstoProcess.Rows

                ' The Filename field -
                FullFileName = ReplaceMappedPath(dr.Item(Me.PD_FileName))
                ProcessActivity("Processing file : " & FullFileName & " - value in DB - " & dr.Item(Me.PD_FileName))

                If File.Exists(FullFileName) Then
                    Dim fiPDF As New FileInfo(FullFileName)

                    ' THis code uses the row from the database to add the various fields into the row to go into the DTA
                    datrow1 = dtPhysicalDocs.NewRow

                    Dim i1 As Integer
                    For i1 = 0 To arrDocFields.Length - 1
                        Try
                            datrow1.Item(arrDocFields(i1)) = dr.Item(arrDocFields(i1))
                        Catch ex As Exception
                            Me.ProcessActivity("Field " & arrDocFields(i1) & " not found in database")
                        End Try
                    Next

                    datrow1.Item("FileName") = StripPath(FullFileName)      ' THis loses directory information
                    LoadField("DocNo", Me.PD_DocNo, datrow1, dr)
                    LoadField("SheetNo", Me.PD_SheetNo, datrow1, dr)
                    LoadField("RevNo", Me.PD_RevNo, datrow1, dr)
                    LoadField("Description", Me.PD_Description, datrow1, dr)
                    LoadField("DateCreated", Me.PD_DateCreated, datrow1, dr)
                    LoadField("DocType", Me.PD_DocumentType, datrow1, dr)

                    Try
                        datrow1.Item("FilesizeKb") = fiPDF.Length / 1024
                    Catch
                        datrow1.Item("FilesizeKb") = 0
                    End Try

                    datrow1.Item("mimeType") = "application/octet-stream"
                    If dr.Item(Me.PD_FileName) = _AppFormFileName Then
                        datrow1.Item("DocNo") = "AF1"

                        ' the application form is renamed so we have one with ref AF1
                        Dim filenamewithoutextension As String = Path.GetFileNameWithoutExtension(FullFileName)
                        Dim NewFileName As String = "AF{" & filenamewithoutextension & "}" & Path.GetExtension(FullFileName)
                        Dim fiAF As New FileInfo(FullFileName)
                        Dim NewPath As String = Path.Combine(fiAF.DirectoryName, NewFileName)
                        File.Copy(FullFileName, NewPath, True)  ' copy the file so we have one with ref AF1 
                        File.Delete(FullFileName)               ' Delete the original as we have no need for it now
                        FullFileName = NewPath
                        datrow1.Item("filename") = NewFileName
                    End If

                    dtPhysicalDocs.Rows.Add(datrow1)

                    ' Copy file into appropriate directory so it can be put in ZIP file by calling program

                    Dim DZAStorageLocation As String = Path.Combine(_StorageLocation, Path.GetFileName(datrow1.Item("filename")))
                    ProcessActivity("attempting to copy from " & FullFileName & " to: " & DZAStorageLocation)
                    If File.Exists(DZAStorageLocation) Then File.Delete(DZAStorageLocation)
                    File.Copy(FullFileName, DZAStorageLocation, True) ' Check what happens when overwriting destination
                Else
                    ProcessActivity("Error adding file ( " & FullFileName & " ) into DZA folder - cannot find file", True)
                End If

            Next dr
            _dza.Tables.Add(dtPhysicalDocs)
        Catch ex As Exception
            ProcessActivity("Error . " & ex.Message, True)
        End Try


    End Sub

    Private Function StripPath(ByVal filepath As String) As String
        ' This function takes out all the lead down directories and just leaves the filename
        Dim i As Integer = InStrRev(filepath, "/")

        If i = 0 Then i = InStrRev(filepath, "\")
        If i = 0 Then
            ' No slash in filepath
            Return filepath
        Else
            Return Right(filepath, Len(filepath) - i)
        End If

    End Function


    Private Function ReplaceMappedPath(ByRef r_FileName As String) As String
        ReplaceMappedPath = Replace(r_FileName, MappedDriveLetter, UNCPath)
    End Function

    Private Function LoadField(ByVal _FieldName As String, ByVal _ValueName As String, ByRef _datarow As DataRow, ByVal _row As DataRow) As Boolean
        Try
            _datarow.Item(_FieldName) = _row.Item(_ValueName)
            Return True
        Catch ex As Exception
            Me.ProcessActivity("Failed to process : " & _FieldName & " using: " & _ValueName & ". Error: " & ex.Message)
            Return False
        End Try

    End Function
    Private Function GetObjectType(ByVal templateID As Integer, ByVal _dbconn As Object) As String
        GetObjectType = "-1"

        Dim sql As String = "select ObjectType from tbl_objtype where TemplateID = " & templateID
        ProcessActivity(sql)
        Dim dtObjectType As New DataTable
        Try
            If Me.AccessDB = True Then
                ProcessActivity("Access object")
                Dim sqlExecuteObjectType As New OleDbCommand
                sqlExecuteObjectType.CommandText = sql
                sqlExecuteObjectType.Connection = _dbconn

                Dim adaExecute As New OleDbDataAdapter
                adaExecute.SelectCommand = sqlExecuteObjectType
                adaExecute.Fill(dtObjectType)
                If Not GetObjectType = "0" Then
                    GetObjectType = dtObjectType.Rows(0).Item("ObjectType")
                End If
                Return GetObjectType
            Else
                ProcessActivity("SQL Object")
                Dim sqlExecuteObjectType As New SqlCommand
                sqlExecuteObjectType.CommandText = sql
                sqlExecuteObjectType.Connection = _dbconn

                Dim adaExecute As New SqlDataAdapter
                adaExecute.SelectCommand = sqlExecuteObjectType
                adaExecute.Fill(dtObjectType)
                Dim adaExecute2 As New SqlDataAdapter
                adaExecute2.SelectCommand = sqlExecuteObjectType
                adaExecute2.Fill(dtObjectType)
                If Not GetObjectType = "0" Then
                    GetObjectType = dtObjectType.Rows(0).Item("ObjectType")
                End If
                Return GetObjectType
            End If
        Catch ex As Exception
            ProcessActivity("Error :" & ex.Message, True)
            Return ""
        End Try

    End Function

    Private Sub AddColumn(ByRef _dt As DataTable, ByVal _colName As String, ByVal _type As NewColType)
        Try
            Dim dc As New DataColumn
            With dc
                .ColumnName = _colName
                Select Case _type
                    Case NewColType.NewColString
                        .DataType = GetType(System.String)
                    Case NewColType.NewColBoolean
                        .DataType = GetType(System.Boolean)
                End Select

            End With
            _dt.Columns.Add(dc)
        Catch ex As Exception
            Me.ProcessActivity("Error adding column " & _colName & ". Error: " & ex.Message, True)
        End Try


    End Sub

    ''' <summary>
    ''' The host's appSettings as first read. Under Mono, a service's AppDomain loses them once the
    ''' VMR client has been created, so every later read uses this copy.
    ''' </summary>
    Private Shared HostSettings As Specialized.NameValueCollection

    Public Shared Function GetConfigurationSetting(ByVal setting As String, ByVal defaultValue As String) As String
        ' returns the default value of the requested setting is not found
        Try
            If HostSettings Is Nothing Then HostSettings = New Specialized.NameValueCollection(ConfigurationManager.AppSettings)
            If HostSettings(setting) <> "" Then
                GetConfigurationSetting = HostSettings(setting)
            Else
                GetConfigurationSetting = defaultValue
            End If
        Catch
            GetConfigurationSetting = defaultValue
        End Try


    End Function

End Class
