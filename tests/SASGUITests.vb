''' <summary>
''' SASGUI as its user drives it: the main window opens the configuration form, which reads and
''' writes SASConfig through the SQL Server stand-in.
''' </summary>
<Collection("Servers")>
Public Class SASGUITests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new main window because xUnit builds the class per test; Dispose closes it
    ''' and the forms it opened.
    ''' </summary>
    Private ReadOnly Main As New MainForm

    ''' <summary>
    ''' Receives the Servers collection fixture; the first call clears configurations, so the picker
    ''' lists exactly these two.
    ''' </summary>
    Public Sub New(ByVal servers As Servers)
        TestData.AddConfiguration(1, "North planning", "North", servers.WorkFolder, False)
        TestData.AddConfiguration(2, "South capture", "South", servers.WorkFolder, True, "MinutesToWait", 5, "DBTableName", "CaptureDocs", "IsCaptureDB", True)
    End Sub

    ''' <summary>Clicks the main window's button and returns the configuration form it shows.</summary>
    Private Function OpenConfigForm() As Master
        Main.Show()
        Main.ConfigurationButton.PerformClick()
        ' Picks the configuration form opened by this test's main window; Single fails if none, or
        ' more than one, is open for it.
        Return Application.OpenForms.OfType(Of Master)().Single(Function(form) form.myCaller Is Main)
    End Function

    ''' <summary>Runs an action that raises a message box, answers it with the button named answer, and returns the box's title.</summary>
    Private Function AnswerMessageBox(ByVal answer As String, ByVal action As Action) As String
        Dim title As String = Nothing
        ' A Windows Forms timer ticks on the UI thread, so it keeps firing inside the modal loop a
        ' message box runs while action is blocked in it.
        Dim ticker As New Timer With {.Interval = 50}
        AddHandler ticker.Tick,
            Sub()
                ' Stops at the first modal form, records its title and clicks the button whose
                ' text is answer, which closes the box and lets action return; if no box appears
                ' the title stays Nothing.
                For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(form) form.Modal).ToList()
                    ticker.Stop()
                    title = box.Text
                    box.Controls.OfType(Of Button)().Single(Function(button) button.Text = answer).PerformClick()
                Next
            End Sub
        ticker.Start()
        action()
        ticker.Dispose()
        Return title
    End Function

    Private Function StoredRow(ByVal id As Integer) As DataRow
        ' Reads the stored configuration straight from SASConfig, apart from anything the form
        ' holds.
        Return Servers.Sql("SASConfig", "select * from configurations where ID_Configuration = " & id).Rows(0)
    End Function

    Private Function StatusRows() As String()
        Return Main.StatusListBox.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub MainWindowOpensTheConfigurationFormWhichShowsThePickedConfiguration()
        Dim config As Master = OpenConfigForm()

        Assert.Equal("System Configuration", config.Text)
        ' Opening the form adds one line to the main window's status list.
        Assert.Equal({"Loaded Config Form"}, StatusRows())
        Assert.Equal({"North planning", "South capture"}, config.ComboBox1.Items.Cast(Of DataRowView)().Select(Function(row) CStr(row("Description"))))
        Assert.Equal("Submissions", config.DBTableNameTextBox.Text)
        ' Save (RibbonButton1) and Cancel (RibbonButton4) stay disabled until a field is edited,
        ' while the picker stays enabled.
        Assert.False(config.RibbonButton1.Enabled)
        Assert.False(config.RibbonButton4.Enabled)
        Assert.True(config.ComboBox1.Enabled)

        ' Changing the picked row rebinds every field to the second configuration's stored values.
        config.ComboBox1.SelectedIndex = 1

        Assert.Equal("CaptureDocs", config.DBTableNameTextBox.Text)
        Assert.Equal("5", config.MinutesToWaitTextBox.Text)
        Assert.True(config.IsCaptureDBCheckBox.Checked)
        ' CaptureVersion is editable because IsCaptureDB is checked for this configuration.
        Assert.True(config.CaptureVersionTextBox.Enabled)
        Assert.Equal(Servers.ConnectionString("South"), config.DataBaseConnectionStringTextBox.Text)
    End Sub

    <Fact>
    Public Sub SaveChangesWritesEveryFieldAndTellsTheMainWindow()
        Dim config As Master = OpenConfigForm()
        Dim before As DataRow = StoredRow(1)

        config.DBTableNameTextBox.Text = "Applications"
        config.NewStatusValueTextBox.Text = "7"
        config.VerboseCheckBox.Checked = False
        config.LogDirTextBox.Text = "/var/log/sas"

        ' An edit enables save and cancel and locks the picker.
        Assert.True(config.RibbonButton1.Enabled)
        Assert.True(config.RibbonButton4.Enabled)
        Assert.False(config.ComboBox1.Enabled)

        config.RibbonButton1.PerformClick()

        Dim after As DataRow = StoredRow(1)
        ' Every column other than the four edited ones must keep its stored value; NewStatusValue
        ' is stored as the integer 7 from the text 7.
        For Each column As DataColumn In after.Table.Columns
            Select Case column.ColumnName
                Case "DBTableName" : Assert.Equal("Applications", after(column))
                Case "NewStatusValue" : Assert.Equal(7, after(column))
                Case "Verbose" : Assert.Equal(False, after(column))
                Case "LogDir" : Assert.Equal("/var/log/sas", after(column))
                Case Else : Assert.Equal(before(column.ColumnName), after(column))
            End Select
        Next
        ' Saving reports to the main window and returns the form to its unedited state.
        Assert.Equal("Configuration for North planning changed.", StatusRows().Last())
        Assert.False(config.RibbonButton1.Enabled)
        Assert.False(config.RibbonButton4.Enabled)
        Assert.True(config.ComboBox1.Enabled)
    End Sub

    <Fact>
    Public Sub NonNumericMinutesAndStatusAreWarnedAndReset()
        Dim config As Master = OpenConfigForm()

        ' A non-numeric entry raises a box titled with the field's name and puts back the stored
        ' value: 1 minute, then status 2.
        Assert.Equal("Minutes To Wait", AnswerMessageBox("OK", Sub() config.MinutesToWaitTextBox.Text = "soon"))
        Assert.Equal("1", config.MinutesToWaitTextBox.Text)
        Assert.Equal("New Status Value", AnswerMessageBox("OK", Sub() config.NewStatusValueTextBox.Text = ""))
        Assert.Equal("2", config.NewStatusValueTextBox.Text)
    End Sub

    <Fact>
    Public Sub SaveIsRefusedWhileAFieldIsNotNumeric()
        Dim config As Master = OpenConfigForm()
        config.DBTableNameTextBox.Text = "Applications"
        ' With Pload True the change raises no warning, so soon stays in the box for the save to
        ' meet.
        config.Pload = True
        config.MinutesToWaitTextBox.Text = "soon"
        config.Pload = False

        ' Save is refused with a Save Changes box: nothing is stored, no status is reported and
        ' the form stays in edit mode.
        Assert.Equal("Save Changes", AnswerMessageBox("OK", Sub() config.RibbonButton1.PerformClick()))

        Assert.Equal("Submissions", StoredRow(1)("DBTableName"))
        Assert.Equal({"Loaded Config Form"}, StatusRows())
        Assert.True(config.RibbonButton1.Enabled)
        Assert.False(config.ComboBox1.Enabled)
    End Sub

    <Fact>
    Public Sub CancelChangesReloadsTheStoredValuesOnlyWhenAnsweredOK()
        Dim config As Master = OpenConfigForm()
        config.DBTableNameTextBox.Text = "Applications"
        ' The form's row is changed too, so the checks after each answer show whether the rows
        ' were reloaded.
        config.SASConfigDataSet2.vw_configs(0).DBTableName = "Applications"

        ' Answering Cancel keeps the edit and the changed row.
        Assert.Equal("Cancel Changes?", AnswerMessageBox("Cancel", Sub() config.RibbonButton4.PerformClick()))
        Assert.Equal("Applications", config.SASConfigDataSet2.vw_configs(0).DBTableName)

        config.DBTableNameTextBox.Text = "Applications again"
        ' Answering OK reloads the form's rows from SASConfig.
        Assert.Equal("Cancel Changes?", AnswerMessageBox("OK", Sub() config.RibbonButton4.PerformClick()))

        ' The form's rows hold the stored values again (Mono's text boxes show them once another row is picked).
        Assert.Equal("Submissions", config.SASConfigDataSet2.vw_configs(0).DBTableName)
        Assert.Equal("Submissions", StoredRow(1)("DBTableName"))
        Assert.False(config.RibbonButton1.Enabled)
        Assert.False(config.RibbonButton4.Enabled)
        Assert.True(config.ComboBox1.Enabled)
    End Sub

    <Fact>
    Public Sub CloseFormHidesItAndTheMainWindowShowsItAgain()
        Dim config As Master = OpenConfigForm()

        ' RibbonButton2 hides the form rather than disposing it.
        config.RibbonButton2.PerformClick()
        Assert.False(config.Visible)

        ' The main window shows the same instance again instead of opening a new one.
        Assert.Same(config, OpenConfigForm())
        Assert.True(config.Visible)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms opened by this test's main window are disposed first, then the window itself.
        For Each form As Master In Application.OpenForms.OfType(Of Master)().Where(Function(open) open.myCaller Is Main).ToList()
            form.Dispose()
        Next
        Main.Dispose()
    End Sub
End Class
