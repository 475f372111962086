Imports System.Data

''' <summary>Reads and writes the aQuoteTemplates records (see BusinessComponentDataAdapter).</summary>
Public Class aQuoteTemplatesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aQuoteTemplatesDataSet(), "aQuoteTemplates")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal quoteTemplateID As Object)
        FillRows(dataSet, 0, -1, "QuoteTemplateID", quoteTemplateID)
    End Sub

End Class
