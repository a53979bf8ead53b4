' Stand-in for the Office add-in runtime: Office can't be had here. The host creates the add-in, hands
' it what it needs, then calls OnStartup; a custom task pane shows its control in a window of its own.
Namespace Microsoft.Office.Tools

    Public MustInherit Class AddInBase
        Public Event Startup As EventHandler

        Public ReadOnly Property CustomTaskPanes As New CustomTaskPaneCollection()

        Public Sub OnStartup()
            RaiseEvent Startup(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class CustomTaskPaneCollection
        Inherits System.Collections.ObjectModel.Collection(Of CustomTaskPane)

        Public Overloads Function Add(ByVal control As UserControl, ByVal title As String) As CustomTaskPane
            Dim pane As New CustomTaskPane(control, title)
            Add(pane)
            Return pane
        End Function
    End Class

    Public Class CustomTaskPane
        Private ReadOnly window As New Form()

        Public ReadOnly Property Control As UserControl

        Friend Sub New(ByVal control As UserControl, ByVal title As String)
            Me.Control = control
            window.Text = title
            ' The host, not the pane, chooses the pane's size.
            window.ClientSize = New System.Drawing.Size(500, 300)
            control.Dock = DockStyle.Fill
            window.Controls.Add(control)
        End Sub

        Public Property Visible As Boolean
            Get
                Return window.Visible
            End Get
            Set(ByVal value As Boolean)
                window.Visible = value
            End Set
        End Property
    End Class

End Namespace
