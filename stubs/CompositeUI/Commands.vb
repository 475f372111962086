' Stands in for the composite UI framework (Microsoft.Practices.CompositeUI.Commands): commands by name.
Imports System.Collections.Generic

Namespace Microsoft.Practices.CompositeUI.Commands

    ''' <summary>The method runs when the command of that name is executed.</summary>
    <AttributeUsage(AttributeTargets.Method, AllowMultiple:=True)> _
    Public Class CommandHandlerAttribute
        Inherits Attribute

        Private ReadOnly m_CommandName As String

        Public Sub New(ByVal commandName As String)
            m_CommandName = commandName
        End Sub

        Public ReadOnly Property CommandName As String
            Get
                Return m_CommandName
            End Get
        End Property

    End Class

    Public Class Command

        ''' <summary>Raised by Execute; the builder adds each [CommandHandler] method here.</summary>
        Public Event ExecuteAction As EventHandler

        Public Sub Execute()
            RaiseEvent ExecuteAction(Me, EventArgs.Empty)
        End Sub

    End Class

    ''' <summary>The commands of a work item tree; asking for a name creates its command.</summary>
    Public Class CommandCollection

        Private ReadOnly m_Commands As New Dictionary(Of String, Command)

        Default Public ReadOnly Property Item(ByVal name As String) As Command
            Get
                Dim command As Command = Nothing
                If Not m_Commands.TryGetValue(name, command) Then
                    command = New Command()
                    m_Commands.Add(name, command)
                End If
                Return command
            End Get
        End Property

    End Class

End Namespace
