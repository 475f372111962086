Imports System.Data

''' <summary>The xStatus records (Status).</summary>
Public Class xStatusDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("xStatusDataSet")
        ' Adding the table in the constructor lets the xStatus property find it as soon as the set
        ' exists.
        Tables.Add(New xStatusDataTable())
    End Sub

    Public ReadOnly Property xStatus() As xStatusDataTable
        Get
            ' ADO.NET's lookup by name falls back to a case-insensitive match when only one table
            ' fits, but it still has to match the name xStatusDataTable gives itself.
            Return CType(Tables("xStatus"), xStatusDataTable)
        End Get
    End Property

    Public Class xStatusDataTable
        Inherits TypedDataTable(Of xStatusRow)

        Public Sub New()
            MyBase.New("xStatus")
            AutoNumber("StatusID")
            AddColumn("StatusName", GetType(String), 50)
        End Sub
    End Class

    Public Class xStatusRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
