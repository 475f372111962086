Imports System.Data

''' <summary>Reads and writes the xLicenseServer records (see BusinessComponentDataAdapter).</summary>
Public Class xLicenseServerDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xLicenseServerDataSet(), "xLicenseServer")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal licenseServerKey As Object)
        FillRows(dataSet, 0, -1, "LicenseServerKey", licenseServerKey)
    End Sub

End Class
