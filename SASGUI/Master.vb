' This form edits one configuration record bound to a dataset that is filled from two views, and
' writes edits back through a single update query. Pload is True while the bound controls are
' being populated, so the change events raised by data binding are not taken as user edits. After
' loading, any field change enables RibbonButton1 and RibbonButton4 and disables RibbonButton3.
' RibbonButton3's EnabledChanged handler then disables ComboBox1, so the user cannot switch
' records while edits are unsaved. Saving, cancelling or picking a record re-enables
' RibbonButton3, and with it the combo box, while myCaller receives status messages.
Partial Friend Class Master


    ''' <summary>
    ''' Starts True so that the TextChanged events raised while the form first binds do not mark the
    ''' record as edited; Master_Load clears it once the tables are filled.
    ''' </summary>
    Public Pload As Boolean = True
    ''' <summary>
    ''' Page_Load skips reporting when this is Nothing, but the save path calls it without that
    ''' check, so it must be set before the user can save.
    ''' </summary>
    Public myCaller As MainForm
    ''' <summary>
    ''' Holds the last selected ComboBox1 index so that a declined cancel can put the selection
    ''' back.
    ''' </summary>
    Dim selconfig = 0

    ''' <summary>
    ''' Only reports to the caller; the tables are filled in Master_Load, which handles the same
    ''' Load event.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If myCaller IsNot Nothing Then
            myCaller.addStatusRow("Loaded Config Form")
        End If
    End Sub

    Private Sub Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filling raises TextChanged on the bound controls while Pload is still True, so
        ' EnableSaveButton only enables RibbonButton3 instead of marking the record edited.
        Me.Vw_configsTableAdapter.Fill(Me.SASConfigDataSet2.vw_configs)
        Me.Vw_configsummaryTableAdapter.Fill(Me.SASConfigDataSet2.vw_configsummary)
        Pload = False
    End Sub
    

    Private Sub RibbonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton1.Click
        Dim OK As Boolean = True
        Dim Msg As String = ""
        'perform error checking
        If Not IsNumeric(MinutesToWaitTextBox.Text) Then
            OK = False
            Msg = "Number of minutes to wait must be numeric" & vbCrLf
        End If
        If Not IsNumeric(NewStatusValueTextBox.Text) Then
            OK = False
            Msg = Msg & "New status value must be numeric"
        End If
        If OK = True Then
            'Note this code assumes that you have a 1:1 relationship between the configurationsummary and the config
            Vw_configsTableAdapter.UpdateQuery(AuthorityIDTextBox.Text, DBField_IDFieldTextBox.Text, DBField_SubmissionIDTextBox.Text, DBField_DateEnteredTextBox.Text, DBField_DateSubmittedTextBox.Text, DBField_SASSubmittedDateTextBox.Text, DBField_ObjectTypeTextBox.Text, DBField_ApplicationFormIndicatorTextBox.Text, DBField_StatusIDTextBox.Text, DBField_DZAFilenameTextBox.Text, DBField_DescriptionTextBox.Text, DBField_SheetNoTextBox.Text, DBField_DocNoTextBox.Text, DBField_RevNoTextBox.Text, DBField_DocTypeTextBox.Text, DBField_FilenameTextBox.Text, DataBaseConnectionStringTextBox.Text, SystemIDTextBox.Text, ExpectingScannedDocumentsCheckBox.Checked, OutputFolderTextBox.Text, LADSDirectoryTextBox.Text, ApplicationFieldNamesListTextBox.Text, DocumentFieldNamesListTextBox.Text, DBTableNameTextBox.Text, SchemaLocationTextBox.Text, MinutesToWaitTextBox.Text, NewStatusValueTextBox.Text, VerboseCheckBox.Checked, IsCaptureDBCheckBox.Checked, AccessDBCheckBox.Checked, MappedDriveLetterTextBox.Text, UNCPathTextBox.Text, LiveCheckBox.Checked, CaptureVersionTextBox.Text, LogDirTextBox.Text, DBField_VMRFileIDBarcodeFieldName.Text, ID_ConfigurationLabel1.Text)
            ' After a save, the save and cancel buttons are disabled and RibbonButton3 is enabled,
            ' which through EnableComboBox unlocks record selection.
            RibbonButton1.Enabled = False
            RibbonButton3.Enabled = True
            RibbonButton4.Enabled = False
            myCaller.addStatusRow("Configuration for " & Label2.Text & " changed.")
        Else
            'stop them saving changes until they provide useful information
            MsgBox(Msg, , "Save Changes")
            ' Keeps the combo box locked so the user cannot move to another record with invalid
            ' unsaved values.
            RibbonButton3.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Any code that toggles RibbonButton3 also locks or unlocks ComboBox1 through this handler.
    ''' </summary>
    Private Sub EnableComboBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton3.EnabledChanged
        If RibbonButton3.Enabled = True Then
            ComboBox1.Enabled = True
        Else
            ComboBox1.Enabled = False
        End If
    End Sub

    Private Sub RibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton2.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' One handler marks the record edited for every bound field, but only after loading.
    ''' </summary>
    Private Sub EnableSaveButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuthorityIDTextBox.TextChanged, DBField_IDFieldTextBox.TextChanged, DBField_SubmissionIDTextBox.TextChanged, DBField_DateEnteredTextBox.TextChanged, DBField_DateSubmittedTextBox.TextChanged, DBField_SASSubmittedDateTextBox.TextChanged, DBField_ObjectTypeTextBox.TextChanged, DBField_ApplicationFormIndicatorTextBox.TextChanged, DBField_StatusIDTextBox.TextChanged, DBField_DZAFilenameTextBox.TextChanged, DBField_DescriptionTextBox.TextChanged, DBField_SheetNoTextBox.TextChanged, DBField_SheetNoTextBox.TextChanged, DBField_DocNoTextBox.TextChanged, DBField_RevNoTextBox.TextChanged, DBField_DocTypeTextBox.TextChanged, DBField_DocTypeTextBox.TextChanged, DBField_FilenameTextBox.TextChanged, DataBaseConnectionStringTextBox.TextChanged, SystemIDTextBox.TextChanged, ExpectingScannedDocumentsCheckBox.CheckedChanged, OutputFolderTextBox.TextChanged, LADSDirectoryTextBox.TextChanged, ApplicationFieldNamesListTextBox.TextChanged, DocumentFieldNamesListTextBox.TextChanged, DBTableNameTextBox.TextChanged, SchemaLocationTextBox.TextChanged, MinutesToWaitTextBox.TextChanged, NewStatusValueTextBox.TextChanged, VerboseCheckBox.CheckedChanged, IsCaptureDBCheckBox.CheckedChanged, AccessDBCheckBox.CheckedChanged, MappedDriveLetterTextBox.TextChanged, UNCPathTextBox.TextChanged, LiveCheckBox.CheckedChanged, CaptureVersionTextBox.TextChanged, LogDirTextBox.TextChanged, DBField_VMRFileIDBarcodeFieldName.TextChanged
        If Pload = False Then
            RibbonButton1.Enabled = True
            RibbonButton3.Enabled = False
            RibbonButton4.Enabled = True
        Else
            'but enable combo box 
            RibbonButton3.Enabled = True
        End If
    End Sub

    Private Sub IsCaptureDBCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsCaptureDBCheckBox.CheckedChanged
        If IsCaptureDBCheckBox.Checked = False Then
            CaptureVersionTextBox.Enabled = False

        Else
            CaptureVersionTextBox.Enabled = True
        End If
    End Sub

    Private Sub MinutesToWaitTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinutesToWaitTextBox.TextChanged
        If Pload = False Then
            If IsNumeric(MinutesToWaitTextBox.Text) = False Then
                MsgBox("You cannot enter a non numeric value", , "Minutes To Wait")
                ' Resetting the text raises TextChanged again, and because 1 is numeric the nested
                ' call passes without another message.
                MinutesToWaitTextBox.Text = 1
            End If
        End If
    End Sub

    Private Sub NewStatusValueTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewStatusValueTextBox.TextChanged
        If Pload = False Then
            If IsNumeric(NewStatusValueTextBox.Text) = False Then
                MsgBox("You cannot enter a non numeric value", , "New Status Value")
                ' As above, the reset value 2 passes the numeric check when the event fires again.
                NewStatusValueTextBox.Text = 2
            End If
        End If
    End Sub

    Private Sub RibbonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton4.Click
        'reload dataset
        If MsgBox("Are you sure you wish to cancel changes?", MsgBoxStyle.OkCancel, "Cancel Changes?") = MsgBoxResult.Ok Then
            RibbonButton3.Enabled = True
            RibbonButton1.Enabled = False
            RibbonButton4.Enabled = False
            ' Pload is raised around the refill so that rebinding does not mark the reloaded
            ' record as edited; only vw_configs is refilled.
            Pload = True
            Me.Vw_configsTableAdapter.Fill(Me.SASConfigDataSet2.vw_configs)
            Pload = False
        Else
            ' Declining puts back the record index that was saved when it was last selected.
            ComboBox1.SelectedIndex = selconfig
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Choosing a record clears the edited state: save and cancel are disabled and record
        ' selection stays enabled.
        selconfig = ComboBox1.SelectedIndex
        RibbonButton1.Enabled = False
        RibbonButton4.Enabled = False
        RibbonButton3.Enabled = True
    End Sub
End Class
