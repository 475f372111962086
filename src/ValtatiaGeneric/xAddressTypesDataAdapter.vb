Imports System.Data

''' <summary>Reads and writes the xAddressTypes records (see BusinessComponentDataAdapter).</summary>
Public Class xAddressTypesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xAddressTypesDataSet(), "xAddressTypes")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal addressTypeID As Object)
        FillRows(dataSet, 0, -1, "AddressTypeID", addressTypeID)
    End Sub

End Class
