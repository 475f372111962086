Namespace Controls
''' <summary>
''' The rows of the vwCompanies data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwCompaniesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrCode() As String = ""
    Public Property ParameterstrName() As String = ""
    ''' <summary>
    ''' The three strings start empty and the two flags False, so a fill sends these defaults for
    ''' any property left unset.
    ''' </summary>
    Public Property ParameterstrCompanyType() As String = ""
    Public Property ParameterblnIsActive() As Boolean
    Public Property ParameterblnShow() As Boolean

    ''' <summary>
    ''' A new typed data set on each call.
    ''' </summary>
    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwCompaniesDataSet()
    End Function

    ''' <summary>
    ''' All five values go to the provider in declaration order: code, name, company type, active
    ''' flag, show flag.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwCompaniesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwCompaniesDataProvider()
        ' A negative maxRows, such as -1, calls Fill; otherwise FillPage gets startRow and maxRows
        ' after the five values.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrCode, ParameterstrName, ParameterstrCompanyType, ParameterblnIsActive, ParameterblnShow)
        Else
            provider.FillPage(dataSet, ParameterstrCode, ParameterstrName, ParameterstrCompanyType, ParameterblnIsActive, ParameterblnShow, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
