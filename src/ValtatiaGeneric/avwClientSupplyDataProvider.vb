Imports System.Data

''' <summary>Reads the view avwClientSupply: the material a client supplied for a job.</summary>
Public Class avwClientSupplyDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' The filter terms are JobID, then two ILIKE terms. Fill, FillPage and GetRecordCount all
        ' pass job, part number and part description in that same order.
        MyBase.New(New avwClientSupplyDataSet(), "avwClientSupply", "JobID", "ClientSupplyPartNumber ILIKE", "ClientSupplyPartDescription ILIKE")
    End Sub

    ''' <summary>
    ''' intJobID is declared Long, so it cannot be Nothing. A Nothing passed in arrives as 0.
    ''' </summary>
    Public Sub Fill(ByVal dataSet As DataSet, ByVal intJobID As Long, ByVal strPartNumber As String, ByVal strPartDescription As String)
        FillQuery(dataSet, 0, -1, intJobID, strPartNumber, strPartDescription)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intJobID As Long, ByVal strPartNumber As String, ByVal strPartDescription As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, intJobID, strPartNumber, strPartDescription)
    End Sub

    ''' <summary>
    ''' Uses the same three values, in the same order, as the two fills, so the count matches what
    ''' they read.
    ''' </summary>
    Public Function GetRecordCount(ByVal intJobID As Long, ByVal strPartNumber As String, ByVal strPartDescription As String) As Integer
        Return CountQuery(intJobID, strPartNumber, strPartDescription)
    End Function

End Class
