' Builds the work-with work item for contact-user links on the generic base typed to the
' aContactUserLnkWorkWith smart part. The entity name goes to the base constructor, and then one
' array of command definitions is registered. A Tasks group is added directly under Me.Site. The
' task commands use the Me.Site & ".Tasks" path, while ExportExcel sits beneath the .Export path
' whose name matches the Export group.
Imports System.Windows.Forms
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class aContactUserLnkWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aContactUserLnkWorkWith)

    Public Sub New()
        MyBase.New("aContactUserLnk")
        ' Types are fully qualified here, but the entries match the imported-name form used
        ' elsewhere. The last argument of each entry is its permission string: Copy needs Insert,
        ' Refresh, FillAll, Print and ExportExcel need Select, and View pairs Select with a
        ' '!'-prefixed Update. Keys.Control Or Keys.P combines the Control modifier flag with the
        ' P key code into Ctrl+P. Insert and Delete are bound to their keyboard keys, and F5 and
        ' F6 to Refresh and FillAll. Export and Relationships take the overload with two Booleans
        ' instead of an image, shortcut and permission.
        Me.UICommandDefinitionContainer.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() _
                                           {New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", Resources.Tasks, Me.Site, True), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Me.Site & ".Tasks", Resources.toolView, Nothing, "aContactUserLnk.Select;!aContactUserLnk.Update"), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Me.Site & ".Tasks", Resources.toolNew, Keys.Insert, "aContactUserLnk.Insert"), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Me.Site & ".Tasks", Resources.toolEdit, Nothing, "aContactUserLnk.Update"), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Me.Site & ".Tasks", Resources.toolDelete, Keys.Delete, "aContactUserLnk.Delete"), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Me.Site & ".Tasks", Resources.toolCopy, Nothing, "aContactUserLnk.Insert"), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Me.Site & ".Tasks", Resources.toolRefresh, Keys.F5, "aContactUserLnk.Select"), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Me.Site & ".Tasks", Resources.toolLoadAll, Keys.F6, "aContactUserLnk.Select"), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Me.Site & ".Tasks", Resources.toolPrint, Keys.Control Or Keys.P, "aContactUserLnk.Select"), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Me.Site, False, True), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Resources.toolExportExcel, Me.Site & ".Export", Resources.toolExcel, Nothing, "aContactUserLnk.Select"), _
                                            New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Me.Site, False, True)
                                        })


    End Sub

End Class
End Namespace
