Imports System.Data

''' <summary>Reads and writes the aWelds records (see BusinessComponentDataAdapter).</summary>
Public Class aWeldsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aWeldsDataSet(), "aWelds")
    End Sub

    ''' <summary>
    ''' Runs the same filter as FillPageBySpoolID, but with fixed start 0 and limit -1 in place of
    ''' caller values. "SpoolID" must stay spelled as the Long column in aWeldsDataTable.
    ''' </summary>
    Public Sub FillBySpoolID(ByVal dataSet As DataSet, ByVal spoolID As Object)
        FillRows(dataSet, 0, -1, "SpoolID", spoolID)
    End Sub

    ''' <summary>
    ''' The spool value is typed Object, so whatever the caller passes goes on to FillRows
    ''' unconverted.
    ''' </summary>
    Public Sub FillPageBySpoolID(ByVal dataSet As DataSet, ByVal spoolID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "SpoolID", spoolID)
    End Sub

    ''' <summary>
    ''' Uses the same column string and value as the two fill methods. Keep all three in step when
    ''' renaming the column.
    ''' </summary>
    Public Function GetRecordCountBySpoolID(ByVal spoolID As Object) As Integer
        Return CountRows("SpoolID", spoolID)
    End Function

    ''' <summary>
    ''' Filters on the column that holds a weld type's key from aWeldTypesDataTable, so this reads
    ''' the welds of one type.
    ''' </summary>
    Public Sub FillByWeldTypeID(ByVal dataSet As DataSet, ByVal weldTypeID As Object)
        FillRows(dataSet, 0, -1, "WeldTypeID", weldTypeID)
    End Sub

    Public Sub FillPageByWeldTypeID(ByVal dataSet As DataSet, ByVal weldTypeID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "WeldTypeID", weldTypeID)
    End Sub

    ''' <summary>
    ''' Counts on the same "WeldTypeID" string as the two fills above. A rename has to reach all
    ''' three calls.
    ''' </summary>
    Public Function GetRecordCountByWeldTypeID(ByVal weldTypeID As Object) As Integer
        Return CountRows("WeldTypeID", weldTypeID)
    End Function

End Class
