Imports System.Data

''' <summary>
''' The rows of the vwcContacts data provider: the contacts of a company with their department.
''' </summary>
Public Class vwcContactsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Creates the data set with its single table, vwcContacts, which the provider fills.
    ''' </summary>
    Public Sub New()
        MyBase.New("vwcContactsDataSet")
        Tables.Add(New vwcContactsDataTable())
    End Sub

    Public ReadOnly Property vwcContacts() As vwcContactsDataTable
        Get
            ' This name must match the one passed to MyBase.New in the table constructor.
            ' DataTableCollection gives Nothing for a name it lacks.
            Return CType(Tables("vwcContacts"), vwcContactsDataTable)
        End Get
    End Property

    Public Class vwcContactsDataTable
        Inherits TypedDataTable(Of vwcContactsRow)

        ''' <summary>
        ''' Seven columns: ContactID as Long and the rest as strings. None is set as a key or an
        ''' auto number, unlike the x tables.
        ''' </summary>
        Public Sub New()
            MyBase.New("vwcContacts")
            AddColumn("ContactID", GetType(Long))
            AddColumn("ContactFirstName", GetType(String))
            AddColumn("ContactLastName", GetType(String))
            AddColumn("DepartmentName", GetType(String))
            AddColumn("ContactPhone1", GetType(String))
            AddColumn("ContactMobile", GetType(String))
            AddColumn("ContactEmail", GetType(String))
        End Sub
    End Class

    Public Class vwcContactsRow
        Inherits DataRow

        ''' <summary>
        ''' Rows come only from a DataRowBuilder, inside this assembly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
