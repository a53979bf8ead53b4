Imports Outlook = Microsoft.Office.Interop.Outlook

''' <summary>
''' The add-in that Outlook creates; Outlook hands it its Application, then starts it.
''' </summary>
Public Class ThisAddIn
    Inherits Microsoft.Office.Tools.AddInBase

    Public Application As Outlook.Application

    Private Sub ThisAddIn_Startup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Startup
        Globals.ThisAddIn = Me
        Me.CustomTaskPanes.Add(New Contacts(), "MiniCRM").Visible = True
    End Sub
End Class

''' <summary>
''' How the add-in's code reaches the running add-in.
''' </summary>
Friend NotInheritable Class Globals
    Friend Shared ThisAddIn As ThisAddIn
End Class
