Imports System.Data

''' <summary>Reads and writes the aWorkHours records (see BusinessComponentDataAdapter).</summary>
Public Class aWorkHoursDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aWorkHoursDataSet(), "aWorkHours")
    End Sub

    ''' <summary>
    ''' Start 0 and limit -1 are fixed here; FillPageByChargeTypeID takes them from the caller
    ''' instead. The filter column is the Long ChargeTypeID in aWorkHoursDataTable.
    ''' </summary>
    Public Sub FillByChargeTypeID(ByVal dataSet As DataSet, ByVal chargeTypeID As Object)
        FillRows(dataSet, 0, -1, "ChargeTypeID", chargeTypeID)
    End Sub

    Public Sub FillPageByChargeTypeID(ByVal dataSet As DataSet, ByVal chargeTypeID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "ChargeTypeID", chargeTypeID)
    End Sub

    ''' <summary>
    ''' Counts on the same column string and value as the two fills, so a total and its pages come
    ''' from one filter.
    ''' </summary>
    Public Function GetRecordCountByChargeTypeID(ByVal chargeTypeID As Object) As Integer
        Return CountRows("ChargeTypeID", chargeTypeID)
    End Function

    ''' <summary>
    ''' "JobID" is the second filter column of aWorkHoursDataTable. The value is typed Object and
    ''' passed on as given.
    ''' </summary>
    Public Sub FillByJobID(ByVal dataSet As DataSet, ByVal jobID As Object)
        FillRows(dataSet, 0, -1, "JobID", jobID)
    End Sub

    Public Sub FillPageByJobID(ByVal dataSet As DataSet, ByVal jobID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "JobID", jobID)
    End Sub

    ''' <summary>
    ''' Shares its column string with FillByJobID and FillPageByJobID. A rename has to reach all
    ''' three calls.
    ''' </summary>
    Public Function GetRecordCountByJobID(ByVal jobID As Object) As Integer
        Return CountRows("JobID", jobID)
    End Function

End Class
