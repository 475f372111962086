' Registers the toolbar and menu commands for the xSalutation work-with screen. The constructor
' passes the name "xSalutation" to WorkWithWorkItemBase, then adds one array of command
' definitions to the inherited UICommandDefinitionContainer. The third argument of each entry is a
' path built from Me.Site, so the entries form a tree: group entries sit at Me.Site, and their
' children sit at Me.Site followed by ".Tasks", ".Export" or ".Relationships". Each task entry
' pairs a DeklaritCommands value with an optional shortcut key and a permission string for
' xSalutation, or for xContacts in the related-table entry.
Option Strict On
Option Explicit On

Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.SmartParts

Namespace WorkItems
#Region "xSalutationWorkWithWorkItem"
''' <summary>
''' Declares no members of its own, so its behaviour comes from the base class, typed on
''' xSalutationWorkWith, plus the commands the constructor registers.
''' </summary>
Public Class xSalutationWorkWithWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of xSalutationWorkWith)

#Region "   Constructors    "
	''' <summary>
    ''' xSalutationWorkWithWorkItem's constructor.
    ''' </summary>
    Public Sub New()
        ' Me.Site is read only after this base call, so every path below depends on what the base
        ' sets up. For example, if Me.Site were S, Refresh would sit at S.Tasks with F5 as its
        ' key. Copy reuses the Insert permission. View's string joins xSalutation.Select and
        ' !xSalutation.Update with a semicolon. Print's shortcut is Control Or P, combined into
        ' one Keys value. Export and Relationships have no DeklaritCommands value and are the
        ' parents named in the paths of ExportExcel and xContacts.
        MyBase.New("xSalutation")

        ' Defines the Workwith level functions.
        Me.UICommandDefinitionContainer.Add( _
     New Deklarit.Practices.CompositeUI.UICommandDefinition() _
        {New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Me.Site, True), _
		 New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.View,  Nothing, "xSalutation.Select;!xSalutation.Update"), _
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
    End Sub
#End Region

End Class
#End Region

End Namespace
