' Loads one inventory record for a work-with view. Fill reads InventoryID from the selected row
' and has the factory's adapter fill the typed dataset for that key.
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aInventoryWorkWithController
    Inherits Deklarit.Practices.CompositeUI.Controllers.WorkWithControllerBase(Of NetAdvantage.WorkItems.aInventoryWorkItem, ValtatiaGeneric.aInventoryDataSet)

    Public KeysRow As ValtatiaGeneric.aInventoryDataSet.aInventoryRow
    
	#Region " Constructors "
	#End Region

	#Region " Public Methods "
	
	     ''' <summary>
	     ''' The casts throw if the dataset is not an aInventoryDataSet or the key, such as DBNull,
	     ''' cannot convert to Long.
	     ''' </summary>
	     Public Overrides Sub Fill(ByVal dataSet As System.Data.DataSet, _
           ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        
           ValtatiaGeneric.DataAdapterFactory.GetaInventoryDataAdapter().Fill(CType(dataSet, ValtatiaGeneric.aInventoryDataSet), CType(row("InventoryID"), Long))
        
        End Sub

	#End Region
End Class
End Namespace
