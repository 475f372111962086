Imports System.Data

''' <summary>
''' The rows of the avwEmployeeProcedures data provider: the procedures of an employee (contact),
''' with the expiry and the employee's company.
''' </summary>
Public Class avwEmployeeProceduresDataSet
    Inherits DataSet

    ''' <summary>
    ''' Creates and adds the one table under the name the property below looks up.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwEmployeeProceduresDataSet")
        Tables.Add(New avwEmployeeProceduresDataTable())
    End Sub

    Public ReadOnly Property avwEmployeeProcedures() As avwEmployeeProceduresDataTable
        Get
            ' A missing table named "avwEmployeeProcedures" makes this return Nothing rather than
            ' throw.
            Return CType(Tables("avwEmployeeProcedures"), avwEmployeeProceduresDataTable)
        End Get
    End Property

    Public Class avwEmployeeProceduresDataTable
        Inherits TypedDataTable(Of avwEmployeeProceduresRow)

        ''' <summary>
        ''' Three Long ids: EmployeeProcedureID, CompanyID and ProcedureID. None of them is set up
        ''' with AutoNumber. ContactID, the provider's filter term, is not among the columns.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwEmployeeProcedures")
            AddColumn("EmployeeProcedureID", GetType(Long))
            AddColumn("ProcedureDescription", GetType(String))
            ' The expiry date and the IsExpired flag are separate columns. Nothing in this class
            ' derives the flag from the date.
            AddColumn("EmployeeProcedureExpireDate", GetType(DateTime))
            AddColumn("EmployeeProcedureIsExpired", GetType(Boolean))
            AddColumn("CompanyID", GetType(Long))
            AddColumn("ProcedureID", GetType(Long))
        End Sub
    End Class

    ''' <summary>
    ''' Values are read by column name through the DataRow indexer, since the class declares no
    ''' members of its own.
    ''' </summary>
    Public Class avwEmployeeProceduresRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
