Imports System.Data

''' <summary>The aQuoteMaterials records (Quote Materials).</summary>
Public Class aQuoteMaterialsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aQuoteMaterialsDataSet")
        Tables.Add(New aQuoteMaterialsDataTable())
    End Sub

    Public ReadOnly Property aQuoteMaterials() As aQuoteMaterialsDataTable
        Get
            Return CType(Tables("aQuoteMaterials"), aQuoteMaterialsDataTable)
        End Get
    End Property

    Public Class aQuoteMaterialsDataTable
        Inherits TypedDataTable(Of aQuoteMaterialsRow)

        Public Sub New()
            MyBase.New("aQuoteMaterials")
            ' QuoteMaterialID is numbered; PartID names the aParts key, and JobSectionID is the
            ' other column the adapter filters on.
            AutoNumber("QuoteMaterialID")
            AddColumn("PartID", GetType(Long))
            ' QuoteMaterialTotalCost and QuoteMaterialTotalSqm are added like the other columns,
            ' with no expression argument, so nothing in this constructor derives them from
            ' QuoteMaterialUnit, QuoteMaterialUnitCost or QuoteMaterialSqm.
            AddColumn("QuoteMaterialUnit", GetType(Decimal))
            AddColumn("QuoteMaterialUnitCost", GetType(Decimal))
            AddColumn("QuoteMaterialTotalCost", GetType(Decimal))
            AddColumn("QuoteMaterialSqm", GetType(Decimal))
            AddColumn("QuoteMaterialTotalSqm", GetType(Decimal))
            ' QuoteMaterialIsSelected is a per-row flag; unselected rows stay in the table.
            AddColumn("QuoteMaterialIsSelected", GetType(Boolean))
            AddColumn("QuoteMaterialNotes", GetType(String), 250)
            ' Markup is Decimal like the costs; nothing here applies it to QuoteMaterialTotalCost.
            AddColumn("QuoteMaterialMarkup", GetType(Decimal))
            AddColumn("JobSectionID", GetType(Long))
        End Sub
    End Class

    Public Class aQuoteMaterialsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
