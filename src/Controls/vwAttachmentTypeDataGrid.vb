Namespace Controls
''' <summary>
''' The rows of the vwAttachmentType data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwAttachmentTypeDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Starts as an empty string and is passed first to either provider call.
    ''' </summary>
    Public Property ParameterstrAttachmentTypeDescription() As String = ""
    ''' <summary>
    ''' An unset flag is False when sent.
    ''' </summary>
    Public Property ParameterblnIsActive() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwAttachmentTypeDataSet()
    End Function

    ''' <summary>
    ''' The provider is held only in a local, and both parameter values are read anew on each fill.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwAttachmentTypeDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwAttachmentTypeDataProvider()
        ' A negative maxRows means one unpaged Fill; zero or more pages with startRow and maxRows.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrAttachmentTypeDescription, ParameterblnIsActive)
        Else
            provider.FillPage(dataSet, ParameterstrAttachmentTypeDescription, ParameterblnIsActive, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
