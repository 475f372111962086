Imports System.Data

''' <summary>The aWorkHours records (Work Hours).</summary>
Public Class aWorkHoursDataSet
    Inherits DataSet

    ''' <summary>
    ''' Creates and adds the one table, so the aWorkHours property can return it from construction
    ''' on.
    ''' </summary>
    Public Sub New()
        MyBase.New("aWorkHoursDataSet")
        Tables.Add(New aWorkHoursDataTable())
    End Sub

    Public ReadOnly Property aWorkHours() As aWorkHoursDataTable
        Get
            ' Returns Nothing if the table's name no longer matches "aWorkHours", since the lookup
            ' by name does not throw.
            Return CType(Tables("aWorkHours"), aWorkHoursDataTable)
        End Get
    End Property

    Public Class aWorkHoursDataTable
        Inherits TypedDataTable(Of aWorkHoursRow)

        ''' <summary>
        ''' WorkHourID is the AutoNumber key. ChargeTypeID and JobID are the two columns
        ''' aWorkHoursDataAdapter filters on.
        ''' </summary>
        Public Sub New()
            MyBase.New("aWorkHours")
            AutoNumber("WorkHourID")
            AddColumn("WorkHourDate", GetType(Date))
            AddColumn("WorkHourTask", GetType(String), 250)
            ' The hour quantity is an Integer, so it holds whole numbers only.
            AddColumn("WorkHourQuantity", GetType(Integer))
            AddColumn("ChargeTypeID", GetType(Long))
            AddColumn("JobID", GetType(Long))
            AddColumn("WorkHourName", GetType(String), 250)
        End Sub
    End Class

    ''' <summary>
    ''' No typed accessors are declared, so values are reached by column name, e.g.
    ''' row("WorkHourTask").
    ''' </summary>
    Public Class aWorkHoursRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
