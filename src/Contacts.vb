' Lists contacts from a typed dataset inside an Outlook add-in and sends a copy of the open
' compose message to each contact. On load, the table adapter fills the Contacts table. Clicking
' SendEmails copies the subject and body into a new message for each row, sends each one, then
' discards the draft. Double-clicking the grid opens a ContactInfo dialog, and its entries become
' a new row that is written back through the same adapter.
Imports System.Windows.Forms
Imports System.Drawing.Color
Imports Outlook = Microsoft.Office.Interop.Outlook

Public Class Contacts
    Private contact As ContactsDataSet.ContactsRow
    Private thisInspector As Microsoft.Office.Interop.Outlook.Inspector
    Private thisMessage As Microsoft.Office.Interop.Outlook.MailItem
    Private textString As System.Text.StringBuilder
    Private bContinue As Boolean

    Private Sub Contacts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ContactsTableAdapter.FillContacts(Me.ContactsDataSet.Contacts)

    End Sub

    ''' <summary>
    ''' Keeps the grid filling the form except for a 20-pixel strip at the bottom, where the 90 by
    ''' 18 button sits.
    ''' </summary>
    Private Sub Contacts_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ContactsDataGridView.Location = New System.Drawing.Point(0, 0)
        ContactsDataGridView.Size = New System.Drawing.Size(Me.Size.Width, Me.Size.Height - 20)
        SendEmails.Location = New System.Drawing.Point(0, Me.Size.Height - 18)
        SendEmails.Size = New System.Drawing.Size(90, 18)
    End Sub

    Private Sub SendEmails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendEmails.Click
        thisInspector = Globals.ThisAddIn.Application.ActiveInspector
        ' With no compose window open, or one that holds no mail message, there is nothing to send.
        If thisInspector Is Nothing OrElse Not TypeOf thisInspector.CurrentItem Is Outlook.MailItem Then Return
        thisMessage = thisInspector.CurrentItem
        bContinue = True
        Dim newEmailItem As Outlook.MailItem
        Dim dataRow As ContactsDataSet.ContactsRow
        ' Subject and body are read once, so every recipient gets identical text.
        Dim subject As String = thisMessage.Subject
        Dim body As String = thisMessage.Body

        ' One new item per row, sent immediately, so a failure partway leaves earlier messages
        ' already sent.
        For Each dataRow In Me.ContactsDataSet.Tables(0).Rows
            newEmailItem = Globals.ThisAddIn.Application.CreateItem(Outlook.OlItemType.olMailItem)
            newEmailItem.Subject = subject
            newEmailItem.Body = body
            newEmailItem.To = dataRow.EmailAddress
            newEmailItem.Send()
        Next

        ' Discarding closes the draft without saving it after all copies are sent.
        thisMessage.Close(Outlook.OlInspectorClose.olDiscard)
    End Sub

    Private Sub ContactsDataGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContactsDataGridView.DoubleClick
        Using contactInfo As New ContactInfo
            If contactInfo.ShowDialog() <> DialogResult.OK Then Return
            ' A Contact ID left empty adds the contact with no ContactID.
            contact = Me.ContactsDataSet.Contacts.AddContactsRow(contactInfo.sFirstName, contactInfo.sLastName, contactInfo.sEmailAddress, If(contactInfo.sContactID = "", 0, CInt(contactInfo.sContactID)), contactInfo.sCompanyName)
            ' The 0 passed above only fills the argument; this clears it so the stored ContactID
            ' is null.
            If contactInfo.sContactID = "" Then contact.SetContactIDNull()
            ' Only the newly added row is written back to the database.
            Me.ContactsTableAdapter.Update(contact)
        End Using
    End Sub
End Class
