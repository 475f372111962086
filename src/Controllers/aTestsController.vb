Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for a test. It saves the test's data set, picks or views its test type, and
''' opens the test's job tests and spool tests as new linked records or modal lists.
''' </summary>
Public Class aTestsController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Stored under the State key "InstanceDataSet", which DoUpdate reads back when saving.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aTestsDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aTestsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    ''' <summary>
    ''' Implicit narrowing of the base WorkItem; throws InvalidCastException in another kind of work
    ''' item.
    ''' </summary>
    Public ReadOnly Property aTestsWorkItem() As aTestsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaTestsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aTestsFormDefinition() As FormDefinition
        Get
            Return aTestsWorkItem.aTests
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaTestTypesTestTypeID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        ' The picker is added under this controller's work item and lives only until Terminate in
        ' this same call.
        Dim wit As aTestTypesSelectionListWorkItem = WorkItem.Items.AddNew(Of aTestTypesSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaTestTypesTestTypeID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aTestTypesWorkItem = WorkItem.Items.AddNew(Of aTestTypesWorkItem)()
        ' Fills the dialog with the test type whose key is fillByRow's TestTypeID; a row without
        ' that column makes the indexer throw ArgumentException.
        ValtatiaGeneric.DataAdapterFactory.GetaTestTypesDataAdapter().Fill(wit.DataSet, fillByRow("TestTypeID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' Read from the dialog's data set before its work item is terminated.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaJobTests(ByVal row As DataRow)
        Dim wit As aJobTestsWorkItem = WorkItem.Items.AddNew(Of aJobTestsWorkItem)()
        ' Starts a new job test linked to row, this test.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaJobTests(ByVal row As DataRow)
        Dim wit As aJobTestsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobTestsSelectionListWorkItem)()
        ' Shows this test's job tests, filled by FillByTestID, and discards the return value.
        wit.ShowModal(False, "FillByTestID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaSpoolTests(ByVal row As DataRow)
        Dim wit As aSpoolTestsWorkItem = WorkItem.Items.AddNew(Of aSpoolTestsWorkItem)()
        ' Same linked add as NewaJobTests, for a spool test.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaSpoolTests(ByVal row As DataRow)
        Dim wit As aSpoolTestsSelectionListWorkItem = WorkItem.Items.AddNew(Of aSpoolTestsSelectionListWorkItem)()
        ' Here the spool-test list is filled by test, where aSpoolsController fills the same list
        ' by spool.
        wit.ShowModal(False, "FillByTestID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
