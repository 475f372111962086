Imports System.Data

''' <summary>Reads and writes the aQuotes records (see BusinessComponentDataAdapter).</summary>
Public Class aQuotesDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' Binds a new aQuotesDataSet to the table name "aQuotes", which must match the name
    ''' aQuotesDataTable gives itself.
    ''' </summary>
    Public Sub New()
        MyBase.New(New aQuotesDataSet(), "aQuotes")
    End Sub

    ''' <summary>
    ''' Lists every quote for one job section. It uses the start 0 and maximum -1 that
    ''' FillPageByJobSectionID lets the caller choose.
    ''' </summary>
    Public Sub FillByJobSectionID(ByVal dataSet As DataSet, ByVal jobSectionID As Object)
        FillRows(dataSet, 0, -1, "JobSectionID", jobSectionID)
    End Sub

    ''' <summary>
    ''' Passes the caller's startRow and maxRows unchanged to FillRows, together with the same
    ''' "JobSectionID" filter as FillByJobSectionID.
    ''' </summary>
    Public Sub FillPageByJobSectionID(ByVal dataSet As DataSet, ByVal jobSectionID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "JobSectionID", jobSectionID)
    End Sub

    ''' <summary>
    ''' The count uses the "JobSectionID" filter, so it matches the rows the two JobSectionID fill
    ''' methods select.
    ''' </summary>
    Public Function GetRecordCountByJobSectionID(ByVal jobSectionID As Object) As Integer
        Return CountRows("JobSectionID", jobSectionID)
    End Function

    ''' <summary>
    ''' A second key for the same table, which filters on "QuoteSectionID" instead. Each call
    ''' applies one filter column only; the two keys are never combined in one call.
    ''' </summary>
    Public Sub FillByQuoteSectionID(ByVal dataSet As DataSet, ByVal quoteSectionID As Object)
        FillRows(dataSet, 0, -1, "QuoteSectionID", quoteSectionID)
    End Sub

    Public Sub FillPageByQuoteSectionID(ByVal dataSet As DataSet, ByVal quoteSectionID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "QuoteSectionID", quoteSectionID)
    End Sub

    ''' <summary>
    ''' Counts by "QuoteSectionID". A filter column name that is not in aQuotesDataTable's column
    ''' list would not match the table the DataSet defines.
    ''' </summary>
    Public Function GetRecordCountByQuoteSectionID(ByVal quoteSectionID As Object) As Integer
        Return CountRows("QuoteSectionID", quoteSectionID)
    End Function

End Class
