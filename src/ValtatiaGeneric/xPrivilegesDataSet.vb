Imports System.Data

''' <summary>The xPrivileges records (Privileges).</summary>
Public Class xPrivilegesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("xPrivilegesDataSet")
        Tables.Add(New xPrivilegesDataTable())
    End Sub

    ''' <summary>
    ''' Returns Nothing rather than an error if the name here stops matching the one
    ''' xPrivilegesDataTable passes to MyBase.New.
    ''' </summary>
    Public ReadOnly Property xPrivileges() As xPrivilegesDataTable
        Get
            Return CType(Tables("xPrivileges"), xPrivilegesDataTable)
        End Get
    End Property

    Public Class xPrivilegesDataTable
        Inherits TypedDataTable(Of xPrivilegesRow)

        Public Sub New()
            MyBase.New("xPrivileges")
            AutoNumber("PrivilegeID")
            AddColumn("PrivilegeLevel", GetType(Integer))
            AddColumn("PrivilegeDescription", GetType(String), 50)
        End Sub
    End Class

    Public Class xPrivilegesRow
        Inherits DataRow

        ''' <summary>
        ''' DataRow has no public constructor, and a DataRowBuilder comes only from a table creating
        ''' a row, so rows of this type are made through their table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
