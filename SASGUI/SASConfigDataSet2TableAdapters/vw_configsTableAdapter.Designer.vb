Namespace SASConfigDataSet2TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class vw_configsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "vw_configs"
            tableMapping.ColumnMappings.Add("ID_Configuration", "ID_Configuration")
            tableMapping.ColumnMappings.Add("AuthorityID", "AuthorityID")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("DBField_IDField", "DBField_IDField")
            tableMapping.ColumnMappings.Add("DBField_SubmissionID", "DBField_SubmissionID")
            tableMapping.ColumnMappings.Add("DBField_DateEntered", "DBField_DateEntered")
            tableMapping.ColumnMappings.Add("DBField_DateSubmitted", "DBField_DateSubmitted")
            tableMapping.ColumnMappings.Add("DBField_SASSubmittedDate", "DBField_SASSubmittedDate")
            tableMapping.ColumnMappings.Add("DBField_ObjectType", "DBField_ObjectType")
            tableMapping.ColumnMappings.Add("DBField_ApplicationFormIndicator", "DBField_ApplicationFormIndicator")
            tableMapping.ColumnMappings.Add("DBField_StatusID", "DBField_StatusID")
            tableMapping.ColumnMappings.Add("DBField_DZAFilename", "DBField_DZAFilename")
            tableMapping.ColumnMappings.Add("DBField_Description", "DBField_Description")
            tableMapping.ColumnMappings.Add("DBField_SheetNo", "DBField_SheetNo")
            tableMapping.ColumnMappings.Add("DBField_DocNo", "DBField_DocNo")
            tableMapping.ColumnMappings.Add("DBField_RevNo", "DBField_RevNo")
            tableMapping.ColumnMappings.Add("DBField_DocType", "DBField_DocType")
            tableMapping.ColumnMappings.Add("DBField_Filename", "DBField_Filename")
            tableMapping.ColumnMappings.Add("DataBaseConnectionString", "DataBaseConnectionString")
            tableMapping.ColumnMappings.Add("SystemID", "SystemID")
            tableMapping.ColumnMappings.Add("ExpectingScannedDocuments", "ExpectingScannedDocuments")
            tableMapping.ColumnMappings.Add("OutputFolder", "OutputFolder")
            tableMapping.ColumnMappings.Add("LADSDirectory", "LADSDirectory")
            tableMapping.ColumnMappings.Add("ApplicationFieldNamesList", "ApplicationFieldNamesList")
            tableMapping.ColumnMappings.Add("DocumentFieldNamesList", "DocumentFieldNamesList")
            tableMapping.ColumnMappings.Add("DBTableName", "DBTableName")
            tableMapping.ColumnMappings.Add("SchemaLocation", "SchemaLocation")
            tableMapping.ColumnMappings.Add("MinutesToWait", "MinutesToWait")
            tableMapping.ColumnMappings.Add("NewStatusValue", "NewStatusValue")
            tableMapping.ColumnMappings.Add("Verbose", "Verbose")
            tableMapping.ColumnMappings.Add("IsCaptureDB", "IsCaptureDB")
            tableMapping.ColumnMappings.Add("AccessDB", "AccessDB")
            tableMapping.ColumnMappings.Add("MappedDriveLetter", "MappedDriveLetter")
            tableMapping.ColumnMappings.Add("UNCPath", "UNCPath")
            tableMapping.ColumnMappings.Add("Live", "Live")
            tableMapping.ColumnMappings.Add("CaptureVersion", "CaptureVersion")
            tableMapping.ColumnMappings.Add("LogDir", "LogDir")
            tableMapping.ColumnMappings.Add("VMRFileIDBarcodeFieldName", "VMRFileIDBarcodeFieldName")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = My.MySettings.Default.SASConfigConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT     ID_Configuration, AuthorityID, Description, DBField_IDField, DBField_SubmissionID, DBField_DateEntered, DBField_DateSubmitted, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      DBField_SASSubmittedDate, DBField_ObjectType, DBField_ApplicationFormIndicator, DBField_StatusID, DBField_DZAFilename, DBField_Description, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      DBField_SheetNo, DBField_DocNo, DBField_RevNo, DBField_DocType, DBField_Filename, DataBaseConnectionString, SystemID, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      ExpectingScannedDocuments, OutputFolder, LADSDirectory, ApplicationFieldNamesList, DocumentFieldNamesList, DBTableName, SchemaLocation, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      MinutesToWait, NewStatusValue, Verbose, IsCaptureDB, AccessDB, MappedDriveLetter, UNCPath, Live, CaptureVersion, LogDir, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      VMRFileIDBarcodeFieldName"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM         vw_configs"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "UPDATE    vw_configs"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "SET              AuthorityID = @authorityid, DBField_IDField = @DBField_IDField, DBField_SubmissionID = @DBField_SubmissionID, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      DBField_DateEntered = @DBField_DateEntered, DBField_DateSubmitted = @DBField_DateSubmitted, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      DBField_SASSubmittedDate = @DBField_SASSubmittedDate, DBField_ObjectType = @DBField_ObjectType, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      DBField_ApplicationFormIndicator = @DBField_ApplicationFormIndicator, DBField_StatusID = @DBField_StatusID, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      DBField_DZAFilename = @DBField_DZAFilename, DBField_Description = @DBField_Description, DBField_SheetNo = @DBField_SheetNo, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      DBField_DocNo = @DBField_DocNo, DBField_RevNo = @DBField_RevNo, DBField_DocType = @DBField_DocType, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      DBField_Filename = @DBField_Filename, DataBaseConnectionString = @DataBaseConnectionString, SystemID = @SystemID, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      ExpectingScannedDocuments = @ExpectingScannedDocuments, OutputFolder = @OutputFolder, LADSDirectory = @LADSDirectory, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      ApplicationFieldNamesList = @ApplicationFieldNamesList, DocumentFieldNamesList = @DocumentFieldNamesList, DBTableName = @DBTableName, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      SchemaLocation = @SchemaLocation, MinutesToWait = @MinutesToWait, NewStatusValue = @NewStatusValue, Verbose = @Verbose, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      IsCaptureDB = @IsCaptureDB, AccessDB = @AccessDB, MappedDriveLetter = @MappedDriveLetter, UNCPath = @UNCPath, Live = @Live, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                      CaptureVersion = @CaptureVersion, LogDir = @LogDir, VMRFileIDBarcodeFieldName = @DBField_VMRFileIDBarcodeFieldName"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE     (ID_Configuration = @id_configuration)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@authorityid", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "AuthorityID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_IDField", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_IDField", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_SubmissionID", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_SubmissionID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_DateEntered", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_DateEntered", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_DateSubmitted", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_DateSubmitted", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_SASSubmittedDate", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_SASSubmittedDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_ObjectType", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_ObjectType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_ApplicationFormIndicator", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_ApplicationFormIndicator", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_StatusID", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_StatusID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_DZAFilename", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_DZAFilename", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_Description", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_Description", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_SheetNo", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_SheetNo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_DocNo", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_DocNo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_RevNo", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_RevNo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_DocType", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_DocType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_Filename", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBField_Filename", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DataBaseConnectionString", Global.System.Data.SqlDbType.VarChar, 250, Global.System.Data.ParameterDirection.Input, 0, 0, "DataBaseConnectionString", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemID", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ExpectingScannedDocuments", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "ExpectingScannedDocuments", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OutputFolder", Global.System.Data.SqlDbType.VarChar, 250, Global.System.Data.ParameterDirection.Input, 0, 0, "OutputFolder", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LADSDirectory", Global.System.Data.SqlDbType.VarChar, 250, Global.System.Data.ParameterDirection.Input, 0, 0, "LADSDirectory", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ApplicationFieldNamesList", Global.System.Data.SqlDbType.VarChar, 1500, Global.System.Data.ParameterDirection.Input, 0, 0, "ApplicationFieldNamesList", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DocumentFieldNamesList", Global.System.Data.SqlDbType.VarChar, 1500, Global.System.Data.ParameterDirection.Input, 0, 0, "DocumentFieldNamesList", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBTableName", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "DBTableName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SchemaLocation", Global.System.Data.SqlDbType.VarChar, 250, Global.System.Data.ParameterDirection.Input, 0, 0, "SchemaLocation", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MinutesToWait", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "MinutesToWait", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NewStatusValue", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "NewStatusValue", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Verbose", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "Verbose", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsCaptureDB", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "IsCaptureDB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccessDB", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "AccessDB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MappedDriveLetter", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "MappedDriveLetter", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UNCPath", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "UNCPath", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Live", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "Live", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CaptureVersion", Global.System.Data.SqlDbType.VarChar, 10, Global.System.Data.ParameterDirection.Input, 0, 0, "CaptureVersion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LogDir", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "LogDir", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DBField_VMRFileIDBarcodeFieldName", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "VMRFileIDBarcodeFieldName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id_configuration", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "ID_Configuration", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As SASConfigDataSet2.vw_configsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As SASConfigDataSet2.vw_configsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As SASConfigDataSet2.vw_configsDataTable = New SASConfigDataSet2.vw_configsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overloads Overridable Function UpdateQuery(ByVal authorityid As String, ByVal DBField_IDField As String, ByVal DBField_SubmissionID As String, ByVal DBField_DateEntered As String, ByVal DBField_DateSubmitted As String, ByVal DBField_SASSubmittedDate As String, ByVal DBField_ObjectType As String, ByVal DBField_ApplicationFormIndicator As String, ByVal DBField_StatusID As String, ByVal DBField_DZAFilename As String, ByVal DBField_Description As String, ByVal DBField_SheetNo As String, ByVal DBField_DocNo As String, ByVal DBField_RevNo As String, ByVal DBField_DocType As String, ByVal DBField_Filename As String, ByVal DataBaseConnectionString As String, ByVal SystemID As String, ByVal ExpectingScannedDocuments As Global.System.Nullable(Of Boolean), ByVal OutputFolder As String, ByVal LADSDirectory As String, ByVal ApplicationFieldNamesList As String, ByVal DocumentFieldNamesList As String, ByVal DBTableName As String, ByVal SchemaLocation As String, ByVal MinutesToWait As Global.System.Nullable(Of Integer), ByVal NewStatusValue As Global.System.Nullable(Of Integer), ByVal Verbose As Global.System.Nullable(Of Boolean), ByVal IsCaptureDB As Global.System.Nullable(Of Boolean), ByVal AccessDB As Global.System.Nullable(Of Boolean), ByVal MappedDriveLetter As String, ByVal UNCPath As String, ByVal Live As Global.System.Nullable(Of Boolean), ByVal CaptureVersion As String, ByVal LogDir As String, ByVal DBField_VMRFileIDBarcodeFieldName As String, ByVal id_configuration As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            If (authorityid Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(authorityid,String)
            End If
            If (DBField_IDField Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(DBField_IDField,String)
            End If
            If (DBField_SubmissionID Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(DBField_SubmissionID,String)
            End If
            If (DBField_DateEntered Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(DBField_DateEntered,String)
            End If
            If (DBField_DateSubmitted Is Nothing) Then
                command.Parameters(4).Value = Global.System.DBNull.Value
            Else
                command.Parameters(4).Value = CType(DBField_DateSubmitted,String)
            End If
            If (DBField_SASSubmittedDate Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(DBField_SASSubmittedDate,String)
            End If
            If (DBField_ObjectType Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(DBField_ObjectType,String)
            End If
            If (DBField_ApplicationFormIndicator Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(DBField_ApplicationFormIndicator,String)
            End If
            If (DBField_StatusID Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(DBField_StatusID,String)
            End If
            If (DBField_DZAFilename Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(DBField_DZAFilename,String)
            End If
            If (DBField_Description Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(DBField_Description,String)
            End If
            If (DBField_SheetNo Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(DBField_SheetNo,String)
            End If
            If (DBField_DocNo Is Nothing) Then
                command.Parameters(12).Value = Global.System.DBNull.Value
            Else
                command.Parameters(12).Value = CType(DBField_DocNo,String)
            End If
            If (DBField_RevNo Is Nothing) Then
                command.Parameters(13).Value = Global.System.DBNull.Value
            Else
                command.Parameters(13).Value = CType(DBField_RevNo,String)
            End If
            If (DBField_DocType Is Nothing) Then
                command.Parameters(14).Value = Global.System.DBNull.Value
            Else
                command.Parameters(14).Value = CType(DBField_DocType,String)
            End If
            If (DBField_Filename Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(DBField_Filename,String)
            End If
            If (DataBaseConnectionString Is Nothing) Then
                command.Parameters(16).Value = Global.System.DBNull.Value
            Else
                command.Parameters(16).Value = CType(DataBaseConnectionString,String)
            End If
            If (SystemID Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(SystemID,String)
            End If
            If (ExpectingScannedDocuments.HasValue = true) Then
                command.Parameters(18).Value = CType(ExpectingScannedDocuments.Value,Boolean)
            Else
                command.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (OutputFolder Is Nothing) Then
                command.Parameters(19).Value = Global.System.DBNull.Value
            Else
                command.Parameters(19).Value = CType(OutputFolder,String)
            End If
            If (LADSDirectory Is Nothing) Then
                command.Parameters(20).Value = Global.System.DBNull.Value
            Else
                command.Parameters(20).Value = CType(LADSDirectory,String)
            End If
            If (ApplicationFieldNamesList Is Nothing) Then
                command.Parameters(21).Value = Global.System.DBNull.Value
            Else
                command.Parameters(21).Value = CType(ApplicationFieldNamesList,String)
            End If
            If (DocumentFieldNamesList Is Nothing) Then
                command.Parameters(22).Value = Global.System.DBNull.Value
            Else
                command.Parameters(22).Value = CType(DocumentFieldNamesList,String)
            End If
            If (DBTableName Is Nothing) Then
                command.Parameters(23).Value = Global.System.DBNull.Value
            Else
                command.Parameters(23).Value = CType(DBTableName,String)
            End If
            If (SchemaLocation Is Nothing) Then
                command.Parameters(24).Value = Global.System.DBNull.Value
            Else
                command.Parameters(24).Value = CType(SchemaLocation,String)
            End If
            If (MinutesToWait.HasValue = true) Then
                command.Parameters(25).Value = CType(MinutesToWait.Value,Integer)
            Else
                command.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (NewStatusValue.HasValue = true) Then
                command.Parameters(26).Value = CType(NewStatusValue.Value,Integer)
            Else
                command.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Verbose.HasValue = true) Then
                command.Parameters(27).Value = CType(Verbose.Value,Boolean)
            Else
                command.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (IsCaptureDB.HasValue = true) Then
                command.Parameters(28).Value = CType(IsCaptureDB.Value,Boolean)
            Else
                command.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (AccessDB.HasValue = true) Then
                command.Parameters(29).Value = CType(AccessDB.Value,Boolean)
            Else
                command.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (MappedDriveLetter Is Nothing) Then
                command.Parameters(30).Value = Global.System.DBNull.Value
            Else
                command.Parameters(30).Value = CType(MappedDriveLetter,String)
            End If
            If (UNCPath Is Nothing) Then
                command.Parameters(31).Value = Global.System.DBNull.Value
            Else
                command.Parameters(31).Value = CType(UNCPath,String)
            End If
            If (Live.HasValue = true) Then
                command.Parameters(32).Value = CType(Live.Value,Boolean)
            Else
                command.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (CaptureVersion Is Nothing) Then
                command.Parameters(33).Value = Global.System.DBNull.Value
            Else
                command.Parameters(33).Value = CType(CaptureVersion,String)
            End If
            If (LogDir Is Nothing) Then
                command.Parameters(34).Value = Global.System.DBNull.Value
            Else
                command.Parameters(34).Value = CType(LogDir,String)
            End If
            If (DBField_VMRFileIDBarcodeFieldName Is Nothing) Then
                command.Parameters(35).Value = Global.System.DBNull.Value
            Else
                command.Parameters(35).Value = CType(DBField_VMRFileIDBarcodeFieldName,String)
            End If
            command.Parameters(36).Value = CType(id_configuration,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
    End Class
    
End Namespace
