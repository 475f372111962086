Imports System.Data

''' <summary>Reads and writes the xLicenseServer records (see BusinessComponentDataAdapter).</summary>
Public Class xLicenseServerDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xLicenseServerDataSet(), "xLicenseServer")
    End Sub

End Class
