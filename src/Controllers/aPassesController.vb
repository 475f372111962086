Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for a pass record: the data set lives in the controller's State, and DoUpdate
''' writes it back through the passes adapter.
''' </summary>
Public Class aPassesController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aPassesDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aPassesDataSet)
            ' The setter and getter share the "InstanceDataSet" key, so DoUpdate saves whichever
            ' data set was stored here last.
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aPassesWorkItem() As aPassesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' The DataSet property must be set before this runs, since Update reads the data set from
        ' State.
        ValtatiaGeneric.DataAdapterFactory.GetaPassesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aPassesFormDefinition() As FormDefinition
        Get
            Return aPassesWorkItem.aPasses
        End Get
    End Property
#End Region

End Class
End Namespace
