Imports System.Data

''' <summary>The xContacts records (Contacts).</summary>
Public Class xContactsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Data set holding the single xContacts table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xContactsDataSet")
        Tables.Add(New xContactsDataTable())
    End Sub

    Public ReadOnly Property xContacts() As xContactsDataTable
        Get
            ' Returns Nothing if the name here and the constructor's name differ, since
            ' DataTableCollection yields Nothing for an unknown name.
            Return CType(Tables("xContacts"), xContactsDataTable)
        End Get
    End Property

    Public Class xContactsDataTable
        Inherits TypedDataTable(Of xContactsRow)

        Public Sub New()
            MyBase.New("xContacts")
            ' ContactID is auto-numbered, so it is not among the AddColumn calls.
            AutoNumber("ContactID")
            ' Each string column from ContactCode through ContactNote gets 50 as its third
            ' argument.
            AddColumn("ContactCode", GetType(String), 50)
            AddColumn("ContactPosition", GetType(String), 50)
            AddColumn("ContactFirstName", GetType(String), 50)
            AddColumn("ContactLastName", GetType(String), 50)
            AddColumn("ContactInitials", GetType(String), 50)
            AddColumn("ContactPhone1", GetType(String), 50)
            AddColumn("ContactPhone2", GetType(String), 50)
            AddColumn("ContactMobile", GetType(String), 50)
            AddColumn("ContactFax", GetType(String), 50)
            AddColumn("ContactEmail", GetType(String), 50)
            AddColumn("ContactNote", GetType(String), 50)
            ' ContactIsActive is the only Boolean column.
            AddColumn("ContactIsActive", GetType(Boolean))
            ' The three Long columns are the filter columns of xContactsDataAdapter. CompanyID and
            ' DepartmentID match the auto-numbered IDs of xCompanies and xDepartment.
            AddColumn("SalutationID", GetType(Long))
            AddColumn("CompanyID", GetType(Long))
            AddColumn("DepartmentID", GetType(Long))
            ' ContactPicture is the one string column given 250 rather than 50.
            AddColumn("ContactPicture", GetType(String), 250)
        End Sub
    End Class

    Public Class xContactsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
