Namespace Controls
''' <summary>
''' The rows of the avwc1EmployeeProcedures data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwc1EmployeeProceduresDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwc1EmployeeProceduresDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwc1EmployeeProceduresDataProvider = ValtatiaGeneric.DataAdapterFactory.Getavwc1EmployeeProceduresDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngID)
        Else
            provider.FillPage(dataSet, ParameterlngID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
