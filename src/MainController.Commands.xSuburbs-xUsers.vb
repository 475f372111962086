' Handles two commands, each opening a business-entity screen as a child work item of the
' controller's WorkItem. Each handler reuses the child stored under its key, creating it only on
' first use, then shows it in that child's "main" workspace.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Partial Public Class MainController
    Inherits Microsoft.Practices.CompositeUI.Controller


#Region "Business Entities Commands"
    <CommandHandler("ValtatiaGeneric.xSuburbsCommand")> _
    Public Sub xSuburbsCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim wiChild As xSuburbsWorkWithWorkItem = WorkItem.Items.Get(Of xSuburbsWorkWithWorkItem)("ValtatiaGeneric.xSuburbs")
        ' Get and AddNew use the same key, so later commands find and reuse this child rather than
        ' adding another.
        If wiChild Is Nothing Then
            wiChild = WorkItem.Items.AddNew(Of xSuburbsWorkWithWorkItem)("ValtatiaGeneric.xSuburbs")
        End If
        wiChild.Show(wiChild.Workspaces("main"))
    End Sub

    <CommandHandler("ValtatiaGeneric.xUsersCommand")> _
    Public Sub xUsersCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim wiChild As xUsersWorkWithWorkItem = WorkItem.Items.Get(Of xUsersWorkWithWorkItem)("ValtatiaGeneric.xUsers")
        ' Same key pairing as the suburbs handler.
        If wiChild Is Nothing Then
            wiChild = WorkItem.Items.AddNew(Of xUsersWorkWithWorkItem)("ValtatiaGeneric.xUsers")
        End If
        wiChild.Show(wiChild.Workspaces("main"))
    End Sub

#End Region

End Class
