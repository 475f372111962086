Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for a quote-template record: the data set is kept in State, the form definition
''' is taken from the work item's aQuoteTemplates, and DoUpdate saves.
''' </summary>
Public Class aQuoteTemplatesController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aQuoteTemplatesDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aQuoteTemplatesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aQuoteTemplatesWorkItem() As aQuoteTemplatesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Saves the pending changes of the State-held data set through the quote-templates
        ' adapter, so the DataSet property has to be set first.
        ValtatiaGeneric.DataAdapterFactory.GetaQuoteTemplatesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aQuoteTemplatesFormDefinition() As FormDefinition
        Get
            Return aQuoteTemplatesWorkItem.aQuoteTemplates
        End Get
    End Property
#End Region

End Class
End Namespace
