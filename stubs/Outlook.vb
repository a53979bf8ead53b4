' Stand-in for Outlook's interop assembly: Outlook can't be had here. Only the members that MiniCRM and
' its example call; sending a message writes it to standard output, which stands for its delivery.
Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlInspectorClose
        olDiscard = 1
    End Enum

    Public Class Application
        Friend ReadOnly Inspectors As New List(Of Inspector)

        ''' <summary>The inspector opened last and not yet closed, or Nothing.</summary>
        Public Function ActiveInspector() As Inspector
            Return Inspectors.LastOrDefault()
        End Function

        Public Function CreateItem(ByVal itemType As OlItemType) As Object
            Return New MailItem(Me)
        End Function
    End Class

    Public Class Inspector
        Public ReadOnly Property CurrentItem As Object

        Friend Sub New(ByVal item As Object)
            CurrentItem = item
        End Sub
    End Class

    Public Class MailItem
        Private ReadOnly host As Application
        Public Property Subject As String
        Public Property Body As String
        Public Property [To] As String

        Friend Sub New(ByVal host As Application)
            Me.host = host
        End Sub

        ''' <summary>Opens the item in an inspector, which becomes the active one.</summary>
        Public Sub Display()
            host.Inspectors.Add(New Inspector(Me))
        End Sub

        Public Sub Send()
            Console.WriteLine("To: " & [To])
            Console.WriteLine("Subject: " & Subject)
            Console.WriteLine("Body: " & Body)
            Console.WriteLine()
        End Sub

        ''' <summary>Closes the item's inspector; nothing is saved.</summary>
        Public Sub Close(ByVal saveMode As OlInspectorClose)
            host.Inspectors.RemoveAll(Function(i) i.CurrentItem Is Me)
        End Sub
    End Class

End Namespace
