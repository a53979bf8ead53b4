' These tests run the add-in the way the example program does. Each test creates a draft and
' displays it, starts the add-in on that Application, and then checks the Contacts pane, the data
' file the pane reads and writes, and the messages written to standard output. Modal dialogs are
' driven by a timer that polls the open forms. Parallel runs are off because every test shares the
' data file, Console.Out and Application.OpenForms.
Imports Outlook = Microsoft.Office.Interop.Outlook

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each job run as the example runs it: a draft open in the stand-in Outlook, the add-in started on it.
''' </summary>
Public Class AddInTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test gets its own Application and sees
    ''' only its own inspectors.
    ''' </summary>
    Private ReadOnly outlookApp As New Outlook.Application()
    Private ReadOnly panes As New List(Of Contacts)

    Public Sub New()
        ' This runs before every test, so rows left by an earlier test never appear in Listed.
        Database("DELETE FROM Contacts")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each pane As Contacts In panes
            ' FindForm returns the task pane's own window, and disposing it also disposes the
            ' docked Contacts control.
            pane.FindForm().Dispose()
        Next
    End Sub

    ''' <summary>Runs the given SQL, with values for @p0, @p1 and so on, on the add-in's data file and returns the first value it reads.</summary>
    Private Shared Function Database(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        ' The path is built from the add-in assembly's folder, so the tests read and write the
        ' same Contacts.db that the pane lists.
        Dim file As String = IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(ThisAddIn).Assembly.CodeBase).LocalPath), "Contacts.db")
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file), command As New Mono.Data.Sqlite.SqliteCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                ' Values bind by position: values(0) goes to @p0, values(1) to @p1, and so on.
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            connection.Open()
            ' ExecuteScalar returns the first column of the first row, or Nothing if no row comes
            ' back; callers ignore the result of INSERT and DELETE.
            Return command.ExecuteScalar()
        End Using
    End Function

    Private Shared Sub AddToDatabase(ByVal firstName As String, ByVal emailAddress As String)
        ' Only the first name and email vary, and every row gets ContactID 1.
        Database("INSERT INTO Contacts (FirstName, LastName, EmailAddress, ContactID, CompanyName) VALUES (@p0, 'Last', @p1, 1, 'Company')", firstName, emailAddress)
    End Sub

    Private Function StartAddIn() As Contacts
        Dim draft As Outlook.MailItem = outlookApp.CreateItem(Outlook.OlItemType.olMailItem)
        draft.Subject = "Meeting"
        draft.Body = "See you at noon."
        ' Display makes this draft the active inspector, and the send test expects exactly this
        ' subject and body in each sent message.
        draft.Display()
        Dim addIn As New ThisAddIn()
        addIn.Application = outlookApp
        addIn.OnStartup()
        ' Startup adds a single pane, so index 0 is the Contacts control; it is recorded here so
        ' that Dispose can close its window.
        panes.Add(addIn.CustomTaskPanes(0).Control)
        Return panes.Last()
    End Function

    Private Shared Function Listed(ByVal pane As Contacts) As String()
        Return pane.ContactsDataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.FormattedValue))).ToArray()
    End Function

    ''' <summary>Runs the action on the first visible form that matches, once it is shown modally.</summary>
    Private Shared Sub WhenFormOpens(ByVal matches As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        ' A WinForms Timer ticks through the message loop, which keeps running inside ShowDialog,
        ' so the action can reach a modal form while the caller is blocked.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim form As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso matches(f))
                ' If no matching visible form is open yet, the check repeats on the next tick 50
                ' ms later.
                If form Is Nothing Then Return
                ' The timer is disposed before the action runs, so the action fires only once even
                ' if it opens another modal form.
                timer.Dispose()
                action(form)
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Runs the action on the ContactInfo dialog once it is shown modally.</summary>
    Private Shared Sub WhenDialogOpens(ByVal action As Action(Of ContactInfo))
        WhenFormOpens(Function(f) TypeOf f Is ContactInfo, Sub(f) action(DirectCast(f, ContactInfo)))
    End Sub

    ''' <summary>Closes the next message box once it is shown over the ContactInfo dialog.</summary>
    Private Shared Sub WhenMessageBoxOpens()
        ' Any modal form other than the ContactInfo dialog matches, and closing it lets the dialog
        ' continue.
        WhenFormOpens(Function(f) f.Modal AndAlso Not TypeOf f Is ContactInfo, Sub(f) f.Close())
    End Sub

    Private Shared Sub AddThroughDialog(ByVal pane As Contacts, ByVal contactID As String, ByVal firstName As String, ByVal emailAddress As String)
        WhenDialogOpens(
            Sub(dialog)
                dialog.txtContactID.Text = contactID
                dialog.txtFirstName.Text = firstName
                dialog.txtLastName.Text = "Last"
                dialog.txtCompanyName.Text = "Company"
                dialog.txtEmailAddress.Text = emailAddress
                dialog.OK_Button.PerformClick()
            End Sub)
        ' The handler has to be registered first, because the double-click opens the dialog and
        ' this call returns only after the dialog closes.
        DoubleClick(pane.ContactsDataGridView)
    End Sub

    Private Shared Sub DoubleClick(ByVal control As Control)
        ' OnDoubleClick is protected, so it is called through reflection; it raises DoubleClick
        ' just as a real double-click would.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub StartShowsTheContactsPane()
        Dim pane As Contacts = StartAddIn()

        Assert.True(pane.Visible)
        Assert.True(pane.SendEmails.Visible)
    End Sub

    <Fact>
    Public Sub PaneListsEveryContactAndRefillingReloads()
        AddToDatabase("Ada", "ada@example.com")
        AddToDatabase("Alan", "alan@example.com")
        Dim pane As Contacts = StartAddIn()

        Assert.Equal({"Company|ada@example.com|Last|Ada", "Company|alan@example.com|Last|Alan"}, Listed(pane))

        Database("DELETE FROM Contacts WHERE FirstName = @p0", "Ada")
        ' FillContacts reloads the table from the file and returns the row count, which is 1
        ' because Ada's row was deleted outside the pane.
        Assert.Equal(1, pane.ContactsTableAdapter.FillContacts(pane.ContactsDataSet.Contacts))
        Assert.Equal({"Company|alan@example.com|Last|Alan"}, Listed(pane))
    End Sub

    <Fact>
    Public Sub ResizeFillsThePaneWithTheGridAndPutsTheButtonAtItsBottom()
        Dim pane As Contacts = StartAddIn()

        pane.FindForm().ClientSize = New Drawing.Size(400, 200)

        ' With a 400 by 200 client area, the grid takes the full width and all but the bottom 20
        ' pixels; the 90 by 18 button sits 2 pixels below the grid.
        Assert.Equal(New Drawing.Rectangle(0, 0, 400, 180), pane.ContactsDataGridView.Bounds)
        Assert.Equal(New Drawing.Rectangle(0, 182, 90, 18), pane.SendEmails.Bounds)
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(2)>
    Public Sub SendEmailsSendsTheDraftToEachContactThenDiscardsIt(ByVal contactCount As Integer)
        For i As Integer = 1 To contactCount
            AddToDatabase("C" & i, $"c{i}@example.com")
        Next
        Dim pane As Contacts = StartAddIn()
        Dim sent As New IO.StringWriter()
        Dim standardOutput As IO.TextWriter = Console.Out
        ' Capturing output is how the test sees what was sent, and Finally restores the console
        ' even if a click throws.
        Console.SetOut(sent)
        Try
            pane.SendEmails.PerformClick()
            ' The draft is closed now: a second click finds no compose window and sends nothing.
            pane.SendEmails.PerformClick()
        Finally
            Console.SetOut(standardOutput)
        End Try

        ' With 2 contacts this is two blocks, each with To, Subject and Body lines and a blank
        ' line; with 0 it is empty. CRLF is normalized because WriteLine ends lines with
        ' Environment.NewLine.
        Dim expected As String = String.Concat(Enumerable.Range(1, contactCount).Select(Function(i) $"To: c{i}@example.com{vbLf}Subject: Meeting{vbLf}Body: See you at noon.{vbLf}{vbLf}"))
        Assert.Equal(expected, sent.ToString().Replace(vbCrLf, vbLf))
        ' The draft is closed after sending even when there are no contacts.
        Assert.Null(outlookApp.ActiveInspector())
    End Sub

    <Fact>
    Public Sub ContactDialogSetsItsFieldsOnOkAndKeepsThemOnCancel()
        Using dialog As New ContactInfo()
            WhenDialogOpens(
                Sub(d)
                    ' A Contact ID that is no number is refused with a message, and the dialog stays open.
                    d.txtContactID.Text = "seven"
                    WhenMessageBoxOpens()
                    d.OK_Button.PerformClick()
                    d.txtContactID.Text = "7"
                    d.txtFirstName.Text = "Ada"
                    d.txtLastName.Text = "Lovelace"
                    d.txtCompanyName.Text = "Engines"
                    d.txtEmailAddress.Text = "ada@example.com"
                    d.OK_Button.PerformClick()
                End Sub)
            ' ShowDialog blocks until OK or Cancel closes the dialog, and the handler set up above
            ' runs inside that loop.
            Assert.Equal(DialogResult.OK, dialog.ShowDialog())
            ' The s-fields hold the accepted values only after OK succeeds with a numeric ID.
            Assert.Equal({"7", "Ada", "Lovelace", "Engines", "ada@example.com"}, {dialog.sContactID, dialog.sFirstName, dialog.sLastName, dialog.sCompanyName, dialog.sEmailAddress})

            WhenDialogOpens(
                Sub(d)
                    d.txtFirstName.Text = "Changed"
                    d.Cancel_Button.PerformClick()
                End Sub)
            Assert.Equal(DialogResult.Cancel, dialog.ShowDialog())
            ' Cancel leaves the values from the earlier OK in place.
            Assert.Equal("Ada", dialog.sFirstName)
        End Using
    End Sub

    <Fact>
    Public Sub AddedContactsAreListedAndSavedForTheNextStart()
        Dim pane As Contacts = StartAddIn()

        AddThroughDialog(pane, "42", "Grace", "grace@example.com")
        ' An empty Contact ID is accepted and stored as NULL, as the asserts below check.
        AddThroughDialog(pane, "", "Alan", "alan@example.com")

        Assert.Equal({"Company|grace@example.com|Last|Grace", "Company|alan@example.com|Last|Alan"}, Listed(pane))
        ' SQLite returns integers as Long, hence 42L.
        Assert.Equal(42L, Database("SELECT ContactID FROM Contacts WHERE FirstName = @p0", "Grace"))
        Assert.Equal(DBNull.Value, Database("SELECT ContactID FROM Contacts WHERE FirstName = @p0", "Alan"))
        ' A fresh start reads the file again and lists the same rows, which shows the additions
        ' were saved and not only displayed.
        Assert.Equal(Listed(pane), Listed(StartAddIn()))
    End Sub

    <Fact>
    Public Sub CancellingTheDialogAddsNothing()
        Dim pane As Contacts = StartAddIn()

        WhenDialogOpens(Sub(dialog) dialog.Cancel_Button.PerformClick())
        DoubleClick(pane.ContactsDataGridView)

        Assert.Empty(Listed(pane))
        ' COUNT(*) also comes back as a Long.
        Assert.Equal(0L, Database("SELECT COUNT(*) FROM Contacts"))
    End Sub
End Class
