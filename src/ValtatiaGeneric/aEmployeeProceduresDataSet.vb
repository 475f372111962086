Imports System.Data

''' <summary>The aEmployeeProcedures records (Employee Procedures).</summary>
Public Class aEmployeeProceduresDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aEmployeeProceduresDataSet")
        ' Adds the table that the aEmployeeProcedures property later finds by name.
        Tables.Add(New aEmployeeProceduresDataTable())
    End Sub

    Public ReadOnly Property aEmployeeProcedures() As aEmployeeProceduresDataTable
        Get
            ' Requires the literal "aEmployeeProcedures" to equal the table's constructor
            ' argument.
            Return CType(Tables("aEmployeeProcedures"), aEmployeeProceduresDataTable)
        End Get
    End Property

    Public Class aEmployeeProceduresDataTable
        Inherits TypedDataTable(Of aEmployeeProceduresRow)

        Public Sub New()
            MyBase.New("aEmployeeProcedures")
            AutoNumber("EmployeeProcedureID")
            ' ContactID and ProcedureID are the two Long columns that
            ' aEmployeeProceduresDataAdapter filters on.
            AddColumn("ContactID", GetType(Long))
            AddColumn("ProcedureID", GetType(Long))
            AddColumn("EmployeeProcedureExpireDate", GetType(Date))
            ' A stored Boolean that this table does not compute from EmployeeProcedureExpireDate,
            ' so code writing a row sets both values itself.
            AddColumn("EmployeeProcedureIsExpired", GetType(Boolean))
        End Sub
    End Class

    Public Class aEmployeeProceduresRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows can be built only within this assembly, from the table's DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
