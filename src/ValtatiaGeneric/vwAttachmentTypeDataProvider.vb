Imports System.Data

''' <summary>
''' Reads the view vwAttachmentType: attachment types by description, active ones or all.
''' </summary>
Public Class vwAttachmentTypeDataProvider
    Inherits DataProviderBase

    ''' <summary>
    ''' Builds the one typed data set that every fill of this provider targets, then names the view
    ''' and its filters.
    ''' </summary>
    Public Sub New()
        ' The filters are listed in the order that Fill, FillPage and GetRecordCount pass their
        ' values: description first, then the active flag. The description filter carries ILIKE,
        ' the PostgreSQL case-insensitive pattern match. AttachmentTypeIsActive is not one of the
        ' columns that vwAttachmentTypeDataTable declares.
        MyBase.New(New vwAttachmentTypeDataSet(), "vwAttachmentType", "AttachmentTypeDescription ILIKE", "AttachmentTypeIsActive")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strAttachmentTypeDescription As String, ByVal blnIsActive As Boolean)
        ' Runs the same query as FillPage, starting at row 0 with maxRows -1.
        FillQuery(dataSet, 0, -1, strAttachmentTypeDescription, blnIsActive)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strAttachmentTypeDescription As String, ByVal blnIsActive As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strAttachmentTypeDescription, blnIsActive)
    End Sub

    Public Function GetRecordCount(ByVal strAttachmentTypeDescription As String, ByVal blnIsActive As Boolean) As Integer
        Return CountQuery(strAttachmentTypeDescription, blnIsActive)
    End Function

End Class
