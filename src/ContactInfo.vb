''' <summary>
''' Collects a contact's ID, names, company and email in a dialog. OK rejects a non-empty Contact ID
''' that does not parse as an Integer, keeping the dialog open. Otherwise it copies each text box
''' into the public fields, returns an OK result and closes. Cancel closes without copying, so the
''' fields change only after an OK result.
''' </summary>
Public Class ContactInfo

    Public sContactID As String
    Public sFirstName As String
    Public sLastName As String
    Public sCompanyName As String
    Public sEmailAddress As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The Contact ID is stored as a number, so anything else keeps the dialog open to be corrected.
        If txtContactID.Text <> "" AndAlso Not Integer.TryParse(txtContactID.Text, Nothing) Then
            System.Windows.Forms.MessageBox.Show("Contact ID must be a whole number or left empty.", Me.Text)
            Return
        End If
        sContactID = txtContactID.Text
        sFirstName = txtFirstName.Text
        sLastName = txtLastName.Text
        sCompanyName = txtCompanyName.Text
        sEmailAddress = txtEmailAddress.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
