Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xDefaultsController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.xDefaultsDataSet
        Get
            ' Stored in State under InstanceDataSet; the setter writes that key and DoUpdate reads
            ' it.
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xDefaultsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property xDefaultsWorkItem() As xDefaultsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Saves pending changes of the stored dataset through the xDefaults adapter; this
        ' controller offers no lookup or child functions.
        ValtatiaGeneric.DataAdapterFactory.GetxDefaultsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xDefaultsFormDefinition() As FormDefinition
        Get
            ' Taken from the owning work item through the typed property above.
            Return xDefaultsWorkItem.xDefaults
        End Get
    End Property
#End Region

End Class
End Namespace
