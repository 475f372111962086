Imports System.Data

''' <summary>Reads and writes the xDepartment records (see BusinessComponentDataAdapter).</summary>
Public Class xDepartmentDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xDepartmentDataSet(), "xDepartment")
    End Sub

End Class
