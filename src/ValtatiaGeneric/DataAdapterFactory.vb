''' <summary>
''' Hands out the data adapters of the business components (this file) and the data providers
''' (DataAdapterFactory.Providers.vb).
''' </summary>
Partial Public Class DataAdapterFactory

    Private Sub New()
    End Sub

End Class
