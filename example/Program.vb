Imports Outlook = Microsoft.Office.Interop.Outlook

' Does Outlook's part: opens a draft whose subject and body are the two arguments, creates the add-in,
' hands it the Application and starts it, then runs until the pane's window is closed.
Module Program
    Sub Main(ByVal args As String())
        Dim outlookApp As New Outlook.Application()
        Dim draft As Outlook.MailItem = outlookApp.CreateItem(Outlook.OlItemType.olMailItem)
        draft.Subject = args(0)
        draft.Body = args(1)
        draft.Display()

        Dim addIn As New ThisAddIn()
        addIn.Application = outlookApp
        addIn.OnStartup()
        System.Windows.Forms.Application.Run(addIn.CustomTaskPanes(0).Control.FindForm())
    End Sub
End Module
