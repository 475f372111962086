Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xLicenseServerController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' The instance sits in State under "InstanceDataSet", so the getter, the setter and DoUpdate
    ''' share whatever was stored last; nothing in this class creates it.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.xLicenseServerDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xLicenseServerDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    ''' <summary>
    ''' Converts the base WorkItem implicitly, so this throws at run time if the work item is not an
    ''' xLicenseServerWorkItem.
    ''' </summary>
    Public ReadOnly Property xLicenseServerWorkItem() As xLicenseServerWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Gets a new adapter on every call and writes back the pending changes of the data set
        ' held in State.
        ValtatiaGeneric.DataAdapterFactory.GetxLicenseServerDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xLicenseServerFormDefinition() As FormDefinition
        Get
            Return xLicenseServerWorkItem.xLicenseServer
        End Get
    End Property
#End Region

End Class
End Namespace
