' Backs the invoices form. The typed dataset is kept in the controller State under
' "InstanceDataSet", and the owning work item is exposed as its concrete type. DoUpdate hands the
' stored dataset to the invoices adapter to persist it.
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aInvoicesController
	Inherits FormControllerBase

#Region " Constructors "
#End Region

	''' <summary>
	''' Getter and setter share one State key, so DoUpdate saves exactly the dataset last assigned
	''' here.
	''' </summary>
	Public Property DataSet() As ValtatiaGeneric.aInvoicesDataSet
		Get
			Return CType(Me.State("InstanceDataSet"), ValtatiaGeneric.aInvoicesDataSet)
		End Get
		Set(ByVal value As ValtatiaGeneric.aInvoicesDataSet)
			Me.State("InstanceDataSet") = value
		End Set
	End Property

	''' <summary>
	''' The cast throws if the controller's WorkItem is not an aInvoicesWorkItem.
	''' </summary>
	Public ReadOnly Property aInvoicesWorkItem() As aInvoicesWorkItem
		Get
			Return CType(Me.WorkItem, aInvoicesWorkItem)
		End Get
	End Property

#Region " Public Methods "
	
	Public Overrides Sub DoUpdate()
		ValtatiaGeneric.DataAdapterFactory.GetaInvoicesDataAdapter.Update(DataSet)
	End Sub

#End Region

	''' <summary>
	''' Read through aInvoicesWorkItem, so it shares that property's cast.
	''' </summary>
	Public ReadOnly Property aInvoicesFormDefinition() As FormDefinition
		Get
			Return aInvoicesWorkItem.aInvoices
		End Get
	End Property

End Class
End Namespace
