' Loads one hydro-hours record for a work-with view. Fill reads HydroHourID from the selected row
' and has the factory's adapter fill the typed dataset for that key.
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aHydroHoursWorkWithController
    Inherits Deklarit.Practices.CompositeUI.Controllers.WorkWithControllerBase(Of NetAdvantage.WorkItems.aHydroHoursWorkItem, ValtatiaGeneric.aHydroHoursDataSet)

	Public KeysRow As ValtatiaGeneric.aHydroHoursDataSet.aHydroHoursRow
	#Region " Constructors "
	#End Region

	#Region " Public Methods "
	
	     ''' <summary>
	     ''' The casts throw if the dataset is not an aHydroHoursDataSet or the key, such as DBNull,
	     ''' cannot convert to Long.
	     ''' </summary>
	     Public Overrides Sub Fill(ByVal dataSet As System.Data.DataSet, _
           ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        
           ValtatiaGeneric.DataAdapterFactory.GetaHydroHoursDataAdapter().Fill(CType(dataSet, ValtatiaGeneric.aHydroHoursDataSet), CType(row("HydroHourID"), Long))
        
        End Sub

	#End Region
End Class
End Namespace
