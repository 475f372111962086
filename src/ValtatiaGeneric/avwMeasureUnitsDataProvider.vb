Imports System.Data

''' <summary>Reads the view avwMeasureUnits: measure units by description.</summary>
Public Class avwMeasureUnitsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' One filter on MeasureUnitDescription, marked ILIKE; each method fills it with
        ' strDescription.
        MyBase.New(New avwMeasureUnitsDataSet(), "avwMeasureUnits", "MeasureUnitDescription ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strDescription As String)
        ' Same call as FillPage with startRow 0 and maxRows -1.
        FillQuery(dataSet, 0, -1, strDescription)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strDescription As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' FillPage(ds, "mm", 0, 20) becomes FillQuery(ds, 0, 20, "mm").
        FillQuery(dataSet, startRow, maxRows, strDescription)
    End Sub

    Public Function GetRecordCount(ByVal strDescription As String) As Integer
        Return CountQuery(strDescription)
    End Function

End Class
