' Drives a user edit form whose data set is kept in the work item State under "InstanceDataSet"
' and saved through the users data adapter on DoUpdate. Its helper methods each open a child work
' item for a related screen: picking or viewing a privilege, or adding or listing error log
' entries. Every helper follows the same order: create the child through WorkItem.Items.AddNew,
' show it modally, terminate it, then reactivate this work item so focus returns to the user form.
Imports System
Imports DeKlarit.Resources
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Services
Imports System.Data
Imports NetAdvantage.WorkItems

Namespace Controllers
	Public Class xUsersController
		Inherits Deklarit.Practices.CompositeUI.Controllers.FormControllerBase
		#Region "Properties"

		''' <summary>
		''' Kept in State rather than a field, so any code reading State("InstanceDataSet") sees the
		''' same instance; the getter returns Nothing until it is set.
		''' </summary>
		Public Property DataSet() As ValtatiaGeneric.xUsersDataSet
			Get
				Return CType(State("InstanceDataSet"), ValtatiaGeneric.xUsersDataSet)
			End Get
			Set(ByVal Value As ValtatiaGeneric.xUsersDataSet)
				State("InstanceDataSet") = Value
			End Set
		End Property

		''' <summary>
		''' The cast throws InvalidCastException if this controller is attached to a work item of
		''' another type.
		''' </summary>
		Public ReadOnly Property xUsersWorkItem() As NetAdvantage.WorkItems.xUsersWorkItem
			Get
				Return CType(WorkItem, NetAdvantage.WorkItems.xUsersWorkItem)
			End Get
		End Property

		#End Region

		#Region "Methods"

		Public Overrides Sub DoUpdate()
			' Writes the pending row changes of the State-held data set back through the users
			' adapter.
			DataAdapterFactory.GetxUsersDataAdapter.Update(DataSet)
		End Sub

		#End Region

		#Region "XpandFramework"

		Public ReadOnly Property xUsersFormDefinition() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
			Get
				Return xUsersWorkItem.xUsers
			End Get
		End Property

        ''' <summary>
        ''' A new selection list work item is created on every call; the row it returns is captured
        ''' before Terminate, so the caller still receives it after the list is disposed of.
        ''' </summary>
        Public Function SelectxPrivilegesPrivilegeID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
            Dim wit As NetAdvantage.WorkItems.xPrivilegesSelectionListWorkItem = WorkItem.Items.AddNew(Of NetAdvantage.WorkItems.xPrivilegesSelectionListWorkItem)()
            Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
            wit.Terminate()
            WorkItem.Activate()
            Return row
        End Function

        Public Function ShowxPrivilegesPrivilegeID(ByVal fillByRow As DataRow) As DataRow
            Dim wit As xPrivilegesWorkItem = WorkItem.Items.AddNew(Of xPrivilegesWorkItem)()
            ' The new work item's data set is filled with the single privilege named by the row's
            ' "PrivilegeID" before the dialog opens.
            DataAdapterFactory.GetxPrivilegesDataAdapter.Fill(wit.DataSet, fillByRow("PrivilegeID"))
            Dim row As DataRow = Nothing
            ' Only an OK result returns a row, the first row of the root table loaded above; any
            ' other result returns Nothing.
            If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
                row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
            End If
            wit.Terminate()
            WorkItem.Activate()
            Return row
        End Function

		Public Sub NewxErrorLogging(ByVal row As DataRow)
			Dim wit As xErrorLoggingWorkItem = WorkItem.Items.AddNew(Of xErrorLoggingWorkItem)()
			' The given row is passed to the add dialog, which opens in AddDialog mode.
			wit.RootForm.Show(Deklarit.Practices.CompositeUI.DeklaritMode.AddDialog, row)
			wit.Terminate()
			WorkItem.Activate()
		End Sub

		Public Sub ViewxErrorLogging(ByVal row As DataRow)
			Dim wit As xErrorLoggingSelectionListWorkItem = WorkItem.Items.AddNew(Of xErrorLoggingSelectionListWorkItem)()
			' The list is filled through "FillByUserID" with the given row; whatever ShowModal
			' returns is discarded.
			wit.ShowModal(False, "FillByUserID", row)
			wit.Terminate()
			WorkItem.Activate()
		End Sub

		#End Region
	End Class
End Namespace
