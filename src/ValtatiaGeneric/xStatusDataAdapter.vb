Imports System.Data

''' <summary>Reads and writes the xStatus records (see BusinessComponentDataAdapter).</summary>
Public Class xStatusDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xStatusDataSet(), "xStatus")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal statusID As Object)
        FillRows(dataSet, 0, -1, "StatusID", statusID)
    End Sub

End Class
