Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xCompaniesController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.xCompaniesDataSet
        Get
            ' Kept in State under InstanceDataSet, so this getter, the setter and DoUpdate share
            ' the same dataset.
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xCompaniesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property xCompaniesWorkItem() As xCompaniesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Pushes the pending changes of the State-held dataset through the xCompanies adapter.
        ValtatiaGeneric.DataAdapterFactory.GetxCompaniesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xCompaniesFormDefinition() As FormDefinition
        Get
            Return xCompaniesWorkItem.xCompanies
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectxCompanyTypesCompanyTypeID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xCompanyTypesSelectionListWorkItem = WorkItem.Items.AddNew(Of xCompanyTypesSelectionListWorkItem)()
        ' fillMethod and fillByRow are handed to the list unchanged, so the caller decides which
        ' company types it offers.
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowxCompanyTypesCompanyTypeID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xCompanyTypesWorkItem = WorkItem.Items.AddNew(Of xCompanyTypesWorkItem)()
        ' The key is read from fillByRow's CompanyTypeID column, e.g. value 3 loads company type 3
        ' into the child work item's own dataset; a row without that column throws
        ' ArgumentException here.
        ValtatiaGeneric.DataAdapterFactory.GetxCompanyTypesDataAdapter().Fill(wit.DataSet, fillByRow("CompanyTypeID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' Rows(0) of the root table is the record loaded above; it is taken before Terminate
            ' so the caller still gets it.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        ' Terminate runs whether or not the dialog closed with OK.
        wit.Terminate()
        ' Activation goes back to this form's work item once the child has ended.
        WorkItem.Activate()
        Return row
    End Function
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaJobs(ByVal row As DataRow)
        Dim wit As aJobsWorkItem = WorkItem.Items.AddNew(Of aJobsWorkItem)()
        ' The jobs form opens in AddNewLink mode and is passed the company row as the link for the
        ' new record.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaJobs(ByVal row As DataRow)
        Dim wit As aJobsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobsSelectionListWorkItem)()
        ' FillByCompanyID limits the list to the children of the company in row; the row ShowModal
        ' returns is discarded.
        wit.ShowModal(False, "FillByCompanyID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewxAddresses(ByVal row As DataRow)
        Dim wit As xAddressesWorkItem = WorkItem.Items.AddNew(Of xAddressesWorkItem)()
        ' Same pattern as NewaJobs, for addresses of this company.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewxAddresses(ByVal row As DataRow)
        Dim wit As xAddressesSelectionListWorkItem = WorkItem.Items.AddNew(Of xAddressesSelectionListWorkItem)()
        ' Addresses are also filtered by FillByCompanyID with the company row.
        wit.ShowModal(False, "FillByCompanyID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewxContacts(ByVal row As DataRow)
        Dim wit As xContactsWorkItem = WorkItem.Items.AddNew(Of xContactsWorkItem)()
        ' Contacts are created the same way, linked to the company row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewxContacts(ByVal row As DataRow)
        Dim wit As xContactsSelectionListWorkItem = WorkItem.Items.AddNew(Of xContactsSelectionListWorkItem)()
        ' Lists the contacts of the company in row; nothing is returned to the caller.
        wit.ShowModal(False, "FillByCompanyID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
