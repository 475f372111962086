Imports System.Configuration
Imports Npgsql

''' <summary>
''' The connection of the business layer: the connection string "ValtatiaGeneric" of the
''' program's App.config (the tests read the same file).
''' </summary>
Public NotInheritable Class Database

    Public Const ConnectionStringName As String = "ValtatiaGeneric"

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property ConnectionString() As String
        Get
            Dim setting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings(ConnectionStringName)
            If setting Is Nothing Then
                Throw New ConfigurationErrorsException("The connection string """ & ConnectionStringName & """ is missing from the application's configuration file.")
            End If
            Return setting.ConnectionString
        End Get
    End Property

    Public Shared Function OpenConnection() As NpgsqlConnection
        Dim connection As New NpgsqlConnection(ConnectionString)
        connection.Open()
        Return connection
    End Function

End Class
