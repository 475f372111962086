Namespace Controls
''' <summary>
''' The rows of the avwcEmployeeProcedures data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwcEmployeeProceduresDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Integer, like the procedure ID; both start at 0 and reach the provider unchanged.
    ''' </summary>
    Public Property ParameterintContactID() As Integer
    Public Property ParameterintProcedureID() As Integer

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwcEmployeeProceduresDataSet()
    End Function

    ''' <summary>
    ''' The contact ID and procedure ID are read when the fill runs, so changes made afterwards show
    ''' only on the next fill.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwcEmployeeProceduresDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwcEmployeeProceduresDataProvider()
        ' A maxRows below zero means all rows through Fill; a maxRows of 25 instead calls FillPage
        ' with startRow and 25.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterintContactID, ParameterintProcedureID)
        Else
            provider.FillPage(dataSet, ParameterintContactID, ParameterintProcedureID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
