Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for one spool-test record. The edited data set lives in the controller's State,
''' DoUpdate writes it back through the adapter from DataAdapterFactory, and the Select/Show
''' functions open related records in child work items that are terminated before control returns.
''' </summary>
Public Class aSpoolTestsController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Stored in State under "InstanceDataSet" instead of a field, so the getter, the setter and
    ''' DoUpdate all use that one key.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aSpoolTestsDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aSpoolTestsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    ''' <summary>
    ''' Returns the base WorkItem as its concrete type; the implicit conversion throws
    ''' InvalidCastException if the controller sits in another kind of work item.
    ''' </summary>
    Public ReadOnly Property aSpoolTestsWorkItem() As aSpoolTestsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Sends the pending row changes of DataSet to the store, so DataSet must have been assigned
    ''' first.
    ''' </summary>
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaSpoolTestsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aSpoolTestsFormDefinition() As FormDefinition
        Get
            Return aSpoolTestsWorkItem.aSpoolTests
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaSpoolsSpoolID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aSpoolsSelectionListWorkItem = WorkItem.Items.AddNew(Of aSpoolsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        ' Terminate comes before Activate so the list's work item is gone when this controller's
        ' work item takes focus back.
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaSpoolsSpoolID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aSpoolsWorkItem = WorkItem.Items.AddNew(Of aSpoolsWorkItem)()
        ' Before the form opens, the dialog's data set is filled with the record whose key equals
        ' fillByRow's SpoolID, so the dialog shows that one record.
        ValtatiaGeneric.DataAdapterFactory.GetaSpoolsDataAdapter().Fill(wit.DataSet, fillByRow("SpoolID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' Reads the first row of the root table before Terminate; if the fill found nothing,
            ' Rows(0) throws IndexOutOfRangeException.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' This is the same modal pick as SelectaSpoolsSpoolID, over the tests list, with fillMethod
    ''' and fillByRow passed straight to ShowModal.
    ''' </summary>
    Public Function SelectaTestsTestID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aTestsSelectionListWorkItem = WorkItem.Items.AddNew(Of aTestsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowaTestsTestID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aTestsWorkItem = WorkItem.Items.AddNew(Of aTestsWorkItem)()
        ValtatiaGeneric.DataAdapterFactory.GetaTestsDataAdapter().Fill(wit.DataSet, fillByRow("TestID"))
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
