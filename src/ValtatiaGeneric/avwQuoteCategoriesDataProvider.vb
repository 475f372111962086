Imports System.Data

''' <summary>
''' Reads the view avwQuoteCategories: the quote lines of a job section, by group and quote section.
''' </summary>
Public Class avwQuoteCategoriesDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' All three criteria are plain column names with no ILIKE. Fill, FillPage and
        ' GetRecordCount must pass the job section, group and quote section in exactly this order.
        MyBase.New(New avwQuoteCategoriesDataSet(), "avwQuoteCategories", "JobSectionID", "QuoteGroup", "QuoteSectionID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngJobSectionID As Long, ByVal lngGroup As Decimal, ByVal lngSectionID As Long)
        ' lngGroup is a Decimal despite its prefix, which matches the Decimal type of the
        ' QuoteGroup column in the data set.
        FillQuery(dataSet, 0, -1, lngJobSectionID, lngGroup, lngSectionID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngJobSectionID As Long, ByVal lngGroup As Decimal, ByVal lngSectionID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Paging values come first; the three filter values follow in constructor order.
        FillQuery(dataSet, startRow, maxRows, lngJobSectionID, lngGroup, lngSectionID)
    End Sub

    Public Function GetRecordCount(ByVal lngJobSectionID As Long, ByVal lngGroup As Decimal, ByVal lngSectionID As Long) As Integer
        ' Uses the same three filter values as Fill, so a count and its pages describe one
        ' selection.
        Return CountQuery(lngJobSectionID, lngGroup, lngSectionID)
    End Function

End Class
