Imports System.Data

''' <summary>
''' The rows of the vwCompanyInfoContacts data provider: the contacts of a company with their
''' salutation, active ones or all.
''' </summary>
Public Class vwCompanyInfoContactsDataSet
    Inherits DataSet

    Public Sub New()
        ' Names the DataSet itself. The table it adds keeps its own name, vwCompanyInfoContacts.
        MyBase.New("vwCompanyInfoContactsDataSet")
        Tables.Add(New vwCompanyInfoContactsDataTable())
    End Sub

    Public ReadOnly Property vwCompanyInfoContacts() As vwCompanyInfoContactsDataTable
        Get
            ' The lookup key has to match the name passed to the table's base constructor;
            ' otherwise this returns Nothing rather than throwing.
            Return CType(Tables("vwCompanyInfoContacts"), vwCompanyInfoContactsDataTable)
        End Get
    End Property

    Public Class vwCompanyInfoContactsDataTable
        Inherits TypedDataTable(Of vwCompanyInfoContactsRow)

        Public Sub New()
            MyBase.New("vwCompanyInfoContacts")
            ' There are thirteen columns: ContactID as Long, ContactIsActive as Boolean and the
            ' rest strings. CompanyID, the provider's first filter, is not among them, so a filled
            ' row does not carry the company it was read for. SalutationName sits in each row
            ' beside the contact's own fields.
            AddColumn("ContactID", GetType(Long))
            AddColumn("ContactCode", GetType(String))
            AddColumn("ContactPosition", GetType(String))
            AddColumn("SalutationName", GetType(String))
            AddColumn("ContactFirstName", GetType(String))
            AddColumn("ContactLastName", GetType(String))
            AddColumn("ContactPhone1", GetType(String))
            AddColumn("ContactPhone2", GetType(String))
            AddColumn("ContactMobile", GetType(String))
            AddColumn("ContactFax", GetType(String))
            AddColumn("ContactEmail", GetType(String))
            AddColumn("ContactNote", GetType(String))
            AddColumn("ContactIsActive", GetType(Boolean))
        End Sub
    End Class

    Public Class vwCompanyInfoContactsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend limits direct row construction to this assembly; DataRow needs a builder from
            ' its table.
            MyBase.New(builder)
        End Sub
    End Class

End Class
