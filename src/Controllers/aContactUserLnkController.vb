Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for contact-to-user link records. It keeps the edited DataSet in the base State,
''' saves it through the factory adapter, and opens contact and user pickers or viewers as
''' short-lived child work items.
''' </summary>
Public Class aContactUserLnkController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' The getter and setter share the "InstanceDataSet" State key, so the DataSet lives in
    ''' controller state rather than in a field. Changing the key in only one accessor would make
    ''' the getter miss what the setter stored.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aContactUserLnkDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aContactUserLnkDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aContactUserLnkWorkItem() As aContactUserLnkWorkItem
        Get
            ' Returns the base WorkItem as this form's own work item type, so members such as
            ' aContactUserLnk can be reached without a cast.
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' As an override, this runs when the base class calls it, and the adapter is given the
        ' whole DataSet currently held in State.
        ValtatiaGeneric.DataAdapterFactory.GetaContactUserLnkDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aContactUserLnkFormDefinition() As FormDefinition
        Get
            Return aContactUserLnkWorkItem.aContactUserLnk
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectxContactsContactID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xContactsSelectionListWorkItem = WorkItem.Items.AddNew(Of xContactsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        ' Reactivating here, after Terminate, makes the link form's work item the active one again
        ' once the picker is gone.
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowxContactsContactID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xContactsWorkItem = WorkItem.Items.AddNew(Of xContactsWorkItem)()
        ' fillByRow must have a ContactID column, because its value is the key the adapter uses to
        ' fill the viewer's DataSet.
        ValtatiaGeneric.DataAdapterFactory.GetxContactsDataAdapter().Fill(wit.DataSet, fillByRow("ContactID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' Rows(0) assumes the fill above loaded a record for that key.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function SelectxUsersUserID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        ' This follows the same picker flow as for contacts, using the user selection list.
        Dim wit As xUsersSelectionListWorkItem = WorkItem.Items.AddNew(Of xUsersSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowxUsersUserID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xUsersWorkItem = WorkItem.Items.AddNew(Of xUsersWorkItem)()
        ' Loads the user viewer by the UserID held in fillByRow, then shows it in ViewDialog mode.
        ValtatiaGeneric.DataAdapterFactory.GetxUsersDataAdapter().Fill(wit.DataSet, fillByRow("UserID"))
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
