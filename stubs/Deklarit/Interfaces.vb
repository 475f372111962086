' Stands in for the Deklarit run-time library: the interfaces of the screens, the event
' arguments of the business component topics and the library's exception.
Imports System.Collections.Generic
Imports System.Data

Namespace Deklarit

    ''' <summary>An error the library reports to the user (the screens show its message).</summary>
    Public Class Exception
        Inherits System.Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal innerException As System.Exception)
            MyBase.New(message, innerException)
        End Sub

    End Class

End Namespace

Namespace Deklarit.Practices.CompositeUI

    ''' <summary>The form user control of a business component, hosted by a FormDefinition.</summary>
    Public Interface IBusinessComponentUserControl
        Property Mode() As DeklaritMode
        Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean)
        Sub ChangeBinding()
        Sub ResumeBindingPostUpdate()
        Sub RegisterUserControls()
    End Interface

    ''' <summary>A list that can be filtered by a row and used to pick one.</summary>
    Public Interface IFilteredView
        WriteOnly Property WorkWithMode() As WorkWithMode
        WriteOnly Property FillMethod() As String
        WriteOnly Property FillByRow() As DataRow
        ReadOnly Property SelectedRow() As DataRow
        Sub FillData()
    End Interface

    ''' <summary>Published with topic://module/BusinessComponentUpdated/name after a save.</summary>
    Public Class ComponentEventArgs
        Inherits System.EventArgs

        Private ReadOnly m_ComponentName As String

        Public Sub New(ByVal componentName As String)
            m_ComponentName = componentName
        End Sub

        Public ReadOnly Property ComponentName() As String
            Get
                Return m_ComponentName
            End Get
        End Property

    End Class

    ''' <summary>Asks for a business component record to be opened in a mode.</summary>
    Public Class OpenComponentEventArgs
        Inherits ComponentEventArgs

        Private ReadOnly m_Mode As DeklaritMode
        Private ReadOnly m_PrimaryKey As IDictionary(Of String, Object)

        Public Sub New(ByVal componentName As String, ByVal mode As DeklaritMode, ByVal primaryKey As IDictionary(Of String, Object))
            MyBase.New(componentName)
            m_Mode = mode
            m_PrimaryKey = primaryKey
        End Sub

        Public ReadOnly Property Mode() As DeklaritMode
            Get
                Return m_Mode
            End Get
        End Property

        Public ReadOnly Property PrimaryKey() As IDictionary(Of String, Object)
            Get
                Return m_PrimaryKey
            End Get
        End Property

    End Class

End Namespace
