Imports System.Data

''' <summary>
''' The rows of the avwc1EmployeeProcedures data provider: the employees (contacts) qualified for a
''' procedure, with the expiry date.
''' </summary>
Public Class avwc1EmployeeProceduresDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwc1EmployeeProceduresDataSet")
        ' Builds the data set with its one table, named like the view.
        Tables.Add(New avwc1EmployeeProceduresDataTable())
    End Sub

    Public ReadOnly Property avwc1EmployeeProcedures() As avwc1EmployeeProceduresDataTable
        Get
            ' Fetches the table by name. If that name and the table constructor's name differ,
            ' this returns Nothing.
            Return CType(Tables("avwc1EmployeeProcedures"), avwc1EmployeeProceduresDataTable)
        End Get
    End Property

    Public Class avwc1EmployeeProceduresDataTable
        Inherits TypedDataTable(Of avwc1EmployeeProceduresRow)

        Public Sub New()
            MyBase.New("avwc1EmployeeProcedures")
            AddColumn("EmployeeProcedureID", GetType(Long))
            ' First and last name come as separate strings, alongside ContactID, so a row both
            ' names the person and identifies the contact.
            AddColumn("ContactFirstName", GetType(String))
            AddColumn("ContactLastName", GetType(String))
            ' ProcedureID is the column the provider filters on.
            AddColumn("ProcedureID", GetType(Long))
            ' The expiry is a DateTime column. Nothing in this table compares it with the current
            ' date.
            AddColumn("EmployeeProcedureExpireDate", GetType(DateTime))
            AddColumn("ContactID", GetType(Long))
        End Sub
    End Class

    Public Class avwc1EmployeeProceduresRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
