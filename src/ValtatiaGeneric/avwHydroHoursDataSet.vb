Imports System.Data

''' <summary>
''' The rows of the avwHydroHours data provider: the hydro test hours booked on a job, with their
''' charge type.
''' </summary>
Public Class avwHydroHoursDataSet
    Inherits DataSet

    ''' <summary>
    ''' Creates the one table so the avwHydroHours property can return it.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwHydroHoursDataSet")
        Tables.Add(New avwHydroHoursDataTable())
    End Sub

    Public ReadOnly Property avwHydroHours() As avwHydroHoursDataTable
        Get
            ' A renamed table would make this lookup return Nothing rather than throw.
            Return CType(Tables("avwHydroHours"), avwHydroHoursDataTable)
        End Get
    End Property

    Public Class avwHydroHoursDataTable
        Inherits TypedDataTable(Of avwHydroHoursRow)

        ''' <summary>
        ''' HydroHourID is a plain Long column. JobID, the filter term of avwHydroHoursDataProvider,
        ''' is not among these columns.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwHydroHours")
            AddColumn("HydroHourID", GetType(Long))
            AddColumn("HydroHourDate", GetType(DateTime))
            AddColumn("HydroHourTask", GetType(String))
            ' The charge type comes as its description string, not as a ChargeTypeID as in
            ' aWorkHoursDataTable.
            AddColumn("ChargeTypeDescription", GetType(String))
            ' HydroHourQuantity is an Integer, like WorkHourQuantity in aWorkHoursDataTable.
            AddColumn("HydroHourQuantity", GetType(Integer))
            AddColumn("HydroName", GetType(String))
        End Sub
    End Class

    ''' <summary>
    ''' Values are read by column name, since no typed members are declared.
    ''' </summary>
    Public Class avwHydroHoursRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
