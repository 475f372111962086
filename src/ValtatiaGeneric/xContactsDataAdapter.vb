Imports System.Data

''' <summary>Reads and writes the xContacts records (see BusinessComponentDataAdapter).</summary>
Public Class xContactsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' CompanyID, DepartmentID and SalutationID, the filter columns used below, are the Long
        ' columns of xContactsDataTable. Each gets a fill, a paged fill and a count.
        MyBase.New(New xContactsDataSet(), "xContacts")
    End Sub

    Public Sub FillByCompanyID(ByVal dataSet As DataSet, ByVal companyID As Object)
        ' Start row 0 and max rows -1 take the place of the page that FillPageByCompanyID passes.
        FillRows(dataSet, 0, -1, "CompanyID", companyID)
    End Sub

    Public Sub FillPageByCompanyID(ByVal dataSet As DataSet, ByVal companyID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Paging values reach FillRows unchanged.
        FillRows(dataSet, startRow, maxRows, "CompanyID", companyID)
    End Sub

    Public Function GetRecordCountByCompanyID(ByVal companyID As Object) As Integer
        ' Counts with the same column name and value as the two fills. The value is typed Object.
        Return CountRows("CompanyID", companyID)
    End Function

    Public Sub FillByDepartmentID(ByVal dataSet As DataSet, ByVal departmentID As Object)
        ' DepartmentID filter. Departments come from xDepartment, where this ID is auto-numbered.
        FillRows(dataSet, 0, -1, "DepartmentID", departmentID)
    End Sub

    Public Sub FillPageByDepartmentID(ByVal dataSet As DataSet, ByVal departmentID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "DepartmentID", departmentID)
    End Sub

    Public Function GetRecordCountByDepartmentID(ByVal departmentID As Object) As Integer
        Return CountRows("DepartmentID", departmentID)
    End Function

    Public Sub FillBySalutationID(ByVal dataSet As DataSet, ByVal salutationID As Object)
        ' SalutationID filter, with the same three-method shape. All three methods share the
        ' column name string, so it must change with the table column.
        FillRows(dataSet, 0, -1, "SalutationID", salutationID)
    End Sub

    Public Sub FillPageBySalutationID(ByVal dataSet As DataSet, ByVal salutationID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "SalutationID", salutationID)
    End Sub

    Public Function GetRecordCountBySalutationID(ByVal salutationID As Object) As Integer
        Return CountRows("SalutationID", salutationID)
    End Function

End Class
