Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for a procedure record: it saves its State-held data set through the procedures
''' adapter and opens employee-procedure forms and lists for a given procedure row.
''' </summary>
Public Class aProceduresController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aProceduresDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aProceduresDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aProceduresWorkItem() As aProceduresWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaProceduresDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aProceduresFormDefinition() As FormDefinition
        Get
            Return aProceduresWorkItem.aProcedures
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaEmployeeProcedures(ByVal row As DataRow)
        ' A new work item is made for each call; once Show returns, it is terminated and this
        ' controller's work item is activated again, so nothing of the child outlives the call.
        Dim wit As aEmployeeProceduresWorkItem = WorkItem.Items.AddNew(Of aEmployeeProceduresWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaEmployeeProcedures(ByVal row As DataRow)
        Dim wit As aEmployeeProceduresSelectionListWorkItem = WorkItem.Items.AddNew(Of aEmployeeProceduresSelectionListWorkItem)()
        ' False is passed here, where the foreign-key select functions pass True, and the returned
        ' row is ignored; the list is filled with "FillByProcedureID" from row.
        wit.ShowModal(False, "FillByProcedureID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
