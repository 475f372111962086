Imports System.Data

''' <summary>The rows of the avwContactUser data provider: the contacts linked to a user.</summary>
Public Class avwContactUserDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one table so the avwContactUser property can return it.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwContactUserDataSet")
        Tables.Add(New avwContactUserDataTable())
    End Sub

    Public ReadOnly Property avwContactUser() As avwContactUserDataTable
        Get
            ' The lookup by name returns Nothing rather than throwing if the table is missing.
            Return CType(Tables("avwContactUser"), avwContactUserDataTable)
        End Get
    End Property

    Public Class avwContactUserDataTable
        Inherits TypedDataTable(Of avwContactUserRow)

        ''' <summary>
        ''' Seven columns: the Long ContactID and six strings. UserID, the provider's filter term,
        ''' is not one of them.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwContactUser")
            ' ContactID is a plain Long here; avwEmployeeProceduresDataProvider filters on a
            ' column of the same name.
            AddColumn("ContactID", GetType(Long))
            AddColumn("ContactFirstName", GetType(String))
            AddColumn("ContactLastName", GetType(String))
            AddColumn("ContactEmail", GetType(String))
            AddColumn("ContactPhone1", GetType(String))
            AddColumn("ContactFax", GetType(String))
            AddColumn("ContactPosition", GetType(String))
        End Sub
    End Class

    ''' <summary>
    ''' No typed accessors are declared, so values are reached by name, e.g. row("ContactEmail").
    ''' </summary>
    Public Class avwContactUserRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
