Imports System.Data

''' <summary>Reads and writes the aJobs records (see BusinessComponentDataAdapter).</summary>
Public Class aJobsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' Names the table "aJobs" and passes a new aJobsDataSet to the base adapter, which every
        ' fill and count method below works through.
        MyBase.New(New aJobsDataSet(), "aJobs")
    End Sub

    Public Sub FillByCompanyID(ByVal dataSet As DataSet, ByVal companyID As Object)
        ' Makes the same FillRows call as FillPageByCompanyID, but fixes 0 and -1 in the startRow
        ' and maxRows positions instead of taking them from the caller.
        FillRows(dataSet, 0, -1, "CompanyID", companyID)
    End Sub

    Public Sub FillPageByCompanyID(ByVal dataSet As DataSet, ByVal companyID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Forwards startRow and maxRows unchanged. For example, (ds, id, 50, 25) reaches FillRows
        ' as 50 and 25.
        FillRows(dataSet, startRow, maxRows, "CompanyID", companyID)
    End Sub

    Public Function GetRecordCountByCompanyID(ByVal companyID As Object) As Integer
        ' Counts with the same CompanyID column and key that both CompanyID fills use.
        Return CountRows("CompanyID", companyID)
    End Function

    Public Sub FillByConstructionCodeID(ByVal dataSet As DataSet, ByVal constructionCodeID As Object)
        ' The ConstructionCodeID trio repeats the CompanyID pattern, with only the column name
        ' changed. The same name is the AutoNumber key of aConstructionCodes.
        FillRows(dataSet, 0, -1, "ConstructionCodeID", constructionCodeID)
    End Sub

    Public Sub FillPageByConstructionCodeID(ByVal dataSet As DataSet, ByVal constructionCodeID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "ConstructionCodeID", constructionCodeID)
    End Sub

    Public Function GetRecordCountByConstructionCodeID(ByVal constructionCodeID As Object) As Integer
        ' Applies the ConstructionCodeID filter that the two ConstructionCodeID fills use.
        Return CountRows("ConstructionCodeID", constructionCodeID)
    End Function

    Public Sub FillByMaterialID(ByVal dataSet As DataSet, ByVal materialID As Object)
        ' The MaterialID methods follow the same pattern, filtering on the MaterialID column.
        FillRows(dataSet, 0, -1, "MaterialID", materialID)
    End Sub

    Public Sub FillPageByMaterialID(ByVal dataSet As DataSet, ByVal materialID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "MaterialID", materialID)
    End Sub

    Public Function GetRecordCountByMaterialID(ByVal materialID As Object) As Integer
        ' Counts on MaterialID with the key passed unchanged.
        Return CountRows("MaterialID", materialID)
    End Function

    Public Sub FillByStatusID(ByVal dataSet As DataSet, ByVal statusID As Object)
        ' The last trio filters on StatusID. All twelve methods here differ only in the column
        ' name and in whether paging values come from the caller.
        FillRows(dataSet, 0, -1, "StatusID", statusID)
    End Sub

    Public Sub FillPageByStatusID(ByVal dataSet As DataSet, ByVal statusID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The caller's startRow and maxRows go to FillRows unchanged, as in the other page
        ' methods.
        FillRows(dataSet, startRow, maxRows, "StatusID", statusID)
    End Sub

    Public Function GetRecordCountByStatusID(ByVal statusID As Object) As Integer
        ' Uses the StatusID filter that the two StatusID fills apply.
        Return CountRows("StatusID", statusID)
    End Function

End Class
