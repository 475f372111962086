Imports System.Data

''' <summary>Reads the view avwContactUser: the contacts linked to a user.</summary>
Public Class avwContactUserDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' One filter term, the bare column UserID. Each of the three methods passes the one Long
        ' value to it.
        MyBase.New(New avwContactUserDataSet(), "avwContactUser", "UserID")
    End Sub

    ''' <summary>
    ''' lngUserID is a Long, so a Nothing argument becomes 0 before it reaches FillQuery.
    ''' </summary>
    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngUserID As Long)
        FillQuery(dataSet, 0, -1, lngUserID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngUserID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngUserID)
    End Sub

    Public Function GetRecordCount(ByVal lngUserID As Long) As Integer
        Return CountQuery(lngUserID)
    End Function

End Class
