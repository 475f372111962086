' Backs a work-with view of suburbs by loading a suburbs data set for one suburb key and by
' opening a linked addresses view for the selected row. Fill reads the key from the row dictionary
' and hands it to the suburbs data adapter. The "xAddresses" command handler finds or creates one
' addresses work-with work item in the parent work item and shows it filtered by the current row.
Imports System
Imports System.Collections.Generic
Imports DeKlarit.Resources
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Services
Imports System.Data
Imports NetAdvantage.WorkItems

Namespace Controllers
    Public Class xSuburbsWorkWithController
        Inherits Deklarit.Practices.CompositeUI.Controllers.WorkWithControllerBase(Of NetAdvantage.WorkItems.xSuburbsWorkItem, ValtatiaGeneric.xSuburbsDataSet)

        Public KeysRow As ValtatiaGeneric.xSuburbsDataSet.xSuburbsRow

        ''' <summary>
        ''' The dictionary must hold a "SuburbID" entry whose value CLng can convert; a DBNull or
        ''' non-numeric value makes CLng throw before the adapter is reached.
        ''' </summary>
        Public Overrides Sub Fill(ByVal dataSet As System.Data.DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
            DataAdapterFactory.GetxSuburbsDataAdapter.Fill(CType(dataSet, ValtatiaGeneric.xSuburbsDataSet), CLng(row("SuburbID")))
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("xAddresses")> _
        Public Sub ShowxAddresses(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' With no row selected the command does nothing.
            If Not CurrentRow Is Nothing Then
                ' The work item is stored in the parent under a fixed ID, so the second and later
                ' commands reuse the same addresses view instead of adding another.
                Dim wit As NetAdvantage.WorkItems.xAddressesWorkWithWorkItem = WorkItem.Parent.Items.Get(Of NetAdvantage.WorkItems.xAddressesWorkWithWorkItem)("ValtatiaGeneric.xAddressesFillBySuburbID")
                If wit Is Nothing Then
                    wit = WorkItem.Parent.Items.AddNew(Of NetAdvantage.WorkItems.xAddressesWorkWithWorkItem)("ValtatiaGeneric.xAddressesFillBySuburbID")
                End If

                ' The "FillBySuburbID" fill method and the current row are passed so the addresses
                ' list is loaded for this suburb only.
                wit.Show(WorkItem.Workspaces("main"), "FillBySuburbID", CurrentRow)
            End If
        End Sub
    End Class
End Namespace
