' Stands in for the VMR web service (SOAP 1.1): the in-memory store of applications.

''' <summary>
''' Holds the registered applications in one DataTable for as long as the program runs.
''' Every member locks the table, so requests may use it from any thread.
''' </summary>
Public Class ApplicationStore

    Private ReadOnly applications As DataTable

    Public Sub New()
        applications = New DataTable("Application")
        Dim idColumn As DataColumn = applications.Columns.Add("ID_Application", GetType(Integer))
        idColumn.AutoIncrement = True
        idColumn.AutoIncrementSeed = 1
        idColumn.AutoIncrementStep = 1
        applications.Columns.Add("ID_Client", GetType(Integer))
        applications.Columns.Add("AppNo", GetType(String))
        applications.Columns.Add("PageCount", GetType(Integer))
        applications.Columns.Add("DateReceived", GetType(Date))
        applications.Columns.Add("VMRBarcode", GetType(String))
        applications.Columns.Add("Status", GetType(Integer))
        applications.PrimaryKey = New DataColumn() {idColumn}
    End Sub

    ''' <summary>Adds an application with status 1 and returns its new ID_Application.</summary>
    Public Function Register(clientID As Integer, appNo As String, pageCount As Integer, dateReceived As Date, vmrBarcode As String) As Integer
        SyncLock applications
            Dim row As DataRow = applications.NewRow()
            row("ID_Client") = clientID
            row("AppNo") = If(appNo, CObj(DBNull.Value))
            row("PageCount") = pageCount
            row("DateReceived") = dateReceived
            row("VMRBarcode") = If(vmrBarcode, CObj(DBNull.Value))
            row("Status") = 1
            applications.Rows.Add(row)
            applications.AcceptChanges()
            Return CInt(row("ID_Application"))
        End SyncLock
    End Function

    ''' <summary>Returns a new DataSet with one table holding copies of the applications with this barcode.</summary>
    Public Function FindByBarcode(vmrBarcode As String) As DataSet
        Dim result As New DataSet("NewDataSet")
        SyncLock applications
            Dim table As DataTable = applications.Clone()
            For Each row As DataRow In applications.Rows
                If String.Equals(TryCast(row("VMRBarcode"), String), vmrBarcode) Then
                    table.ImportRow(row)
                End If
            Next
            result.Tables.Add(table)
        End SyncLock
        result.AcceptChanges()
        Return result
    End Function

    ''' <summary>Sets the status of one application and returns how many applications changed (0 or 1).</summary>
    Public Function UpdateStatus(applicationID As Integer, status As Integer) As Integer
        SyncLock applications
            Dim row As DataRow = applications.Rows.Find(applicationID)
            If row Is Nothing Then
                Return 0
            End If
            row("Status") = status
            applications.AcceptChanges()
            Return 1
        End SyncLock
    End Function

End Class
