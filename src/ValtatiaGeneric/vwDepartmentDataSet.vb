Imports System.Data

''' <summary>
''' The rows of the vwDepartment data provider: departments by code and name, active ones or all.
''' </summary>
Public Class vwDepartmentDataSet
    Inherits DataSet

    Public Sub New()
        ' Adds the one table that the vwDepartment property reads by name.
        MyBase.New("vwDepartmentDataSet")
        Tables.Add(New vwDepartmentDataTable())
    End Sub

    Public ReadOnly Property vwDepartment() As vwDepartmentDataTable
        Get
            ' The lookup works only while the key equals the table's constructor name. For an
            ' unknown name the collection, and so this property, gives Nothing.
            Return CType(Tables("vwDepartment"), vwDepartmentDataTable)
        End Get
    End Property

    Public Class vwDepartmentDataTable
        Inherits TypedDataTable(Of vwDepartmentRow)

        Public Sub New()
            MyBase.New("vwDepartment")
            ' DepartmentID is Long, like the DepartmentID column of vwContactsDataTable.
            ' DepartmentIsActive is the Boolean that the provider's last filter names.
            AddColumn("DepartmentID", GetType(Long))
            AddColumn("DepartmentCode", GetType(String))
            AddColumn("DepartmentName", GetType(String))
            AddColumn("DepartmentIsActive", GetType(Boolean))
        End Sub
    End Class

    Public Class vwDepartmentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so rows are built only from inside this assembly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
