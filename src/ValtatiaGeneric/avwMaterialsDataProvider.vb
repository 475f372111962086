Imports System.Data

''' <summary>Reads the view avwMaterials: materials by description.</summary>
Public Class avwMaterialsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' One filter on MaterialDescription, marked ILIKE; strMaterial fills it in every method.
        MyBase.New(New avwMaterialsDataSet(), "avwMaterials", "MaterialDescription ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strMaterial As String)
        ' Same call as FillPage with startRow 0 and maxRows -1.
        FillQuery(dataSet, 0, -1, strMaterial)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strMaterial As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The paging pair goes before strMaterial in the call.
        FillQuery(dataSet, startRow, maxRows, strMaterial)
    End Sub

    Public Function GetRecordCount(ByVal strMaterial As String) As Integer
        Return CountQuery(strMaterial)
    End Function

End Class
