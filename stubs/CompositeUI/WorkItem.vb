' Stands in for the composite UI framework (Microsoft.Practices.CompositeUI): the work item tree.
Imports System.Collections.Generic
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker

Namespace Microsoft.Practices.CompositeUI

    Public Enum WorkItemStatus
        Active
        Inactive
        Terminated
    End Enum

    ''' <summary>
    ''' A node of the work item tree: holds items, services, workspaces and state, builds what is
    ''' added to it and tears down its subscriptions when it terminates.
    ''' </summary>
    Public Class WorkItem

        Private m_Parent As WorkItem
        Private m_Status As WorkItemStatus = WorkItemStatus.Inactive
        Private m_Initialized As Boolean
        Private m_Commands As CommandCollection
        Private m_EventTopics As EventTopicCollection
        Private ReadOnly m_Items As ItemCollection
        Private ReadOnly m_Services As ServiceCollection
        Private ReadOnly m_Workspaces As WorkspaceCollection
        Private ReadOnly m_State As New State()
        ' What undoes the subscriptions and command handlers of each item built here.
        Friend ReadOnly TearDowns As New Dictionary(Of Object, List(Of Action))

        Public Sub New()
            m_Items = New ItemCollection(Me)
            m_Services = New ServiceCollection(Me)
            m_Workspaces = New WorkspaceCollection(Me)
        End Sub

        Public ReadOnly Property Parent As WorkItem
            Get
                Return m_Parent
            End Get
        End Property

        Public ReadOnly Property RootWorkItem As WorkItem
            Get
                Dim root As WorkItem = Me
                While root.m_Parent IsNot Nothing
                    root = root.m_Parent
                End While
                Return root
            End Get
        End Property

        Public ReadOnly Property Items As ItemCollection
            Get
                Return m_Items
            End Get
        End Property

        Public ReadOnly Property Services As ServiceCollection
            Get
                Return m_Services
            End Get
        End Property

        Public ReadOnly Property Workspaces As WorkspaceCollection
            Get
                Return m_Workspaces
            End Get
        End Property

        Public ReadOnly Property State As State
            Get
                Return m_State
            End Get
        End Property

        Public ReadOnly Property Status As WorkItemStatus
            Get
                Return m_Status
            End Get
        End Property

        ''' <summary>The command registry of the whole tree, kept by the root.</summary>
        Public ReadOnly Property Commands As CommandCollection
            Get
                Dim root As WorkItem = RootWorkItem
                If root.m_Commands Is Nothing Then root.m_Commands = New CommandCollection()
                Return root.m_Commands
            End Get
        End Property

        ''' <summary>The event broker of the whole tree, kept by the root.</summary>
        Public ReadOnly Property EventTopics As EventTopicCollection
            Get
                Dim root As WorkItem = RootWorkItem
                If root.m_EventTopics Is Nothing Then root.m_EventTopics = New EventTopicCollection()
                Return root.m_EventTopics
            End Get
        End Property

        Public Function BuildUp(ByVal item As Object) As Object
            Return Builder.BuildUp(Me, item)
        End Function

        Public Sub Run()
            Activate()
            OnRunStarted()
        End Sub

        Public Sub Activate()
            m_Status = WorkItemStatus.Active
        End Sub

        ''' <summary>
        ''' CAB raises Terminating and Terminated events around termination, and an Activated event
        ''' for Activate; this stub has none of these events.
        ''' </summary>
        Public Sub Terminate()
            If m_Status = WorkItemStatus.Terminated Then Return
            For Each child As WorkItem In m_Items.FindByType(Of WorkItem)()
                child.Terminate()
            Next
            For Each actions As List(Of Action) In New List(Of List(Of Action))(TearDowns.Values)
                actions.ForEach(Sub(undo) undo())
            Next
            TearDowns.Clear()
            If m_Parent IsNot Nothing Then m_Parent.Items.Remove(Me)
            m_Status = WorkItemStatus.Terminated
        End Sub

        Friend Sub AttachTo(ByVal parent As WorkItem)
            m_Parent = parent
        End Sub

        Friend Sub Initialize()
            If m_Initialized Then Return
            m_Initialized = True
            OnInitialized()
        End Sub

        Protected Overridable Sub OnInitialized()
        End Sub

        Protected Overridable Sub OnRunStarted()
        End Sub

    End Class

    ''' <summary>The items of a work item by id; adding an item builds it in that work item.</summary>
    Public Class ItemCollection
        Implements IEnumerable(Of Object)

        Private ReadOnly m_Owner As WorkItem
        Private ReadOnly m_Items As New Dictionary(Of String, Object)

        Friend Sub New(ByVal owner As WorkItem)
            m_Owner = owner
        End Sub

        Public Function Add(ByVal item As Object) As Object
            Return Add(item, Nothing)
        End Function

        Public Function Add(ByVal item As Object, ByVal id As String) As Object
            If id Is Nothing Then id = Guid.NewGuid().ToString()
            If m_Items.ContainsKey(id) Then Throw New ArgumentException("An item with id '" & id & "' is already in the work item.", "id")
            m_Items.Add(id, item)
            Dim child As WorkItem = TryCast(item, WorkItem)
            ' A child work item is built in itself, so what it creates and subscribes is its own.
            If child IsNot Nothing Then
                child.AttachTo(m_Owner)
                child.BuildUp(child)
                child.Initialize()
            Else
                m_Owner.BuildUp(item)
            End If
            Return item
        End Function

        Public Function AddNew(Of T)() As T
            Return AddNew(Of T)(Nothing)
        End Function

        Public Function AddNew(Of T)(ByVal id As String) As T
            Return CType(Add(Activator.CreateInstance(GetType(T)), id), T)
        End Function

        Public Function [Get](ByVal id As String) As Object
            Dim item As Object = Nothing
            m_Items.TryGetValue(id, item)
            Return item
        End Function

        Public Function [Get](Of T)(ByVal id As String) As T
            Dim item As Object = [Get](id)
            If TypeOf item Is T Then Return CType(item, T)
            Return Nothing
        End Function

        Public Function Contains(ByVal id As String) As Boolean
            Return m_Items.ContainsKey(id)
        End Function

        ''' <summary>Removes the item and ends the subscriptions it got when it was built here.</summary>
        Public Sub Remove(ByVal item As Object)
            For Each pair As KeyValuePair(Of String, Object) In m_Items
                If pair.Value Is item Then
                    m_Items.Remove(pair.Key)
                    Exit For
                End If
            Next
            Dim actions As List(Of Action) = Nothing
            If m_Owner.TearDowns.TryGetValue(item, actions) Then
                m_Owner.TearDowns.Remove(item)
                actions.ForEach(Sub(undo) undo())
            End If
        End Sub

        Public Function FindByType(Of T)() As List(Of T)
            Dim found As New List(Of T)
            For Each item As Object In m_Items.Values
                If TypeOf item Is T Then found.Add(CType(item, T))
            Next
            Return found
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Object) Implements IEnumerable(Of Object).GetEnumerator
            Return New List(Of Object)(m_Items.Values).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

    End Class

    ''' <summary>Services by type, looked up through the parents.</summary>
    Public Class ServiceCollection

        Private ReadOnly m_Owner As WorkItem
        Private ReadOnly m_Services As New Dictionary(Of Type, Object)

        Friend Sub New(ByVal owner As WorkItem)
            m_Owner = owner
        End Sub

        Public Sub Add(ByVal serviceType As Type, ByVal service As Object)
            ' CAB's ServiceCollection.Add throws an ArgumentException when the work item already
            ' holds a service of that type; this stub silently replaces it.
            m_Services(serviceType) = service
        End Sub

        Public Sub Add(Of T)(ByVal service As T)
            Add(GetType(T), service)
        End Sub

        Public Function [Get](ByVal serviceType As Type) As Object
            Dim workItem As WorkItem = m_Owner
            While workItem IsNot Nothing
                Dim service As Object = Nothing
                If workItem.Services.m_Services.TryGetValue(serviceType, service) Then Return service
                workItem = workItem.Parent
            End While
            Return Nothing
        End Function

    End Class

    ''' <summary>Workspaces by name, looked up through the parents.</summary>
    Public Class WorkspaceCollection

        Private ReadOnly m_Owner As WorkItem
        Private ReadOnly m_Workspaces As New Dictionary(Of String, IWorkspace)

        Friend Sub New(ByVal owner As WorkItem)
            m_Owner = owner
        End Sub

        Public Sub Add(ByVal workspace As IWorkspace, ByVal name As String)
            m_Workspaces(name) = workspace
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As IWorkspace
            Get
                Dim workItem As WorkItem = m_Owner
                While workItem IsNot Nothing
                    Dim workspace As IWorkspace = Nothing
                    If workItem.Workspaces.m_Workspaces.TryGetValue(name, workspace) Then Return workspace
                    workItem = workItem.Parent
                End While
                Return Nothing
            End Get
        End Property

    End Class

    ''' <summary>Values a work item keeps by key.</summary>
    Public Class State

        Private ReadOnly m_Values As New Dictionary(Of String, Object)

        Default Public Property Item(ByVal key As String) As Object
            Get
                Dim value As Object = Nothing
                m_Values.TryGetValue(key, value)
                Return value
            End Get
            Set(ByVal value As Object)
                m_Values(key) = value
            End Set
        End Property

    End Class

End Namespace
