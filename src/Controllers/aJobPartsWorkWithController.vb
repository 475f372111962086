' Loads one job-part record for a work-with view. Fill reads JobPartID from the selected row and
' passes it as a Long to the job-parts adapter, which fills the typed dataset.
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aJobPartsWorkWithController
    Inherits Deklarit.Practices.CompositeUI.Controllers.WorkWithControllerBase(Of NetAdvantage.WorkItems.aJobPartsWorkItem, ValtatiaGeneric.aJobPartsDataSet)

    Public KeysRow As ValtatiaGeneric.aJobPartsDataSet.aJobPartsRow

	
	#Region " Constructors "
	#End Region

	#Region " Public Methods "
	
	     ''' <summary>
	     ''' The casts throw if the dataset has another type or the JobPartID value cannot convert
	     ''' to Long.
	     ''' </summary>
	     Public Overrides Sub Fill(ByVal dataSet As System.Data.DataSet, _
           ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        
           ValtatiaGeneric.DataAdapterFactory.GetaJobPartsDataAdapter().Fill(CType(dataSet, ValtatiaGeneric.aJobPartsDataSet), CType(row("JobPartID"), Long))
        
        End Sub

	#End Region
End Class
End Namespace
