Namespace Controls
''' <summary>
''' The rows of the vwAttachment data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwAttachmentDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterintAttachmentID() As Integer

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwAttachmentDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwAttachmentDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwAttachmentDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterintAttachmentID)
        Else
            provider.FillPage(dataSet, ParameterintAttachmentID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
