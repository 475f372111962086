Imports System.Data

''' <summary>
''' Reads the view avwPartCheckNumber: the part with this part number, if there is one.
''' </summary>
Public Class avwPartCheckNumberDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwPartCheckNumberDataSet(), "avwPartCheckNumber", "PartNumber")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strNumber As String)
        FillQuery(dataSet, 0, -1, strNumber)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strNumber As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strNumber)
    End Sub

    Public Function GetRecordCount(ByVal strNumber As String) As Integer
        Return CountQuery(strNumber)
    End Function

End Class
