''' <summary>
''' The program's main window: a list of status rows and a button that opens the configuration form.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' Made on first use; Close Form only hides it, so later opens show the same form.
    ''' </summary>
    Dim ConfigForm As Master

    Public Sub addStatusRow(ByVal text As String)
        StatusListBox.Items.Add(text)
    End Sub

    Private Sub ConfigurationButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurationButton.Click
        If ConfigForm Is Nothing Then
            ConfigForm = New Master
            ConfigForm.myCaller = Me
        End If
        ConfigForm.Show()
    End Sub
End Class
