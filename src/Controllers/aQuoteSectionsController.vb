Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for a quote-section record: it saves its data set through the quote-sections
''' adapter and opens quote forms and quote lists linked to a given section row.
''' </summary>
Public Class aQuoteSectionsController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aQuoteSectionsDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aQuoteSectionsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aQuoteSectionsWorkItem() As aQuoteSectionsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaQuoteSectionsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aQuoteSectionsFormDefinition() As FormDefinition
        Get
            Return aQuoteSectionsWorkItem.aQuoteSections
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaQuotes(ByVal row As DataRow)
        ' A new quotes work item is made per call and shown in AddNewLink mode with row; it is
        ' then terminated, and this work item is activated again.
        Dim wit As aQuotesWorkItem = WorkItem.Items.AddNew(Of aQuotesWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaQuotes(ByVal row As DataRow)
        Dim wit As aQuotesSelectionListWorkItem = WorkItem.Items.AddNew(Of aQuotesSelectionListWorkItem)()
        ' The result of ShowModal is dropped; the list is filled with "FillByQuoteSectionID" from
        ' row, and False is passed where the select functions in other controllers pass True.
        wit.ShowModal(False, "FillByQuoteSectionID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
