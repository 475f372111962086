Imports System.Data

''' <summary>Reads and writes the xDepartment records (see BusinessComponentDataAdapter).</summary>
Public Class xDepartmentDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xDepartmentDataSet(), "xDepartment")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal departmentID As Object)
        FillRows(dataSet, 0, -1, "DepartmentID", departmentID)
    End Sub

End Class
