Imports System.Data

''' <summary>Reads and writes the xSuburbs records (see BusinessComponentDataAdapter).</summary>
Public Class xSuburbsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xSuburbsDataSet(), "xSuburbs")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal suburbID As Object)
        FillRows(dataSet, 0, -1, "SuburbID", suburbID)
    End Sub

End Class
