Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aWeldsController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Kept in State under "InstanceDataSet"; the getter hands back whatever object is stored
    ''' there, converted to the typed data set.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aWeldsDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aWeldsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    ''' <summary>
    ''' Returns the base WorkItem converted to aWeldsWorkItem, so the controller must be attached to
    ''' that kind of work item or the conversion fails.
    ''' </summary>
    Public ReadOnly Property aWeldsWorkItem() As aWeldsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Saves the stored data set through the aWelds adapter; the adapter is fetched from the
    ''' factory on each call rather than kept.
    ''' </summary>
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaWeldsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aWeldsFormDefinition() As FormDefinition
        Get
            Return aWeldsWorkItem.aWelds
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaSpoolsSpoolID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aSpoolsSelectionListWorkItem = WorkItem.Items.AddNew(Of aSpoolsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        ' Activate comes after Terminate, so this work item is active again once the selection
        ' list is gone.
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' Same pattern for weld types: fillMethod and fillByRow are passed through unchanged, so the
    ''' caller decides how the list is filled.
    ''' </summary>
    Public Function SelectaWeldTypesWeldTypeID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aWeldTypesSelectionListWorkItem = WorkItem.Items.AddNew(Of aWeldTypesSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaNDTRequest(ByVal row As DataRow)
        Dim wit As aNDTRequestWorkItem = WorkItem.Items.AddNew(Of aNDTRequestWorkItem)()
        ' Opens an NDT request form in AddNewLink mode for the weld in row; the dialog result is
        ' not read and nothing is returned.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaNDTRequest(ByVal row As DataRow)
        Dim wit As aNDTRequestSelectionListWorkItem = WorkItem.Items.AddNew(Of aNDTRequestSelectionListWorkItem)()
        ' Lists the NDT requests of this weld through the FillByWeldID fill method with row as its
        ' argument, and the list is terminated as soon as ShowModal returns.
        wit.ShowModal(False, "FillByWeldID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaWeldEmployeeLink(ByVal row As DataRow)
        ' Same AddNewLink pattern for employee links; each call creates and terminates its own
        ' work item, so nothing carries over between calls.
        Dim wit As aWeldEmployeeLinkWorkItem = WorkItem.Items.AddNew(Of aWeldEmployeeLinkWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaWeldEmployeeLink(ByVal row As DataRow)
        Dim wit As aWeldEmployeeLinkSelectionListWorkItem = WorkItem.Items.AddNew(Of aWeldEmployeeLinkSelectionListWorkItem)()
        wit.ShowModal(False, "FillByWeldID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaWeldTests(ByVal row As DataRow)
        Dim wit As aWeldTestsWorkItem = WorkItem.Items.AddNew(Of aWeldTestsWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaWeldTests(ByVal row As DataRow)
        ' All three View methods here use FillByWeldID, so every child list is filled from the
        ' same weld row.
        Dim wit As aWeldTestsSelectionListWorkItem = WorkItem.Items.AddNew(Of aWeldTestsSelectionListWorkItem)()
        wit.ShowModal(False, "FillByWeldID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
