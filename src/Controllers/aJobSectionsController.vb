Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aJobSectionsController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aJobSectionsDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aJobSectionsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aJobSectionsWorkItem() As aJobSectionsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaJobSectionsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aJobSectionsFormDefinition() As FormDefinition
        Get
            Return aJobSectionsWorkItem.aJobSections
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaJobsJobID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aJobsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaJobsJobID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aJobsWorkItem = WorkItem.Items.AddNew(Of aJobsWorkItem)()
        ValtatiaGeneric.DataAdapterFactory.GetaJobsDataAdapter().Fill(wit.DataSet, fillByRow("JobID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaQuotes(ByVal row As DataRow)
        Dim wit As aQuotesWorkItem = WorkItem.Items.AddNew(Of aQuotesWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaQuotes(ByVal row As DataRow)
        Dim wit As aQuotesSelectionListWorkItem = WorkItem.Items.AddNew(Of aQuotesSelectionListWorkItem)()
        wit.ShowModal(False, "FillByJobSectionID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
