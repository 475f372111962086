Imports System.Data

''' <summary>The aMeasureUnits records (Measure Units).</summary>
Public Class aMeasureUnitsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aMeasureUnitsDataSet")
        Tables.Add(New aMeasureUnitsDataTable())
    End Sub

    Public ReadOnly Property aMeasureUnits() As aMeasureUnitsDataTable
        Get
            ' The name here, in the table constructor and in aMeasureUnitsDataAdapter must all
            ' read "aMeasureUnits" for the lookup and cast to succeed.
            Return CType(Tables("aMeasureUnits"), aMeasureUnitsDataTable)
        End Get
    End Property

    Public Class aMeasureUnitsDataTable
        Inherits TypedDataTable(Of aMeasureUnitsRow)

        Public Sub New()
            MyBase.New("aMeasureUnits")
            ' MeasureUnitID is the numbered key; aParts holds a Long MeasureUnitID column, which
            ' aPartsDataAdapter filters on.
            AutoNumber("MeasureUnitID")
            AddColumn("MeasureUnitDescription", GetType(String), 250)
        End Sub
    End Class

    Public Class aMeasureUnitsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
