Imports System.Data

''' <summary>The xUsers records (Users).</summary>
Public Class xUsersDataSet
    Inherits DataSet

    Public Sub New()
        ' Sets DataSetName to xUsersDataSet and adds the single xUsers table that the xUsers
        ' property looks up by name.
        MyBase.New("xUsersDataSet")
        Tables.Add(New xUsersDataTable())
    End Sub

    Public ReadOnly Property xUsers() As xUsersDataTable
        Get
            Return CType(Tables("xUsers"), xUsersDataTable)
        End Get
    End Property

    Public Class xUsersDataTable
        Inherits TypedDataTable(Of xUsersRow)

        Public Sub New()
            MyBase.New("xUsers")
            AutoNumber("UserID")
            AddColumn("UserName", GetType(String), 50)
            AddColumn("UserPassword", GetType(String), 50)
            AddColumn("UserIsActive", GetType(Boolean))
            ' A Long column, while the adapter's privilegeID arguments are Object; the adapter's
            ' ByPrivilegeID methods name this column as a string, so renaming it means changing
            ' them too.
            AddColumn("PrivilegeID", GetType(Long))
        End Sub
    End Class

    Public Class xUsersRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
