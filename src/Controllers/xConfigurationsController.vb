Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xConfigurationsController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.xConfigurationsDataSet
        Get
            ' The dataset is held in State under InstanceDataSet, so the setter and DoUpdate use
            ' the same instance.
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xConfigurationsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property xConfigurationsWorkItem() As xConfigurationsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Saves the stored dataset's pending changes through the xConfigurations adapter; this
        ' controller has no lookup or child functions.
        ValtatiaGeneric.DataAdapterFactory.GetxConfigurationsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xConfigurationsFormDefinition() As FormDefinition
        Get
            ' Supplied by the owning work item through the typed property above.
            Return xConfigurationsWorkItem.xConfigurations
        End Get
    End Property
#End Region

End Class
End Namespace
