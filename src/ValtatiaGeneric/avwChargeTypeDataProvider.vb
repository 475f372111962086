Imports System.Data

''' <summary>Reads the view avwChargeType: charge types by description and category.</summary>
Public Class avwChargeTypeDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Each filter term is a column followed by ILIKE, unlike the bare id columns other
        ' providers use, such as "UserID". The description and category values are passed in the
        ' same order these terms are listed.
        MyBase.New(New avwChargeTypeDataSet(), "avwChargeType", "ChargeTypeDescription ILIKE", "ChargeTypeCategory ILIKE")
    End Sub

    ''' <summary>
    ''' Fixes start 0 and limit -1 in place of FillPage's caller values. The two strings go to
    ''' FillQuery in the constructor's filter order.
    ''' </summary>
    Public Sub Fill(ByVal dataSet As DataSet, ByVal strDescription As String, ByVal strCategory As String)
        FillQuery(dataSet, 0, -1, strDescription, strCategory)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strDescription As String, ByVal strCategory As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strDescription, strCategory)
    End Sub

    ''' <summary>
    ''' Counts with the same two values in the same order as Fill and FillPage.
    ''' </summary>
    Public Function GetRecordCount(ByVal strDescription As String, ByVal strCategory As String) As Integer
        Return CountQuery(strDescription, strCategory)
    End Function

End Class
