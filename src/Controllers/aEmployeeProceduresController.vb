Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for employee-procedure records. The record set is held in State and saved by the
''' factory adapter. The foreign-key helpers each create a child work item for procedures or
''' contacts, show it, terminate it, and reactivate this work item before returning.
''' </summary>
Public Class aEmployeeProceduresController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Reads and writes one State slot under a fixed key. Any code that swaps the DataSet through
    ''' the setter changes what DoUpdate later saves.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aEmployeeProceduresDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aEmployeeProceduresDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aEmployeeProceduresWorkItem() As aEmployeeProceduresWorkItem
        Get
            ' This is a typed view of the inherited WorkItem, not a separate object.
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' A new adapter is fetched from the factory on each save. What gets written depends on the
        ' row changes in the DataSet stored in State.
        ValtatiaGeneric.DataAdapterFactory.GetaEmployeeProceduresDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aEmployeeProceduresFormDefinition() As FormDefinition
        Get
            Return aEmployeeProceduresWorkItem.aEmployeeProcedures
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaProceduresProcedureID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aProceduresSelectionListWorkItem = WorkItem.Items.AddNew(Of aProceduresSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        ' Terminate comes first and Activate second, so the temporary picker is gone before this
        ' form's work item takes over again.
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaProceduresProcedureID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aProceduresWorkItem = WorkItem.Items.AddNew(Of aProceduresWorkItem)()
        ' The ProcedureID value in fillByRow picks the record that is filled into the viewer's own
        ' DataSet. A row without that column fails on this lookup.
        ValtatiaGeneric.DataAdapterFactory.GetaProceduresDataAdapter().Fill(wit.DataSet, fillByRow("ProcedureID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' The record is taken only on OK, and only as the first row of the root table, so the
            ' fill must have found it.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function SelectxContactsContactID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        ' Identical in shape to the procedure picker, with the contact selection list in its
        ' place.
        Dim wit As xContactsSelectionListWorkItem = WorkItem.Items.AddNew(Of xContactsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowxContactsContactID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xContactsWorkItem = WorkItem.Items.AddNew(Of xContactsWorkItem)()
        ' Looks up the contact by the ContactID column of the current row before the dialog opens.
        ValtatiaGeneric.DataAdapterFactory.GetxContactsDataAdapter().Fill(wit.DataSet, fillByRow("ContactID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function
#End Region

End Class
End Namespace
