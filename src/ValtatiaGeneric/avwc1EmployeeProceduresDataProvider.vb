Imports System.Data

''' <summary>
''' Reads the view avwc1EmployeeProcedures: the employees (contacts) qualified for a procedure, with
''' the expiry date.
''' </summary>
Public Class avwc1EmployeeProceduresDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwc1EmployeeProceduresDataSet(), "avwc1EmployeeProcedures", "ProcedureID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngID As Long)
        FillQuery(dataSet, 0, -1, lngID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngID)
    End Sub

    Public Function GetRecordCount(ByVal lngID As Long) As Integer
        Return CountQuery(lngID)
    End Function

End Class
