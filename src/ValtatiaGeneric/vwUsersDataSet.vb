Imports System.Data

''' <summary>
''' The rows of the vwUsers data provider: users with their privilege, by name, privilege and
''' whether active.
''' </summary>
Public Class vwUsersDataSet
    Inherits DataSet

    ''' <summary>
    ''' Builds a data set that holds one table, vwUsers. The provider creates one of these in its
    ''' constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New("vwUsersDataSet")
        Tables.Add(New vwUsersDataTable())
    End Sub

    Public ReadOnly Property vwUsers() As vwUsersDataTable
        Get
            ' Finds the table by the name its constructor gives it. DataTableCollection returns
            ' Nothing for an unknown name, so renaming the table in only one place makes this
            ' property return Nothing.
            Return CType(Tables("vwUsers"), vwUsersDataTable)
        End Get
    End Property

    Public Class vwUsersDataTable
        Inherits TypedDataTable(Of vwUsersRow)

        Public Sub New()
            MyBase.New("vwUsers")
            ' The six columns match the view's fields. UserName, PrivilegeDescription and
            ' UserIsActive are the columns the provider filters by.
            AddColumn("UserID", GetType(Long))
            AddColumn("UserName", GetType(String))
            AddColumn("UserPassword", GetType(String))
            AddColumn("PrivilegeDescription", GetType(String))
            AddColumn("PrivilegeID", GetType(Long))
            AddColumn("UserIsActive", GetType(Boolean))
        End Sub
    End Class

    Public Class vwUsersRow
        Inherits DataRow

        ''' <summary>
        ''' DataRow has only a protected constructor taking a DataRowBuilder. Making it Friend keeps
        ''' row creation inside this assembly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
