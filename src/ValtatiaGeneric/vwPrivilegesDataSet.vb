Imports System.Data

''' <summary>The rows of the vwPrivileges data provider: privileges by description.</summary>
Public Class vwPrivilegesDataSet
    Inherits DataSet

    Public Sub New()
        ' Adds the single table that the vwPrivileges property reads by name.
        MyBase.New("vwPrivilegesDataSet")
        Tables.Add(New vwPrivilegesDataTable())
    End Sub

    Public ReadOnly Property vwPrivileges() As vwPrivilegesDataTable
        Get
            ' The key has to match the name given in the table constructor; an unknown name yields
            ' Nothing.
            Return CType(Tables("vwPrivileges"), vwPrivilegesDataTable)
        End Get
    End Property

    Public Class vwPrivilegesDataTable
        Inherits TypedDataTable(Of vwPrivilegesRow)

        Public Sub New()
            MyBase.New("vwPrivileges")
            AddColumn("PrivilegeID", GetType(Long))
            ' PrivilegeLevel is an Integer, not a Long like the ID columns; it is the only Integer
            ' column among these data sets.
            AddColumn("PrivilegeLevel", GetType(Integer))
            AddColumn("PrivilegeDescription", GetType(String))
        End Sub
    End Class

    Public Class vwPrivilegesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend keeps direct row creation within this assembly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
