Imports System.Data

''' <summary>
''' The rows of the sLogon data provider: the user with this name and password, with the privilege.
''' </summary>
Public Class sLogonDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("sLogonDataSet")
        Tables.Add(New sLogonDataTable())
    End Sub

    Public ReadOnly Property sLogon() As sLogonDataTable
        Get
            Return CType(Tables("sLogon"), sLogonDataTable)
        End Get
    End Property

    Public Class sLogonDataTable
        Inherits TypedDataTable(Of sLogonRow)

        Public Sub New()
            MyBase.New("sLogon")
            AddColumn("UserID", GetType(Long))
            AddColumn("PrivilegeLevel", GetType(Integer))
            AddColumn("PrivilegeDescription", GetType(String))
            AddColumn("UserIsActive", GetType(Boolean))
        End Sub
    End Class

    Public Class sLogonRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
