Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for one material. Its data set is held in work item State, DoUpdate saves it
''' through the materials adapter, and the child functions open job forms linked to a material row.
''' </summary>
Public Class aMaterialsController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aMaterialsDataSet
        Get
            ' This getter reads the same "InstanceDataSet" State key that the setter writes. Any
            ' code that shares this State sees the same data set.
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aMaterialsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aMaterialsWorkItem() As aMaterialsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Saves the pending changes in the stored DataSet through the materials data adapter.
        ValtatiaGeneric.DataAdapterFactory.GetaMaterialsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aMaterialsFormDefinition() As FormDefinition
        Get
            Return aMaterialsWorkItem.aMaterials
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaJobs(ByVal row As DataRow)
        Dim wit As aJobsWorkItem = WorkItem.Items.AddNew(Of aJobsWorkItem)()
        ' AddNewLink passes row so that the new job is opened linked to this material. The work
        ' item is terminated once Show returns.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaJobs(ByVal row As DataRow)
        Dim wit As aJobsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobsSelectionListWorkItem)()
        ' "FillByMaterialID" selects the fill that lists the jobs for the material in row. The
        ' modal call blocks until the list closes.
        wit.ShowModal(False, "FillByMaterialID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
