' Loads one invoice record for a work-with view. Fill reads InvoiceID from the selected row and
' passes it as a Long to the invoices adapter, which fills the typed dataset.
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aInvoicesWorkWithController
    Inherits Deklarit.Practices.CompositeUI.Controllers.WorkWithControllerBase(Of NetAdvantage.WorkItems.aInvoicesWorkItem, ValtatiaGeneric.aInvoicesDataSet)

    Public KeysRow As ValtatiaGeneric.aInvoicesDataSet.aInvoicesRow
    
	#Region " Constructors "
	#End Region

	#Region " Public Methods "
	
	     ''' <summary>
	     ''' The casts throw if the dataset has another type or the InvoiceID value cannot convert
	     ''' to Long.
	     ''' </summary>
	     Public Overrides Sub Fill(ByVal dataSet As System.Data.DataSet, _
           ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        
           ValtatiaGeneric.DataAdapterFactory.GetaInvoicesDataAdapter().Fill(CType(dataSet, ValtatiaGeneric.aInvoicesDataSet), CType(row("InvoiceID"), Long))
        
        End Sub

	#End Region
End Class
End Namespace
