' Stands in for the composite UI framework (Microsoft.Practices.CompositeUI): building an object
' in a work item by reflection.
Imports System.Collections.Generic
Imports System.Reflection
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder

Namespace Microsoft.Practices.CompositeUI

    ''' <summary>
    ''' Sets the controller's work item, injects services, creates [CreateNew] properties, wires
    ''' event subscriptions and command handlers, then hands every IBuilderAttribute its method.
    ''' </summary>
    Friend Module Builder

        Public Function BuildUp(ByVal workItem As WorkItem, ByVal item As Object) As Object
            If item Is Nothing Then Return Nothing
            Dim controller As Controller = TryCast(item, Controller)
            If controller IsNot Nothing Then controller.WorkItem = workItem

            Dim properties As PropertyInfo() = item.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            For Each prop As PropertyInfo In properties
                Dim dependency As ServiceDependencyAttribute = Find(Of ServiceDependencyAttribute)(prop)
                If dependency Is Nothing Then Continue For
                Dim service As Object = workItem.Services.Get(If(dependency.Type, prop.PropertyType))
                If service IsNot Nothing Then prop.SetValue(item, service, Nothing)
            Next
            For Each prop As PropertyInfo In properties
                If Find(Of CreateNewAttribute)(prop) Is Nothing Then Continue For
                prop.SetValue(item, workItem.Items.Add(Activator.CreateInstance(prop.PropertyType)), Nothing)
            Next

            Dim methods As List(Of MethodInfo) = PublicMethods(item.GetType())
            For Each method As MethodInfo In methods
                Dim subscription As EventSubscriptionAttribute = Find(Of EventSubscriptionAttribute)(method)
                If subscription IsNot Nothing Then
                    Dim topic As EventTopic = workItem.EventTopics(subscription.Topic)
                    Dim subscriber As New Subscriber(item, method, subscription.Thread, workItem)
                    topic.AddSubscriber(subscriber)
                    AddTearDown(workItem, item, Sub() topic.RemoveSubscriber(subscriber))
                End If
                Dim handler As CommandHandlerAttribute = Find(Of CommandHandlerAttribute)(method)
                If handler IsNot Nothing Then
                    Dim command As Command = workItem.Commands(handler.CommandName)
                    Dim action As EventHandler = CType([Delegate].CreateDelegate(GetType(EventHandler), item, method), EventHandler)
                    AddHandler command.ExecuteAction, action
                    AddTearDown(workItem, item, Sub() RemoveHandler command.ExecuteAction, action)
                End If
            Next
            For Each method As MethodInfo In methods
                For Each attribute As Object In method.GetCustomAttributes(True)
                    Dim buildStep As IBuilderAttribute = TryCast(attribute, IBuilderAttribute)
                    If buildStep IsNot Nothing Then buildStep.OnBuiltUp(item, method, workItem)
                Next
            Next
            Return item
        End Function

        ''' <summary>
        ''' Public instance methods that carry an attribute, those of the base classes first, each class
        ''' in declaration order.
        ''' </summary>
        Private Function PublicMethods(ByVal type As Type) As List(Of MethodInfo)
            Dim methods As New List(Of MethodInfo)(type.GetMethods(BindingFlags.Public Or BindingFlags.Instance))
            methods.RemoveAll(Function(m) Not m.IsDefined(GetType(Attribute), True))
            Dim depth As Func(Of Type, Integer) = Function(t) If(t.BaseType Is Nothing, 0, depth(t.BaseType) + 1)
            methods.Sort(Function(a, b)
                             Dim byClass As Integer = depth(a.DeclaringType).CompareTo(depth(b.DeclaringType))
                             Return If(byClass <> 0, byClass, a.MetadataToken.CompareTo(b.MetadataToken))
                         End Function)
            Return methods
        End Function

        Private Function Find(Of T As Attribute)(ByVal member As MemberInfo) As T
            Dim found As Object() = member.GetCustomAttributes(GetType(T), True)
            Return If(found.Length = 0, Nothing, CType(found(0), T))
        End Function

        Private Sub AddTearDown(ByVal workItem As WorkItem, ByVal item As Object, ByVal undo As Action)
            Dim actions As List(Of Action) = Nothing
            If Not workItem.TearDowns.TryGetValue(item, actions) Then
                actions = New List(Of Action)
                workItem.TearDowns.Add(item, actions)
            End If
            actions.Add(undo)
        End Sub

    End Module

    ''' <summary>Sets the property from the work item's services (Type, or the property's type).</summary>
    <AttributeUsage(AttributeTargets.Property)> _
    Public Class ServiceDependencyAttribute
        Inherits Attribute

        Public Property Type As Type

    End Class

    ''' <summary>Creates the work item's controller (and the objects built with it).</summary>
    Public Class Controller

        Private m_WorkItem As WorkItem

        Public Property WorkItem As WorkItem
            Get
                Return m_WorkItem
            End Get
            Set(ByVal value As WorkItem)
                m_WorkItem = value
            End Set
        End Property

        Protected ReadOnly Property State As State
            Get
                Return m_WorkItem.State
            End Get
        End Property

    End Class

End Namespace

Namespace Microsoft.Practices.ObjectBuilder

    ''' <summary>The property gets a new object of its type, built in the same work item.</summary>
    <AttributeUsage(AttributeTargets.Property)> _
    Public Class CreateNewAttribute
        Inherits Attribute
    End Class

    ''' <summary>
    ''' An attribute on a public method that takes part in building: OnBuiltUp runs once the
    ''' object has been built in the work item.
    ''' </summary>
    Public Interface IBuilderAttribute
        Sub OnBuiltUp(ByVal target As Object, ByVal method As System.Reflection.MethodInfo, ByVal workItem As Microsoft.Practices.CompositeUI.WorkItem)
    End Interface

End Namespace
