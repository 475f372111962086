Imports System.Data

''' <summary>Reads and writes the aQuoteMaterials records (see BusinessComponentDataAdapter).</summary>
Public Class aQuoteMaterialsDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' JobSectionID and PartID, the two filter columns, are both Long columns of
    ''' aQuoteMaterialsDataTable.
    ''' </summary>
    Public Sub New()
        MyBase.New(New aQuoteMaterialsDataSet(), "aQuoteMaterials")
    End Sub

    ''' <summary>
    ''' All rows for one job section: 0 and -1 take the start and limit slots FillPageByJobSectionID
    ''' fills from its arguments.
    ''' </summary>
    Public Sub FillByJobSectionID(ByVal dataSet As DataSet, ByVal jobSectionID As Object)
        FillRows(dataSet, 0, -1, "JobSectionID", jobSectionID)
    End Sub

    Public Sub FillPageByJobSectionID(ByVal dataSet As DataSet, ByVal jobSectionID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "JobSectionID", jobSectionID)
    End Sub

    ''' <summary>
    ''' Same column and key as the fill methods, so a caller can count before paging with the same
    ''' key.
    ''' </summary>
    Public Function GetRecordCountByJobSectionID(ByVal jobSectionID As Object) As Integer
        Return CountRows("JobSectionID", jobSectionID)
    End Function

    ''' <summary>
    ''' The PartID methods mirror the JobSectionID ones with a different column.
    ''' </summary>
    Public Sub FillByPartID(ByVal dataSet As DataSet, ByVal partID As Object)
        FillRows(dataSet, 0, -1, "PartID", partID)
    End Sub

    Public Sub FillPageByPartID(ByVal dataSet As DataSet, ByVal partID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "PartID", partID)
    End Sub

    Public Function GetRecordCountByPartID(ByVal partID As Object) As Integer
        Return CountRows("PartID", partID)
    End Function

End Class
