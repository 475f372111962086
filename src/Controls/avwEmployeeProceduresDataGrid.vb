Namespace Controls
''' <summary>
''' The rows of the avwEmployeeProcedures data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwEmployeeProceduresDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterintContactID() As Integer

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwEmployeeProceduresDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwEmployeeProceduresDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwEmployeeProceduresDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterintContactID)
        Else
            provider.FillPage(dataSet, ParameterintContactID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
