Option Strict On
Option Explicit On

Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.SmartParts


Namespace WorkItems
#Region "xSalutationSelectionListWorkItem"

''' <summary>
''' Selection list for xSalutation. Going by the parameter docs, filteredView is shown when showAll
''' is false and unfilteredView when it is true. The command set is optional.
''' </summary>
Public Class xSalutationSelectionListWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

#Region "   Constructors    "
#Region "       Overloads   "
	''' <summary>
    ''' Creates and initializes a new instance of xSalutationSelectionListWorkItem class.
    ''' </summary>
    Public Sub New()
        ' By default this uses a fresh xSalutationWorkWith control as the filtered view, no
        ' unfiltered view, and CRUD commands switched on.
        Me.New(New SmartParts.xSalutationWorkWith, True)
    End Sub

    ''' <summary>
    ''' Creates and initializes a new instance of xSalutationSelectionListWorkItem class.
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
    ''' Creates and initializes a new instance of xSalutationSelectionListWorkItem class.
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
            ' Relationships groups and the xContacts related-table entry. The shortcut keys
            ' (Insert, Delete, F5, F6, Ctrl+P) and the permission names match the xSalutation
            ' work-with item, so change both together. The xContacts entry is gated on
            ' xContacts.Select, a right on the related table.
            Me.UICommandDefinitionContainer.Add( _
         New Deklarit.Practices.CompositeUI.UICommandDefinition() _
            {New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.View,  Nothing, "xSalutation.Select;!xSalutation.Update"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Insert,  System.Windows.Forms.Keys.Insert, "xSalutation.Insert"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Update,  Nothing, "xSalutation.Update"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Delete,  System.Windows.Forms.Keys.Delete, "xSalutation.Delete"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Copy,  Nothing, "xSalutation.Insert"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad,  System.Windows.Forms.Keys.F5, "xSalutation.Select"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll,  System.Windows.Forms.Keys.F6, "xSalutation.Select"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Print,  System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P, "xSalutation.Select"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False, True), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel,  Nothing, "xSalutation.Select"), _
			  New Deklarit.Practices.CompositeUI.UICommandDefinition("xContacts", "xContacts", Me.Site & ".Relationships", Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable,  Nothing, "xContacts.Select"), _
			 New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False, True)})
        End If
    End Sub
#End Region

End Class
#End Region

End Namespace
