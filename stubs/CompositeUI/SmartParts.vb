' Stands in for the composite UI framework (Microsoft.Practices.CompositeUI.SmartParts): smart
' parts, their titles and the workspaces that show them.
Imports System.Collections.Generic
Imports System.ComponentModel

Namespace Microsoft.Practices.CompositeUI.SmartParts

    ''' <summary>Marks a control as a smart part.</summary>
    <AttributeUsage(AttributeTargets.Class)> _
    Public Class SmartPartAttribute
        Inherits Attribute
    End Class

    Public Interface ISmartPartInfo
        Property Title As String
        Property Description As String
    End Interface

    Public Interface ISmartPartInfoProvider
        Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo
    End Interface

    Public Class SmartPartInfo
        Inherits Component
        Implements ISmartPartInfo

        Public Sub New()
        End Sub

        Public Sub New(ByVal title As String, ByVal description As String)
            Me.Title = title
            Me.Description = description
        End Sub

        Public Property Title As String Implements ISmartPartInfo.Title
        Public Property Description As String Implements ISmartPartInfo.Description

    End Class

    ''' <summary>Holds smart part infos; GetSmartPartInfo gives the first of the type asked for.</summary>
    Public Class SmartPartInfoProvider
        Inherits Component
        Implements ISmartPartInfoProvider

        Private ReadOnly m_Items As New List(Of ISmartPartInfo)

        Public ReadOnly Property Items As List(Of ISmartPartInfo)
            Get
                Return m_Items
            End Get
        End Property

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return m_Items.Find(Function(info) smartPartInfoType.IsInstanceOfType(info))
        End Function

    End Class

    ''' <summary>Wraps what a command target threw when a command routed to it ran.</summary>
    Public Class LocalCommandTargetInvocationException
        Inherits Exception

        Public Sub New(ByVal message As String, ByVal innerException As Exception)
            MyBase.New(message, innerException)
        End Sub

    End Class

End Namespace

Namespace Microsoft.Practices.CompositeUI

    ''' <summary>Where smart parts are shown.</summary>
    Public Interface IWorkspace
        ReadOnly Property SmartParts As System.Collections.ObjectModel.ReadOnlyCollection(Of Object)
        ReadOnly Property ActiveSmartPart As Object
        Sub Show(ByVal smartPart As Object)
        Sub Show(ByVal smartPart As Object, ByVal smartPartInfo As SmartParts.ISmartPartInfo)
        Sub Activate(ByVal smartPart As Object)
    End Interface

End Namespace
