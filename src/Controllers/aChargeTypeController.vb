' Form controller for one charge type record. It keeps the record's typed dataset in the base
' class State bag, and DoUpdate saves that dataset through the charge type adapter from
' DataAdapterFactory. It also opens related child forms in pairs. Each New* method adds a child
' work item under this controller's WorkItem, shows its root form in AddNewLink mode with the
' caller's row, then terminates the child and reactivates this WorkItem. Each View* method follows
' the same steps with a selection-list work item, opened through ShowModal with the
' "FillByChargeTypeID" filter.
Option Strict Off
Option Explicit On

Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Services
Imports NetAdvantage.UI.WinForms
Imports NetAdvantage.WorkItems
Imports System.Drawing
Imports System.Windows.Forms

Namespace Controllers
Public Class aChargeTypeController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' The value is kept under the "InstanceDataSet" key of State rather than in a field. Because
    ''' it is declared Shadows, code that holds the controller as a FormControllerBase does not see
    ''' this typed property. The getter relies on Option Strict Off to convert the stored Object
    ''' implicitly, so a stored value of another type throws InvalidCastException when read.
    ''' </summary>
    Public Shadows Property DataSet() As ValtatiaGeneric.aChargeTypeDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aChargeTypeDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    ''' <summary>
    ''' Returns the base WorkItem narrowed implicitly to aChargeTypeWorkItem; if the controller sits
    ''' on a work item of another type, reading this throws.
    ''' </summary>
    Public ReadOnly Property aChargeTypeWorkItem() As aChargeTypeWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Hands the dataset held in State to the charge type adapter's Update; if the setter was
        ' never called, the State lookup is what gets passed.
        ValtatiaGeneric.DataAdapterFactory.GetaChargeTypeDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aChargeTypeFormDefinition() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            ' Reads through aChargeTypeWorkItem, so it fails the same way that property does when
            ' the work item is of another type.
            Return aChargeTypeWorkItem.aChargeType
        End Get
    End Property
#End Region
#Region "New_ChildForm Functions"
    Public Sub NewaHydroHours(ByVal row As DataRow)
        ' AddNew runs on every call, so each call starts with a new child work item, and Terminate
        ' below ends it once Show returns.
        Dim aHydroHoursWorkItem As aHydroHoursWorkItem = WorkItem.Items.AddNew(Of aHydroHoursWorkItem)
        ' The row from the caller is handed to the child's root form unchanged, together with the
        ' AddNewLink mode.
        aHydroHoursWorkItem.RootForm.Show(Deklarit.Practices.CompositeUI.DeklaritMode.AddNewLink, row)
        aHydroHoursWorkItem.Terminate()
        ' Gives activation back to this controller's work item after the child has been
        ' terminated; every New* and View* method ends with these same two steps.
        WorkItem.Activate()
    End Sub
#End Region
#Region "View_ChildForm Functions"
    Public Sub ViewaHydroHours(ByVal row As DataRow)
        Dim aHydroHoursWorkItem As aHydroHoursSelectionListWorkItem = WorkItem.Items.AddNew(Of aHydroHoursSelectionListWorkItem)
        ' False and the filter name go to the selection list together with the row;
        ' aChargeTypeWorkWithController.ShowaHydroHours passes the same "FillByChargeTypeID" name.
        aHydroHoursWorkItem.ShowModal(False, "FillByChargeTypeID", row)
        aHydroHoursWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "New_ChildForm Functions"
    Public Sub NewaHydroSummary(ByVal row As DataRow)
        Dim aHydroSummaryWorkItem As aHydroSummaryWorkItem = WorkItem.Items.AddNew(Of aHydroSummaryWorkItem)
        aHydroSummaryWorkItem.RootForm.Show(Deklarit.Practices.CompositeUI.DeklaritMode.AddNewLink, row)
        aHydroSummaryWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "View_ChildForm Functions"
    Public Sub ViewaHydroSummary(ByVal row As DataRow)
        Dim aHydroSummaryWorkItem As aHydroSummarySelectionListWorkItem = WorkItem.Items.AddNew(Of aHydroSummarySelectionListWorkItem)
        aHydroSummaryWorkItem.ShowModal(False, "FillByChargeTypeID", row)
        aHydroSummaryWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "New_ChildForm Functions"
    Public Sub NewaVariations(ByVal row As DataRow)
        Dim aVariationsWorkItem As aVariationsWorkItem = WorkItem.Items.AddNew(Of aVariationsWorkItem)
        aVariationsWorkItem.RootForm.Show(Deklarit.Practices.CompositeUI.DeklaritMode.AddNewLink, row)
        aVariationsWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "View_ChildForm Functions"
    Public Sub ViewaVariations(ByVal row As DataRow)
        Dim aVariationsWorkItem As aVariationsSelectionListWorkItem = WorkItem.Items.AddNew(Of aVariationsSelectionListWorkItem)
        aVariationsWorkItem.ShowModal(False, "FillByChargeTypeID", row)
        aVariationsWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "New_ChildForm Functions"
    Public Sub NewaVariationsSummary(ByVal row As DataRow)
        Dim aVariationsSummaryWorkItem As aVariationsSummaryWorkItem = WorkItem.Items.AddNew(Of aVariationsSummaryWorkItem)
        aVariationsSummaryWorkItem.RootForm.Show(Deklarit.Practices.CompositeUI.DeklaritMode.AddNewLink, row)
        aVariationsSummaryWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "View_ChildForm Functions"
    Public Sub ViewaVariationsSummary(ByVal row As DataRow)
        Dim aVariationsSummaryWorkItem As aVariationsSummarySelectionListWorkItem = WorkItem.Items.AddNew(Of aVariationsSummarySelectionListWorkItem)
        aVariationsSummaryWorkItem.ShowModal(False, "FillByChargeTypeID", row)
        aVariationsSummaryWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "New_ChildForm Functions"
    Public Sub NewaWorkHours(ByVal row As DataRow)
        Dim aWorkHoursWorkItem As aWorkHoursWorkItem = WorkItem.Items.AddNew(Of aWorkHoursWorkItem)
        aWorkHoursWorkItem.RootForm.Show(Deklarit.Practices.CompositeUI.DeklaritMode.AddNewLink, row)
        aWorkHoursWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "View_ChildForm Functions"
    Public Sub ViewaWorkHours(ByVal row As DataRow)
        Dim aWorkHoursWorkItem As aWorkHoursSelectionListWorkItem = WorkItem.Items.AddNew(Of aWorkHoursSelectionListWorkItem)
        aWorkHoursWorkItem.ShowModal(False, "FillByChargeTypeID", row)
        aWorkHoursWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "New_ChildForm Functions"
    Public Sub NewaWorkSummary(ByVal row As DataRow)
        Dim aWorkSummaryWorkItem As aWorkSummaryWorkItem = WorkItem.Items.AddNew(Of aWorkSummaryWorkItem)
        aWorkSummaryWorkItem.RootForm.Show(Deklarit.Practices.CompositeUI.DeklaritMode.AddNewLink, row)
        aWorkSummaryWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "View_ChildForm Functions"
    Public Sub ViewaWorkSummary(ByVal row As DataRow)
        Dim aWorkSummaryWorkItem As aWorkSummarySelectionListWorkItem = WorkItem.Items.AddNew(Of aWorkSummarySelectionListWorkItem)
        aWorkSummaryWorkItem.ShowModal(False, "FillByChargeTypeID", row)
        aWorkSummaryWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class

End Namespace
