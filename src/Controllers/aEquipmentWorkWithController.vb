' Loads one equipment record for a work-with view. Fill reads EquipmentID from the selected row
' and passes it as a Long to the equipment adapter, which fills the typed dataset.
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aEquipmentWorkWithController
    Inherits Deklarit.Practices.CompositeUI.Controllers.WorkWithControllerBase(Of NetAdvantage.WorkItems.aEquipmentWorkItem, ValtatiaGeneric.aEquipmentDataSet)

    Public KeysRow As ValtatiaGeneric.aEquipmentDataSet.aEquipmentRow

	#Region " Constructors "
	#End Region

	#Region " Public Methods "
	
	     ''' <summary>
	     ''' The casts throw if the dataset has another type or the EquipmentID value cannot convert
	     ''' to Long.
	     ''' </summary>
	     Public Overrides Sub Fill(ByVal dataSet As System.Data.DataSet, _
           ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        
           ValtatiaGeneric.DataAdapterFactory.GetaEquipmentDataAdapter().Fill(CType(dataSet, ValtatiaGeneric.aEquipmentDataSet), CType(row("EquipmentID"), Long))
        
        End Sub

	#End Region
End Class
End Namespace
