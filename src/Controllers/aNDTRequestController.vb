Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aNDTRequestController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aNDTRequestDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aNDTRequestDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aNDTRequestWorkItem() As aNDTRequestWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaNDTRequestDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aNDTRequestFormDefinition() As FormDefinition
        Get
            Return aNDTRequestWorkItem.aNDTRequest
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaWeldsWeldID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aWeldsSelectionListWorkItem = WorkItem.Items.AddNew(Of aWeldsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaWeldsWeldID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aWeldsWorkItem = WorkItem.Items.AddNew(Of aWeldsWorkItem)()
        ValtatiaGeneric.DataAdapterFactory.GetaWeldsDataAdapter().Fill(wit.DataSet, fillByRow("WeldID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function
#End Region

End Class
End Namespace
