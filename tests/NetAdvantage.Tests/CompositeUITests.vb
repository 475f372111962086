Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Xunit

''' <summary>The rule the screens' refills and the navigation rest on: what a closed screen built stops answering.</summary>
Public Class CompositeUITests

    ''' <summary>
    ''' Counts every delivery in two fields, so the test can tell whether the topic or the command
    ''' still reaches it. It is built through the child WorkItem's Items, which is what wires its
    ''' attributed handlers.
    ''' </summary>
    Public Class PartController
        Inherits Controller
        Public Received As Integer
        Public Commanded As Integer

        <EventSubscription("topic://Test/Updated", Thread:=ThreadOption.UserInterface)> _
        Public Sub OnUpdated(ByVal sender As Object, ByVal e As EventArgs)
            Received += 1
        End Sub

        <CommandHandler("Test.Command")> _
        Public Sub OnCommand(ByVal sender As Object, ByVal e As EventArgs)
            Commanded += 1
        End Sub
    End Class

    <Fact>
    Public Sub TopicsAndCommandsReachTheirHandlersUntilTheirWorkItemTerminates()
        Dim root As New WorkItem()
        Dim child As WorkItem = root.Items.AddNew(Of WorkItem)("child")
        Dim controller As PartController = child.Items.AddNew(Of PartController)()
        ' Fired at the root with global scope, so the subscriber living in the child WorkItem is
        ' in reach.
        root.EventTopics("topic://Test/Updated").Fire(Me, EventArgs.Empty, root, PublicationScope.Global)
        root.Commands("Test.Command").Execute()
        ' Before termination, each delivery must arrive exactly once.
        Assert.Equal(New Integer() {1, 1}, New Integer() {controller.Received, controller.Commanded})

        ' The controller stays readable through the local variable after its WorkItem terminates.
        ' The same fire and execute must then leave both counters at 1, and the child's id must be
        ' gone from the root's items.
        child.Terminate()
        root.EventTopics("topic://Test/Updated").Fire(Me, EventArgs.Empty, root, PublicationScope.Global)
        root.Commands("Test.Command").Execute()
        Assert.Equal(New Integer() {1, 1}, New Integer() {controller.Received, controller.Commanded})
        Assert.False(root.Items.Contains("child"))
    End Sub

End Class
