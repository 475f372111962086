Imports System.Data

''' <summary>Reads and writes the xPrivileges records (see BusinessComponentDataAdapter).</summary>
Public Class xPrivilegesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xPrivilegesDataSet(), "xPrivileges")
    End Sub

End Class
