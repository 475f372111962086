' Stands in for the composite UI framework (Microsoft.Practices.CompositeUI.EventBroker): events by
' topic string.
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Windows.Forms

Namespace Microsoft.Practices.CompositeUI.EventBroker

    ''' <summary>
    ''' CAB's ThreadOption also has Background, which runs the subscriber on a background thread;
    ''' this stub has only Publisher and UserInterface.
    ''' </summary>
    Public Enum ThreadOption
        Publisher
        UserInterface
    End Enum

    Public Enum PublicationScope
        [Global]
        WorkItem
        Descendants
    End Enum

    ''' <summary>The method (sender As Object, e As EventArgs) receives what is fired on the topic.</summary>
    <AttributeUsage(AttributeTargets.Method, AllowMultiple:=False)> _
    Public Class EventSubscriptionAttribute
        Inherits Attribute

        Private ReadOnly m_Topic As String

        Public Sub New(ByVal topic As String)
            m_Topic = topic
        End Sub

        Public Sub New(ByVal topic As String, ByVal thread As ThreadOption)
            m_Topic = topic
            Me.Thread = thread
        End Sub

        Public ReadOnly Property Topic As String
            Get
                Return m_Topic
            End Get
        End Property

        Public Property Thread As ThreadOption

    End Class

    ''' <summary>A subscribed method, with the work item that built its object.</summary>
    Public Class Subscriber

        Private ReadOnly m_Target As Object
        Private ReadOnly m_Method As MethodInfo
        Private ReadOnly m_Thread As ThreadOption
        Private ReadOnly m_WorkItem As WorkItem

        Public Sub New(ByVal target As Object, ByVal method As MethodInfo, ByVal thread As ThreadOption, ByVal workItem As WorkItem)
            m_Target = target
            m_Method = method
            m_Thread = thread
            m_WorkItem = workItem
        End Sub

        Friend Function IsIn(ByVal workItem As WorkItem, ByVal scope As PublicationScope) As Boolean
            If scope = PublicationScope.Global Then Return True
            If scope = PublicationScope.WorkItem Then Return m_WorkItem Is workItem
            Dim node As WorkItem = m_WorkItem
            While node IsNot Nothing
                If node Is workItem Then Return True
                node = node.Parent
            End While
            Return False
        End Function

        Friend Sub Invoke(ByVal sender As Object, ByVal args As EventArgs)
            Dim handler As MethodInvoker = Sub()
                                               Try
                                                   m_Method.Invoke(m_Target, New Object() {sender, args})
                                               Catch ex As TargetInvocationException
                                                   ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
                                               End Try
                                           End Sub
            Dim window As Form = If(Application.OpenForms.Count > 0, Application.OpenForms(0), Nothing)
            If m_Thread = ThreadOption.UserInterface AndAlso window IsNot Nothing AndAlso window.InvokeRequired Then
                window.Invoke(handler)
            Else
                handler()
            End If
        End Sub

    End Class

    Public Class EventTopic

        Private ReadOnly m_Subscribers As New List(Of Subscriber)

        Public Sub AddSubscriber(ByVal subscriber As Subscriber)
            m_Subscribers.Add(subscriber)
        End Sub

        Public Sub RemoveSubscriber(ByVal subscriber As Subscriber)
            m_Subscribers.Remove(subscriber)
        End Sub

        ''' <summary>Calls every subscriber within the scope, counted from the publishing work item.</summary>
        Public Sub Fire(ByVal sender As Object, ByVal args As EventArgs, ByVal workItem As WorkItem, ByVal scope As PublicationScope)
            For Each subscriber As Subscriber In m_Subscribers.ToArray()
                ' CAB calls every subscriber and then throws an EventTopicException holding all
                ' their failures; here Invoke rethrows a subscriber's exception at once with its
                ' original stack, so the topic's remaining subscribers are not called.
                If subscriber.IsIn(workItem, scope) Then subscriber.Invoke(sender, args)
            Next
        End Sub

    End Class

    ''' <summary>The topics of a work item tree; asking for a name creates its topic.</summary>
    Public Class EventTopicCollection

        Private ReadOnly m_Topics As New Dictionary(Of String, EventTopic)

        Default Public ReadOnly Property Item(ByVal topic As String) As EventTopic
            Get
                Dim found As EventTopic = Nothing
                If Not m_Topics.TryGetValue(topic, found) Then
                    found = New EventTopic()
                    m_Topics.Add(topic, found)
                End If
                Return found
            End Get
        End Property

    End Class

End Namespace
