Imports System.Data

''' <summary>The aProcedures records (Procedures).</summary>
Public Class aProceduresDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aProceduresDataSet")
        Tables.Add(New aProceduresDataTable())
    End Sub

    Public ReadOnly Property aProcedures() As aProceduresDataTable
        Get
            ' Lookup by the name the table constructor passes to its base; both strings must
            ' change together.
            Return CType(Tables("aProcedures"), aProceduresDataTable)
        End Get
    End Property

    Public Class aProceduresDataTable
        Inherits TypedDataTable(Of aProceduresRow)

        Public Sub New()
            MyBase.New("aProcedures")
            ' ProcedureID is numbered; ProcedureIsActive is a flag on the row, so marking a
            ' procedure inactive keeps its row in the table.
            AutoNumber("ProcedureID")
            AddColumn("ProcedureDescription", GetType(String), 250)
            AddColumn("ProcedureIsActive", GetType(Boolean))
        End Sub
    End Class

    Public Class aProceduresRow
        Inherits DataRow

        ''' <summary>
        ''' Passes the builder on; no typed accessors are defined, so columns are read by name.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
