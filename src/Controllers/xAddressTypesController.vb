Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xAddressTypesController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' The data set sits in State under "InstanceDataSet"; DoUpdate saves exactly the instance
    ''' stored here.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.xAddressTypesDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xAddressTypesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property xAddressTypesWorkItem() As xAddressTypesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Writes the pending changes of the stored address types data set through its adapter.
    ''' </summary>
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetxAddressTypesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xAddressTypesFormDefinition() As FormDefinition
        Get
            Return xAddressTypesWorkItem.xAddressTypes
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewxAddresses(ByVal row As DataRow)
        ' Opens a new address form in AddNewLink mode with this address type row as parent; the
        ' result of Show is not read.
        Dim wit As xAddressesWorkItem = WorkItem.Items.AddNew(Of xAddressesWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewxAddresses(ByVal row As DataRow)
        Dim wit As xAddressesSelectionListWorkItem = WorkItem.Items.AddNew(Of xAddressesSelectionListWorkItem)()
        ' Lists the addresses of this address type through FillByAddressTypeID; the fill method is
        ' a string the compiler doesn't check, and the row ShowModal returns is ignored.
        wit.ShowModal(False, "FillByAddressTypeID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
