Imports System.Data

''' <summary>Reads and writes the xLicenses records (see BusinessComponentDataAdapter).</summary>
Public Class xLicensesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xLicensesDataSet(), "xLicenses")
    End Sub

End Class
