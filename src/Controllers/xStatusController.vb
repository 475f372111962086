Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xStatusController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Stored in State under "InstanceDataSet" rather than in a field, so the getter, the setter
    ''' and DoUpdate all use the instance put there last.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.xStatusDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xStatusDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property xStatusWorkItem() As xStatusWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Takes a new adapter on every call and writes back the pending changes of the data set
        ' read from State.
        ValtatiaGeneric.DataAdapterFactory.GetxStatusDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xStatusFormDefinition() As FormDefinition
        Get
            Return xStatusWorkItem.xStatus
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaJobs(ByVal row As DataRow)
        Dim wit As aJobsWorkItem = WorkItem.Items.AddNew(Of aJobsWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        ' The job work item is terminated once Show returns, and only then is this work item
        ' activated again.
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaJobs(ByVal row As DataRow)
        Dim wit As aJobsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobsSelectionListWorkItem)()
        ' "FillByStatusID" is passed as a string naming the job list's fill method, with the
        ' status key from row; a typo is not caught when compiling, and nothing ShowModal returns
        ' is used.
        wit.ShowModal(False, "FillByStatusID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
