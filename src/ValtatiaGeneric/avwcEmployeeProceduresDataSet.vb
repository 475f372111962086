Imports System.Data

''' <summary>
''' The rows of the avwcEmployeeProcedures data provider: the procedures an employee (contact) is
''' qualified for, with the expiry date.
''' </summary>
Public Class avwcEmployeeProceduresDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwcEmployeeProceduresDataSet")
        ' One table, added when the data set is built.
        Tables.Add(New avwcEmployeeProceduresDataTable())
    End Sub

    Public ReadOnly Property avwcEmployeeProcedures() As avwcEmployeeProceduresDataTable
        Get
            ' Looks the table up by name. The name must match the table constructor's, or this
            ' returns Nothing.
            Return CType(Tables("avwcEmployeeProcedures"), avwcEmployeeProceduresDataTable)
        End Get
    End Property

    Public Class avwcEmployeeProceduresDataTable
        Inherits TypedDataTable(Of avwcEmployeeProceduresRow)

        Public Sub New()
            MyBase.New("avwcEmployeeProcedures")
            ' Only three columns, and neither ContactID nor ProcedureID (the provider's filters)
            ' is among them, so rows cannot be checked against the filter from this table.
            AddColumn("EmployeeProcedureID", GetType(Long))
            ' The procedure arrives as its description text rather than an ID.
            AddColumn("ProcedureDescription", GetType(String))
            AddColumn("EmployeeProcedureExpireDate", GetType(DateTime))
        End Sub
    End Class

    Public Class avwcEmployeeProceduresRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
