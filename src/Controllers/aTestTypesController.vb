Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for a test type. It saves its data set and opens the type's tests, either as a
''' new linked record or as a modal list.
''' </summary>
Public Class aTestTypesController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Shared with DoUpdate through the State entry "InstanceDataSet".
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aTestTypesDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aTestTypesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aTestTypesWorkItem() As aTestTypesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Writes the pending changes of the stored data set through the adapter for this record
        ' type.
        ValtatiaGeneric.DataAdapterFactory.GetaTestTypesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aTestTypesFormDefinition() As FormDefinition
        Get
            Return aTestTypesWorkItem.aTestTypes
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaTests(ByVal row As DataRow)
        Dim wit As aTestsWorkItem = WorkItem.Items.AddNew(Of aTestsWorkItem)()
        ' AddNewLink with row creates a test tied to this type; the work item is terminated right
        ' after Show returns.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaTests(ByVal row As DataRow)
        Dim wit As aTestsSelectionListWorkItem = WorkItem.Items.AddNew(Of aTestsSelectionListWorkItem)()
        ' Lists the type's tests using FillByTestTypeID on row; the return value is ignored, so
        ' nothing chosen in the list reaches this controller.
        wit.ShowModal(False, "FillByTestTypeID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
