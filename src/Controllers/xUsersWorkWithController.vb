' Backs a work-with view of users by loading a users data set for one user key and by opening a
' linked error-log view for the selected row. Fill converts the "UserID" entry to Long for the
' users adapter. The "xErrorLogging" command finds or creates a single error-log work-with work
' item in the parent and shows it in the "main" workspace.
Imports System
Imports System.Collections.Generic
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
	Public Class xUsersWorkWithController
		Inherits Deklarit.Practices.CompositeUI.Controllers.WorkWithControllerBase(Of NetAdvantage.WorkItems.xUsersWorkItem, ValtatiaGeneric.xUsersDataSet)

		Public KeysRow As ValtatiaGeneric.xUsersDataSet.xUsersRow

		Public Overrides Sub Fill(ByVal dataSet As System.Data.DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
			' CLng throws if the "UserID" value is DBNull or not numeric, so the entry must hold a
			' real key.
			DataAdapterFactory.GetxUsersDataAdapter.Fill(CType(dataSet, ValtatiaGeneric.xUsersDataSet), CLng(row("UserID")))
		End Sub

		<Deklarit.Practices.CompositeUI.LocalCommandHandler("xErrorLogging")> _
		Public Sub ShowxErrorLogging(ByVal sender As System.Object, ByVal e As System.EventArgs)
			' Without a selected row the command is ignored.
			If Not CurrentRow Is Nothing Then
				' A fixed ID in the parent's items means repeated commands reuse one error-log
				' view rather than adding a new one each time.
				Dim wit As NetAdvantage.WorkItems.xErrorLoggingWorkWithWorkItem = WorkItem.Parent.Items.Get(Of NetAdvantage.WorkItems.xErrorLoggingWorkWithWorkItem)("ValtatiaGeneric.xErrorLoggingFillByUserID")
				If wit Is Nothing Then
					wit = WorkItem.Parent.Items.AddNew(Of NetAdvantage.WorkItems.xErrorLoggingWorkWithWorkItem)("ValtatiaGeneric.xErrorLoggingFillByUserID")
				End If

				' Passing "FillByUserID" with the current row makes the error-log list load only
				' this user's entries.
				wit.Show(WorkItem.Workspaces("main"), "FillByUserID", CurrentRow)
			End If
		End Sub
	End Class
End Namespace
