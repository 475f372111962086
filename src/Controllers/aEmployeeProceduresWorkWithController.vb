' Loads one employee-procedure record for a work-with view. Fill takes the EmployeeProcedureID
' entry from the selected row and has the factory's adapter fill the typed dataset for that key.
Namespace Controllers
Public Class aEmployeeProceduresWorkWithController
    Inherits Deklarit.Practices.CompositeUI.Controllers.WorkWithControllerBase(Of NetAdvantage.WorkItems.aEmployeeProceduresWorkItem, ValtatiaGeneric.aEmployeeProceduresDataSet)

    Public KeysRow As ValtatiaGeneric.aEmployeeProceduresDataSet.aEmployeeProceduresRow

#Region " Constructors "
#End Region

#Region " Public Methods "

    ''' <summary>
    ''' The casts throw if the dataset is not an aEmployeeProceduresDataSet or the key value, such
    ''' as DBNull, cannot convert to Long.
    ''' </summary>
    Public Overrides Sub Fill(ByVal dataSet As System.Data.DataSet, _
        ByVal row As System.Collections.Generic.IDictionary(Of String, Object))

        ValtatiaGeneric.DataAdapterFactory.GetaEmployeeProceduresDataAdapter().Fill(CType(dataSet, ValtatiaGeneric.aEmployeeProceduresDataSet), CType(row("EmployeeProcedureID"), Long))

    End Sub
#End Region
End Class
End Namespace
