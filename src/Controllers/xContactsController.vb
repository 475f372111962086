Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xContactsController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.xContactsDataSet
        Get
            ' Kept in State under InstanceDataSet; getter, setter and DoUpdate share that one
            ' entry.
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xContactsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property xContactsWorkItem() As xContactsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Writes the changes of the stored contacts dataset through the xContacts adapter.
        ValtatiaGeneric.DataAdapterFactory.GetxContactsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xContactsFormDefinition() As FormDefinition
        Get
            ' Given by the owning work item.
            Return xContactsWorkItem.xContacts
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectxCompaniesCompanyID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xCompaniesSelectionListWorkItem = WorkItem.Items.AddNew(Of xCompaniesSelectionListWorkItem)()
        ' fillMethod and fillByRow go to the list unchanged, so the caller chooses which companies
        ' are offered.
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowxCompaniesCompanyID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xCompaniesWorkItem = WorkItem.Items.AddNew(Of xCompaniesWorkItem)()
        ' The CompanyID value of fillByRow picks the company loaded into the dialog's own dataset;
        ' a row lacking that column throws ArgumentException here.
        ValtatiaGeneric.DataAdapterFactory.GetxCompaniesDataAdapter().Fill(wit.DataSet, fillByRow("CompanyID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' The first root-table row is the company loaded above, read before Terminate so it
            ' can be returned.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' Department lookup: same modal list flow as SelectxCompaniesCompanyID, returning the chosen
    ''' row or Nothing.
    ''' </summary>
    Public Function SelectxDepartmentDepartmentID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xDepartmentSelectionListWorkItem = WorkItem.Items.AddNew(Of xDepartmentSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' Works like ShowxCompaniesCompanyID but reads DepartmentID, e.g. DepartmentID 4 opens
    ''' department 4 in view mode.
    ''' </summary>
    Public Function ShowxDepartmentDepartmentID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xDepartmentWorkItem = WorkItem.Items.AddNew(Of xDepartmentWorkItem)()
        ValtatiaGeneric.DataAdapterFactory.GetxDepartmentDataAdapter().Fill(wit.DataSet, fillByRow("DepartmentID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        ' Terminate runs whichever way the dialog closed; only OK leaves row set.
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' Salutation lookup follows the same pattern; the caller's fillMethod decides what the list
    ''' holds.
    ''' </summary>
    Public Function SelectxSalutationSalutationID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xSalutationSelectionListWorkItem = WorkItem.Items.AddNew(Of xSalutationSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowxSalutationSalutationID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xSalutationWorkItem = WorkItem.Items.AddNew(Of xSalutationWorkItem)()
        ' SalutationID from fillByRow is the key; a missing column throws before any dialog is
        ' shown.
        ValtatiaGeneric.DataAdapterFactory.GetxSalutationDataAdapter().Fill(wit.DataSet, fillByRow("SalutationID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        ' Activation returns to the contact form's work item after the lookup ends.
        WorkItem.Activate()
        Return row
    End Function
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaEmployeeProcedures(ByVal row As DataRow)
        Dim wit As aEmployeeProceduresWorkItem = WorkItem.Items.AddNew(Of aEmployeeProceduresWorkItem)()
        ' The employee procedures form opens in AddNewLink mode with the contact row as its link.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaEmployeeProcedures(ByVal row As DataRow)
        Dim wit As aEmployeeProceduresSelectionListWorkItem = WorkItem.Items.AddNew(Of aEmployeeProceduresSelectionListWorkItem)()
        ' FillByContactID lists the procedures of the contact in row; the selection ShowModal
        ' returns is dropped.
        wit.ShowModal(False, "FillByContactID", row)
        wit.Terminate()
        ' Gives activity back to this controller's work item.
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
