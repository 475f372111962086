' Form controller for one construction code record. Its typed dataset sits in State under
' "InstanceDataSet", and DoUpdate saves it through the construction codes adapter. NewaJobs shows
' a new aJobs work item's root form in AddNewLink mode and then terminates that work item.
' ViewaJobs shows a jobs selection list with the "FillByConstructionCodeID" filter. Both methods
' reactivate this WorkItem afterwards.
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
Public Class aConstructionCodesController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Shadows Property DataSet() As ValtatiaGeneric.aConstructionCodesDataSet
        Get
            ' The stored Object is converted implicitly under Option Strict Off, so a value of
            ' another type throws when read.
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aConstructionCodesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aConstructionCodesWorkItem() As aConstructionCodesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaConstructionCodesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aConstructionCodesFormDefinition() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return aConstructionCodesWorkItem.aConstructionCodes
        End Get
    End Property
#End Region
#Region "New_ChildForm Functions"
    Public Sub NewaJobs(ByVal row As DataRow)
        Dim aJobsWorkItem As aJobsWorkItem = WorkItem.Items.AddNew(Of aJobsWorkItem)
        aJobsWorkItem.RootForm.Show(Deklarit.Practices.CompositeUI.DeklaritMode.AddNewLink, row)
        aJobsWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region
#Region "View_ChildForm Functions"
    Public Sub ViewaJobs(ByVal row As DataRow)
        Dim aJobsWorkItem As aJobsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobsSelectionListWorkItem)
        ' Uses the same filter name as aConstructionCodesWorkWithController.ShowaJobs and passes
        ' the row the caller supplied.
        aJobsWorkItem.ShowModal(False, "FillByConstructionCodeID", row)
        aJobsWorkItem.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class

End Namespace
