Imports System.Data

''' <summary>Reads and writes the xAddressTypes records (see BusinessComponentDataAdapter).</summary>
Public Class xAddressTypesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xAddressTypesDataSet(), "xAddressTypes")
    End Sub

End Class
