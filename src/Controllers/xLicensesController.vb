Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xLicensesController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Backed by State under "InstanceDataSet" instead of a field, so the getter, the setter and
    ''' DoUpdate share the instance stored there last.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.xLicensesDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xLicensesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    ''' <summary>
    ''' Implicit conversion of the base WorkItem, which throws at run time if the work item is of
    ''' another type.
    ''' </summary>
    Public ReadOnly Property xLicensesWorkItem() As xLicensesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Takes a fresh adapter per call and writes back the pending changes of the data set read
        ' from State.
        ValtatiaGeneric.DataAdapterFactory.GetxLicensesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xLicensesFormDefinition() As FormDefinition
        Get
            Return xLicensesWorkItem.xLicenses
        End Get
    End Property
#End Region

End Class
End Namespace
