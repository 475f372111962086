Imports System.Data

''' <summary>Reads and writes the xPrivileges records (see BusinessComponentDataAdapter).</summary>
Public Class xPrivilegesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xPrivilegesDataSet(), "xPrivileges")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal privilegeID As Object)
        FillRows(dataSet, 0, -1, "PrivilegeID", privilegeID)
    End Sub

End Class
