Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for one part category: keeps its DataSet in State, saves it, and opens new or
''' listed parts linked to a category row.
''' </summary>
Public Class aPartCategoriesController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Reads from base State under InstanceDataSet; the setter writes the same key.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aPartCategoriesDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aPartCategoriesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aPartCategoriesWorkItem() As aPartCategoriesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Update is given the state-held category DataSet.
    ''' </summary>
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaPartCategoriesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aPartCategoriesFormDefinition() As FormDefinition
        Get
            Return aPartCategoriesWorkItem.aPartCategories
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaParts(ByVal row As DataRow)
        Dim wit As aPartsWorkItem = WorkItem.Items.AddNew(Of aPartsWorkItem)()
        ' Opens the part form in AddNewLink mode with the category row, then ends it and
        ' reactivates this work item.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaParts(ByVal row As DataRow)
        Dim wit As aPartsSelectionListWorkItem = WorkItem.Items.AddNew(Of aPartsSelectionListWorkItem)()
        ' Lists parts through FillByPartCategoryID from row; False and the ignored return mean
        ' nothing is picked.
        wit.ShowModal(False, "FillByPartCategoryID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
