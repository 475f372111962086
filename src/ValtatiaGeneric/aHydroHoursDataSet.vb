Imports System.Data

''' <summary>The aHydroHours records (Hydro Hours).</summary>
Public Class aHydroHoursDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aHydroHoursDataSet")
        ' Adds the table that the aHydroHours property later finds by name.
        Tables.Add(New aHydroHoursDataTable())
    End Sub

    Public ReadOnly Property aHydroHours() As aHydroHoursDataTable
        Get
            ' The lookup depends on "aHydroHours" equalling the table's constructor argument.
            Return CType(Tables("aHydroHours"), aHydroHoursDataTable)
        End Get
    End Property

    Public Class aHydroHoursDataTable
        Inherits TypedDataTable(Of aHydroHoursRow)

        Public Sub New()
            MyBase.New("aHydroHours")
            AutoNumber("HydroHourID")
            AddColumn("HydroHourDate", GetType(Date))
            AddColumn("HydroHourTask", GetType(String), 250)
            ' An Integer, so a quantity such as 1.5 cannot be stored in this column.
            AddColumn("HydroHourQuantity", GetType(Integer))
            ' ChargeTypeID and JobID are the Long columns aHydroHoursDataAdapter filters on.
            ' ChargeTypeID carries the name of aChargeType's AutoNumber column.
            AddColumn("ChargeTypeID", GetType(Long))
            AddColumn("JobID", GetType(Long))
            AddColumn("HydroName", GetType(String), 250)
        End Sub
    End Class

    Public Class aHydroHoursRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only this assembly can build rows, from the table's DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
