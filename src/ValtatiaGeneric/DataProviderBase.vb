Imports System.Data

''' <summary>
''' Base of the data providers: the query of a provider is the view named after it (Schema.sql),
''' and each of its parameters, in the order the provider declares them, filters one column of the
''' view: "Column" keeps the rows with that value, "Column ILIKE" the rows whose text contains it
''' (in any case). An empty parameter ("", 0 or False) filters nothing.
''' </summary>
Public MustInherit Class DataProviderBase
    Inherits DataAdapterBase

    Private ReadOnly m_Filters() As String

    Protected Sub New(ByVal dataSet As DataSet, ByVal viewName As String, ByVal ParamArray filters() As String)
        MyBase.New(dataSet, viewName)
        m_Filters = filters
    End Sub

    ''' <summary>The rows for these parameter values, maxRows of them from startRow on (maxRows &lt; 0: all).</summary>
    Protected Sub FillQuery(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer, ByVal ParamArray parameters() As Object)
        FillRows(dataSet, startRow, maxRows, Conditions(parameters))
    End Sub

    Protected Function CountQuery(ByVal ParamArray parameters() As Object) As Integer
        Return CountRows(Conditions(parameters))
    End Function

    Private Function Conditions(ByVal parameters() As Object) As Object()
        Dim result(2 * m_Filters.Length - 1) As Object
        For i As Integer = 0 To m_Filters.Length - 1
            Dim value As Object = Given(parameters(i))
            If value IsNot Nothing AndAlso m_Filters(i).EndsWith(" ILIKE") Then
                value = "%" & CStr(value).Replace("\", "\\").Replace("%", "\%").Replace("_", "\_") & "%"
            End If
            result(2 * i) = m_Filters(i)
            result(2 * i + 1) = value
        Next
        Return result
    End Function

End Class
