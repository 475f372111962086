Imports System.Data

''' <summary>
''' The rows of the avwWorkHours data provider: the work hours booked on a job, with their charge
''' type.
''' </summary>
Public Class avwWorkHoursDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWorkHoursDataSet")
        ' A single table, named like the view avwWorkHours.
        Tables.Add(New avwWorkHoursDataTable())
    End Sub

    Public ReadOnly Property avwWorkHours() As avwWorkHoursDataTable
        Get
            ' Looks the table up by name. Keep it equal to the name given in the table
            ' constructor, or this returns Nothing.
            Return CType(Tables("avwWorkHours"), avwWorkHoursDataTable)
        End Get
    End Property

    Public Class avwWorkHoursDataTable
        Inherits TypedDataTable(Of avwWorkHoursRow)

        Public Sub New()
            MyBase.New("avwWorkHours")
            AddColumn("WorkHourID", GetType(Long))
            AddColumn("WorkHourDate", GetType(DateTime))
            AddColumn("WorkHourTask", GetType(String))
            ' The charge type arrives as its description text, not an ID, so rows cannot be tied
            ' back to a charge type ID from this table alone.
            AddColumn("ChargeTypeDescription", GetType(String))
            ' WorkHourQuantity is typed Integer, so it holds whole units only.
            AddColumn("WorkHourQuantity", GetType(Integer))
            AddColumn("WorkHourName", GetType(String))
        End Sub
    End Class

    Public Class avwWorkHoursRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
