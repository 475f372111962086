Imports System.Data

''' <summary>Reads and writes the xLicenses records (see BusinessComponentDataAdapter).</summary>
Public Class xLicensesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xLicensesDataSet(), "xLicenses")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal licenseKey As Object)
        FillRows(dataSet, 0, -1, "LicenseKey", licenseKey)
    End Sub

End Class
