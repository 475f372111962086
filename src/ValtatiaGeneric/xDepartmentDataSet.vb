Imports System.Data

''' <summary>The xDepartment records (Department).</summary>
Public Class xDepartmentDataSet
    Inherits DataSet

    ''' <summary>
    ''' Data set holding the single xDepartment table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xDepartmentDataSet")
        Tables.Add(New xDepartmentDataTable())
    End Sub

    Public ReadOnly Property xDepartment() As xDepartmentDataTable
        Get
            ' Returns Nothing if this name no longer matches the table constructor's name.
            Return CType(Tables("xDepartment"), xDepartmentDataTable)
        End Get
    End Property

    Public Class xDepartmentDataTable
        Inherits TypedDataTable(Of xDepartmentRow)

        Public Sub New()
            MyBase.New("xDepartment")
            ' DepartmentID is auto-numbered. xContacts holds it as a Long, and
            ' xContactsDataAdapter filters by it.
            AutoNumber("DepartmentID")
            ' The code and name strings each get 50 as a third argument.
            AddColumn("DepartmentCode", GetType(String), 50)
            AddColumn("DepartmentName", GetType(String), 50)
            ' Active flag, a Boolean, with no third argument.
            AddColumn("DepartmentIsActive", GetType(Boolean))
        End Sub
    End Class

    Public Class xDepartmentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' DataRow offers only a protected constructor taking a DataRowBuilder.
            MyBase.New(builder)
        End Sub
    End Class

End Class
