Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xCountriesWorkWithController
    Inherits WorkWithControllerBase(Of xCountriesWorkItem, ValtatiaGeneric.xCountriesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetxCountriesDataAdapter().Fill(dataSet, row("CountryID"))
    End Sub

#Region "xAddresses ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("xAddresses")> _
    Public Sub ShowxAddresses(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As xAddressesWorkWithWorkItem = WorkItem.Parent.Items.Get(Of xAddressesWorkWithWorkItem)("ValtatiaGeneric.xAddressesFillByCountryID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of xAddressesWorkWithWorkItem)("ValtatiaGeneric.xAddressesFillByCountryID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByCountryID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
