Namespace Controls
''' <summary>
''' The rows of the sAttachment data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class sAttachmentDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterintForeignID() As Integer

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.sAttachmentDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.sAttachmentDataProvider = ValtatiaGeneric.DataAdapterFactory.GetsAttachmentDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterintForeignID)
        Else
            provider.FillPage(dataSet, ParameterintForeignID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
