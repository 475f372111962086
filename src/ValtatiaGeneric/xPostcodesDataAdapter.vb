Imports System.Data

''' <summary>Reads and writes the xPostcodes records (see BusinessComponentDataAdapter).</summary>
Public Class xPostcodesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xPostcodesDataSet(), "xPostcodes")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal postcodeID As Object)
        FillRows(dataSet, 0, -1, "PostcodeID", postcodeID)
    End Sub

End Class
