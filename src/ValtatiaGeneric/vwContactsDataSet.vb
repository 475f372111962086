Imports System.Data

''' <summary>
''' The rows of the vwContacts data provider: contacts with their salutation, by code, first and
''' last name.
''' </summary>
Public Class vwContactsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("vwContactsDataSet")
        ' Adds the one table that the vwContacts property reads back by name.
        Tables.Add(New vwContactsDataTable())
    End Sub

    Public ReadOnly Property vwContacts() As vwContactsDataTable
        Get
            ' The key must equal the name given in the table constructor. DataTableCollection
            ' yields Nothing for an unknown name, and this property passes that on.
            Return CType(Tables("vwContacts"), vwContactsDataTable)
        End Get
    End Property

    Public Class vwContactsDataTable
        Inherits TypedDataTable(Of vwContactsRow)

        Public Sub New()
            MyBase.New("vwContacts")
            ' There are sixteen columns. ContactIsActive comes back in every row even though the
            ' provider has no filter on it, so only this column tells active contacts from the
            ' rest. ContactInitials appears here but not in the company contacts table.
            AddColumn("ContactID", GetType(Long))
            AddColumn("ContactCode", GetType(String))
            AddColumn("ContactPosition", GetType(String))
            AddColumn("ContactFirstName", GetType(String))
            AddColumn("ContactLastName", GetType(String))
            AddColumn("ContactInitials", GetType(String))
            AddColumn("ContactPhone1", GetType(String))
            AddColumn("ContactPhone2", GetType(String))
            AddColumn("ContactMobile", GetType(String))
            AddColumn("ContactFax", GetType(String))
            AddColumn("ContactEmail", GetType(String))
            AddColumn("ContactNote", GetType(String))
            AddColumn("ContactIsActive", GetType(Boolean))
            AddColumn("SalutationName", GetType(String))
            ' CompanyID and DepartmentID are Long, like the ID columns of vwCompaniesDataTable and
            ' vwDepartmentDataTable, so their values compare with those columns without
            ' conversion.
            AddColumn("CompanyID", GetType(Long))
            AddColumn("DepartmentID", GetType(Long))
        End Sub
    End Class

    Public Class vwContactsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend keeps row construction inside this assembly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
