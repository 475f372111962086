' Loads one hydro-summary record for a work-with view. Fill reads HydroSummaryID from the selected
' row and has the factory's adapter fill the typed dataset for it.
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aHydroSummaryWorkWithController
    Inherits Deklarit.Practices.CompositeUI.Controllers.WorkWithControllerBase(Of NetAdvantage.WorkItems.aHydroSummaryWorkItem, ValtatiaGeneric.aHydroSummaryDataSet)

	Public KeysRow As ValtatiaGeneric.aHydroSummaryDataSet.aHydroSummaryRow
	#Region " Constructors "
	#End Region

	#Region " Public Methods "
	
	     ''' <summary>
	     ''' The casts throw if the dataset is not an aHydroSummaryDataSet or the key, such as
	     ''' DBNull, cannot convert to Long.
	     ''' </summary>
	     Public Overrides Sub Fill(ByVal dataSet As System.Data.DataSet, _
           ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        
           ValtatiaGeneric.DataAdapterFactory.GetaHydroSummaryDataAdapter().Fill(CType(dataSet, ValtatiaGeneric.aHydroSummaryDataSet), CType(row("HydroSummaryID"), Long))
        
        End Sub

	#End Region
End Class
End Namespace
