Imports System.Data

''' <summary>Reads the view vwStatus: statuses by name.</summary>
Public Class vwStatusDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' One filter on StatusName with ILIKE, the PostgreSQL case-insensitive pattern match.
        MyBase.New(New vwStatusDataSet(), "vwStatus", "StatusName ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strStatus As String)
        ' Row 0 and maxRows -1, where FillPage takes both from its caller.
        FillQuery(dataSet, 0, -1, strStatus)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strStatus As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strStatus)
    End Sub

    Public Function GetRecordCount(ByVal strStatus As String) As Integer
        Return CountQuery(strStatus)
    End Function

End Class
