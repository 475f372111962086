Imports System.Data

''' <summary>Reads and writes the aWeldEmployeeLink records (see BusinessComponentDataAdapter).</summary>
Public Class aWeldEmployeeLinkDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' Uses a new aWeldEmployeeLinkDataSet for each adapter, with the name "aWeldEmployeeLink"
    ''' matching the table.
    ''' </summary>
    Public Sub New()
        MyBase.New(New aWeldEmployeeLinkDataSet(), "aWeldEmployeeLink")
    End Sub

    ''' <summary>
    ''' Fills every link row of one weld, with start 0 and maximum -1.
    ''' </summary>
    Public Sub FillByWeldID(ByVal dataSet As DataSet, ByVal weldID As Object)
        FillRows(dataSet, 0, -1, "WeldID", weldID)
    End Sub

    ''' <summary>
    ''' Same WeldID filter as FillByWeldID, with the caller's startRow and maxRows.
    ''' </summary>
    Public Sub FillPageByWeldID(ByVal dataSet As DataSet, ByVal weldID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "WeldID", weldID)
    End Sub

    ''' <summary>
    ''' Counts by "WeldID", the only filter this adapter offers.
    ''' </summary>
    Public Function GetRecordCountByWeldID(ByVal weldID As Object) As Integer
        Return CountRows("WeldID", weldID)
    End Function

End Class
