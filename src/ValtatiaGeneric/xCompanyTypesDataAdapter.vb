Imports System.Data

''' <summary>Reads and writes the xCompanyTypes records (see BusinessComponentDataAdapter).</summary>
Public Class xCompanyTypesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xCompanyTypesDataSet(), "xCompanyTypes")
    End Sub

End Class
