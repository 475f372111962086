' Backs the equipment form. The typed dataset is kept in the controller State under
' "InstanceDataSet", and the owning work item is exposed as its concrete type. DoUpdate hands the
' stored dataset to the equipment adapter to persist it.
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aEquipmentController
	Inherits FormControllerBase

#Region " Constructors "
#End Region

	''' <summary>
	''' Getter and setter share one State key, so DoUpdate saves exactly the dataset last assigned
	''' here.
	''' </summary>
	Public Property DataSet() As ValtatiaGeneric.aEquipmentDataSet
		Get
			Return CType(Me.State("InstanceDataSet"), ValtatiaGeneric.aEquipmentDataSet)
		End Get
		Set(ByVal value As ValtatiaGeneric.aEquipmentDataSet)
			Me.State("InstanceDataSet") = value
		End Set
	End Property

	''' <summary>
	''' The cast throws if the controller's WorkItem is not an aEquipmentWorkItem.
	''' </summary>
	Public ReadOnly Property aEquipmentWorkItem() As aEquipmentWorkItem
		Get
			Return CType(Me.WorkItem, aEquipmentWorkItem)
		End Get
	End Property

#Region " Public Methods "
	
	Public Overrides Sub DoUpdate()
		ValtatiaGeneric.DataAdapterFactory.GetaEquipmentDataAdapter.Update(DataSet)
	End Sub

#End Region

	''' <summary>
	''' Read through aEquipmentWorkItem, so it shares that property's cast.
	''' </summary>
	Public ReadOnly Property aEquipmentFormDefinition() As FormDefinition
		Get
			Return aEquipmentWorkItem.aEquipment
		End Get
	End Property

End Class
End Namespace
