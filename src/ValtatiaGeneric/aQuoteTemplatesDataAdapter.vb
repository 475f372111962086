Imports System.Data

''' <summary>Reads and writes the aQuoteTemplates records (see BusinessComponentDataAdapter).</summary>
Public Class aQuoteTemplatesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aQuoteTemplatesDataSet(), "aQuoteTemplates")
    End Sub

End Class
