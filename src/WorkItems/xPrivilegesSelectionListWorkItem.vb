Option Strict On
Option Explicit On

Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.SmartParts


Namespace WorkItems
#Region "xPrivilegesSelectionListWorkItem"

''' <summary>
''' Selection list for xPrivileges. Going by the parameter docs, filteredView is shown when showAll
''' is false and unfilteredView when it is true. The command set is optional.
''' </summary>
Public Class xPrivilegesSelectionListWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

#Region "   Constructors    "
#Region "       Overloads   "
	''' <summary>
    ''' Creates and initializes a new instance of xPrivilegesSelectionListWorkItem class.
    ''' </summary>
    Public Sub New()
        ' By default this uses a fresh xPrivilegesWorkWith control as the filtered view, no
        ' unfiltered view, and CRUD commands switched on.
        Me.New(New SmartParts.xPrivilegesWorkWith, True)
    End Sub

    ''' <summary>
    ''' Creates and initializes a new instance of xPrivilegesSelectionListWorkItem class.
    ''' </summary>
    ''' <param name="filteredView">              The user control to be shown by this work item when work item's showAll=false.</param>
    ''' <param name="addCRUDCommands">           Flag which determines whether CRUD commands should be added to the local <see cref="UICommandDefinitionContainer">UICommandDefinitionContainer</see>.</param>
    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, _
                   ByVal addCRUDCommands As Boolean)
        ' Passes Nothing as the unfiltered view, so only the filtered control is supplied to the
        ' base.
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

#End Region

	''' <summary>
    ''' Creates and initializes a new instance of xPrivilegesSelectionListWorkItem class.
    ''' </summary>
    ''' <param name="filteredView">              The user control to be shown by this work item when work item's showAll=false.</param>
    ''' <param name="unfilteredView">            The user control to be shown by this work item when work item's showAll=true.</param>
    ''' <param name="addCRUDCommands">           Whether CRUD commands should be added to the local <see cref="UICommandDefinitionContainer">UICommandDefinitionContainer</see>.</param>
    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, _
                   ByVal unfilteredView As System.Windows.Forms.Control, _
                   ByVal addCrudCommands As Boolean)
        ' The base constructor runs first. Me.Site, which every site string below is built from,
        ' is read only after it.
        MyBase.New(filteredView, unfilteredView)

        ' Defines the local commands.
        If addCrudCommands Then
            ' With addCrudCommands False nothing is added at all, including the Export and
            ' Relationships groups and the xUsers related-table entry. The shortcut keys (Insert,
            ' Delete, F5, F6, Ctrl+P) and the permission names match the xPrivileges work-with
            ' item, so change both together. The xUsers entry is gated on xUsers.Select, a right
            ' on the related table.
            Me.UICommandDefinitionContainer.Add( _
         New Deklarit.Practices.CompositeUI.UICommandDefinition() _
            {New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.View,  Nothing, "xPrivileges.Select;!xPrivileges.Update"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Insert,  System.Windows.Forms.Keys.Insert, "xPrivileges.Insert"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Update,  Nothing, "xPrivileges.Update"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Delete,  System.Windows.Forms.Keys.Delete, "xPrivileges.Delete"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Copy,  Nothing, "xPrivileges.Insert"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad,  System.Windows.Forms.Keys.F5, "xPrivileges.Select"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll,  System.Windows.Forms.Keys.F6, "xPrivileges.Select"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Print,  System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P, "xPrivileges.Select"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False, True), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel,  Nothing, "xPrivileges.Select"), _
			  New Deklarit.Practices.CompositeUI.UICommandDefinition("xUsers", "xUsers", Me.Site & ".Relationships", Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable,  Nothing, "xUsers.Select"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False, True)})
        End If
    End Sub
#End Region

End Class
#End Region

End Namespace
