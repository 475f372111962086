Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.ObjectBuilder
Imports Xunit

Public Class CompositeUITests

    Public Class Hooked
        Inherits Attribute
        Implements IBuilderAttribute

        Public Sub OnBuiltUp(ByVal target As Object, ByVal method As MethodInfo, ByVal workItem As WorkItem) Implements IBuilderAttribute.OnBuiltUp
            method.Invoke(target, New Object() {workItem})
        End Sub
    End Class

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

    Public Class Part
        <CreateNew()> Public Property Controller As PartController
        <ServiceDependency(Type:=GetType(IComparable))> Public Property Service As Object
        Public HookedIn As WorkItem

        <Hooked()> Public Sub Hook(ByVal workItem As WorkItem)
            HookedIn = workItem
        End Sub
    End Class

    Public Class ChildWorkItem
        Inherits WorkItem
        Public Initialized As Integer
        Protected Overrides Sub OnInitialized()
            Initialized += 1
        End Sub
    End Class

    Private ReadOnly m_Root As New WorkItem()
    Private ReadOnly m_Child As ChildWorkItem

    Public Sub New()
        m_Root.Services.Add(GetType(IComparable), "service")
        m_Root.Workspaces.Add(New TabWorkspace(), "main")
        m_Child = m_Root.Items.AddNew(Of ChildWorkItem)("child")
    End Sub

    <Fact>
    Public Sub BuildingInjectsServicesCreatesControllersAndRunsBuilderAttributes()
        Dim part As Part = m_Child.Items.AddNew(Of Part)()
        Assert.Same(m_Child, part.Controller.WorkItem)
        Assert.Contains(part.Controller, m_Child.Items.FindByType(Of PartController)())
        Assert.Equal("service", part.Service)
        Assert.Same(m_Child, part.HookedIn)
    End Sub

    <Fact>
    Public Sub ItemsByIdAndLookupsThroughTheParent()
        Assert.Same(m_Child, m_Root.Items.Get(Of ChildWorkItem)("child"))
        Assert.Null(m_Root.Items.Get(Of ChildWorkItem)("other"))
        Assert.Null(m_Root.Items.Get(Of Part)("child"))
        Assert.Throws(Of ArgumentException)(Sub() m_Root.Items.AddNew(Of WorkItem)("child"))
        Assert.Same(m_Root, m_Child.Parent)
        Assert.Equal(1, m_Child.Initialized)
        Assert.Equal(WorkItemStatus.Inactive, m_Child.Status)
        Assert.Same(m_Root.Workspaces("main"), m_Child.Workspaces("main"))
        Assert.Null(m_Child.Workspaces("other"))
        Assert.Equal("service", CStr(m_Child.Services.Get(Of IComparable)()))
    End Sub

    <Fact>
    Public Sub PublishedTopicReachesSubscribersUntilTheirWorkItemTerminates()
        Dim controller As PartController = m_Child.Items.AddNew(Of PartController)()
        m_Root.EventTopics("topic://Test/Updated").Fire(Me, EventArgs.Empty, m_Root, PublicationScope.Global)
        Assert.Equal(1, controller.Received)

        m_Child.Terminate()
        m_Root.EventTopics("topic://Test/Updated").Fire(Me, EventArgs.Empty, m_Root, PublicationScope.Global)
        Assert.Equal(1, controller.Received)
        Assert.Equal(WorkItemStatus.Terminated, m_Child.Status)
        Assert.False(m_Root.Items.Contains("child"))
    End Sub

    <Fact>
    Public Sub CommandReachesItsHandlerUntilTheWorkItemTerminates()
        Dim controller As PartController = m_Child.Items.AddNew(Of PartController)()
        m_Root.Commands("Test.Command").Execute()
        Assert.Equal(1, controller.Commanded)
        m_Child.Terminate()
        m_Root.Commands("Test.Command").Execute()
        Assert.Equal(1, controller.Commanded)
    End Sub

    <Fact>
    Public Sub WorkspaceShowsASmartPartOnceWithItsTitle()
        Dim workspace As New TabWorkspace()
        Dim part As New UserControl() With {.Text = "Part"}
        workspace.Show(part)
        workspace.Show(New UserControl(), New SmartPartInfo("Other", ""))
        workspace.Show(part)
        Assert.Equal(2, workspace.TabPages.Count)
        Assert.Same(part, workspace.ActiveSmartPart)
        Assert.Equal("Part", workspace.SelectedTab.Text)
        Assert.Equal("Other", workspace.TabPages(1).Text)
    End Sub

End Class
