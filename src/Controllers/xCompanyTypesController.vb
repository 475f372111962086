Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xCompanyTypesController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.xCompanyTypesDataSet
        Get
            ' Stored in State under InstanceDataSet, the key the setter writes and DoUpdate reads
            ' back.
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xCompanyTypesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property xCompanyTypesWorkItem() As xCompanyTypesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Writes the stored dataset's changes through the xCompanyTypes adapter.
        ValtatiaGeneric.DataAdapterFactory.GetxCompanyTypesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xCompanyTypesFormDefinition() As FormDefinition
        Get
            ' Supplied by the owning work item.
            Return xCompanyTypesWorkItem.xCompanyTypes
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewxCompanies(ByVal row As DataRow)
        Dim wit As xCompaniesWorkItem = WorkItem.Items.AddNew(Of xCompaniesWorkItem)()
        ' Opens the companies form in AddNewLink mode with the company type row as its link, then
        ' ends the work item after Show returns.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewxCompanies(ByVal row As DataRow)
        Dim wit As xCompaniesSelectionListWorkItem = WorkItem.Items.AddNew(Of xCompaniesSelectionListWorkItem)()
        ' FillByCompanyTypeID lists the companies of the type in row; the row ShowModal returns is
        ' not used.
        wit.ShowModal(False, "FillByCompanyTypeID", row)
        wit.Terminate()
        ' Makes this controller's work item active again after the child ends.
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
