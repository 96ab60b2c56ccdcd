''' <summary>The VMR SOAP client's three calls and their Async forms, against the VMR stand-in.</summary>
<Collection("Servers")>
Public Class VMRClientTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own Client and Barcode,
    ''' and the handlers added in the async test stay with that instance.
    ''' </summary>
    Private ReadOnly Client As New Service1 With {.Url = Servers.VMRUrl}
    Private ReadOnly Barcode As String = TestData.NewName("VMR-")

    ''' <summary>
    ''' Reads only the first row of the first table, so an unknown refNo throws here instead of
    ''' returning Nothing.
    ''' </summary>
    Private Function Info(ByVal refNo As String) As DataRow
        Return Client.getinfo(refNo).Tables(0).Rows(0)
    End Function

    <Fact>
    Public Sub RegisteredApplicationsAreFoundByBarcodeAndTakeANewStatus()
        Dim first As Integer = Client.RegisterNewApplication(31, "APP/1", 4, #12/1/2026#, Barcode & "a")
        Dim second As Integer = Client.RegisterNewApplication(32, "APP/2", 6, #12/2/2026#, Barcode & "b")

        Assert.Equal({first, 31}, {Info(Barcode & "a")("ID_Application"), Info(Barcode & "a")("ID_Client")})
        Assert.Equal({second, 32}, {Info(Barcode & "b")("ID_Application"), Info(Barcode & "b")("ID_Client")})

        Assert.Equal(1, Client.UpdateStatus(second, 32, 2))
        Assert.Equal(2, Info(Barcode & "b")("Status"))
        ' Application "a" still reads 1, so UpdateStatus changed only the row for second.
        Assert.Equal(1, Info(Barcode & "a")("Status"))
    End Sub

    <Fact>
    Public Sub AnUnknownBarcodeGivesAnEmptyTable()
        ' The unsuffixed Barcode is never registered in this test, so getinfo returns a table with
        ' no rows.
        Assert.Empty(Client.getinfo(Barcode).Tables(0).Rows)
    End Sub

    <Fact>
    Public Sub AsyncCallsRaiseTheirCompletedEventsWithTheResult()
        Dim done As New Threading.ManualResetEvent(False)
        Dim registered, updated As Integer
        Dim found As DataSet = Nothing
        ' Each completion handler starts the next call, fixing the order register, then getinfo,
        ' then update, so registered is set before UpdateStatusAsync uses it.
        AddHandler Client.RegisterNewApplicationCompleted, Sub(sender, e)
            registered = e.Result
            Client.getinfoAsync(Barcode)
        End Sub
        AddHandler Client.getinfoCompleted, Sub(sender, e)
            found = e.Result
            Client.UpdateStatusAsync(registered, 33, 3)
        End Sub
        AddHandler Client.UpdateStatusCompleted, Sub(sender, e)
            updated = e.Result
            done.Set()
        End Sub

        Client.RegisterNewApplicationAsync(33, "APP/3", 1, #12/3/2026#, Barcode)

        ' Waits up to 30 seconds.
        Assert.True(done.WaitOne(30000))
        Assert.Equal(registered, found.Tables(0).Rows(0)("ID_Application"))
        Assert.Equal(1, updated)
        ' A synchronous read confirms the async status change was stored.
        Assert.Equal(3, Info(Barcode)("Status"))
    End Sub
End Class
