Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for a process record, holding only the data set, work item and form definition
''' accessors and the save step.
''' </summary>
Public Class aProcessesController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aProcessesDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aProcessesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aProcessesWorkItem() As aProcessesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Writes the changes in the data set through the processes adapter; the DataSet property
        ' must have been set, since it is read from State under "InstanceDataSet".
        ValtatiaGeneric.DataAdapterFactory.GetaProcessesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aProcessesFormDefinition() As FormDefinition
        Get
            Return aProcessesWorkItem.aProcesses
        End Get
    End Property
#End Region

End Class
End Namespace
