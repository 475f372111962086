Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aWeldTypesController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' The data set lives in the controller's State under "InstanceDataSet", not in a field, so
    ''' DoUpdate saves exactly the instance last stored here.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aWeldTypesDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aWeldTypesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aWeldTypesWorkItem() As aWeldTypesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Writes the pending changes of the stored data set back through the aWeldTypes adapter, so
    ''' DataSet must have been set before this runs.
    ''' </summary>
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaWeldTypesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aWeldTypesFormDefinition() As FormDefinition
        Get
            Return aWeldTypesWorkItem.aWeldTypes
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaWelds(ByVal row As DataRow)
        ' Opens a new aWelds form in AddNewLink mode with this weld type row as its parent; the
        ' result of Show is not read, and the child work item is terminated once Show returns.
        Dim wit As aWeldsWorkItem = WorkItem.Items.AddNew(Of aWeldsWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaWelds(ByVal row As DataRow)
        Dim wit As aWeldsSelectionListWorkItem = WorkItem.Items.AddNew(Of aWeldsSelectionListWorkItem)()
        ' Unlike the Select functions, this passes False and ignores the returned row; the fill
        ' method is named by a string the compiler can't check, so it must match one the list
        ' offers.
        wit.ShowModal(False, "FillByWeldTypeID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
