' Builds the list screen for aQuoteMaterials records on the generic work-with base, which is typed
' to the aQuoteMaterialsWorkWith view. The constructor passes the entity name to the base and then
' registers one array of command definitions that together form a small menu tree. Group entries
' (Tasks, Export, Relationships) sit at Site itself. Each action sits under a child path made by
' appending a group name to Site, and carries a framework command, an optional shortcut and a
' permission string naming an aQuoteMaterials right.
Imports System.Data
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WinForms
Imports DeklaritLibrary.FormEventArgs
Imports DeklaritLibrary.FormEventEnums
Imports DeklaritLibrary.WinForms
Imports NetAdvantage.SmartParts
Imports NetAdvantage.Resources

Namespace WorkItems
Public Class aQuoteMaterialsWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of aQuoteMaterialsWorkWith)

    Public Sub New()
        ' Base construction finishes before the array below reads Site, so the child paths are
        ' built from the value the base has already set up.
        MyBase.New("aQuoteMaterials")

        ' View needs Select and also carries an Update entry prefixed with '!', which no other
        ' action here has. Copy uses the Insert permission rather than one of its own. The
        ' shortcuts are the Insert and Delete keys, F5 for Refresh and F6 for FillAll, and
        ' Keys.Control Or Keys.P, which combines the Ctrl modifier flag with P for Print.
        ' ExportExcel is the only action placed under Site & '.Export' instead of Site & '.Tasks'.
        UICommandDefinitionContainer.Add(New UICommandDefinition() { _
            New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True), _
            New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, String.Concat(Site, ".Tasks"), DeklaritCommands.View, Nothing, "aQuoteMaterials.Select;!aQuoteMaterials.Update"), _
            New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, String.Concat(Site, ".Tasks"), DeklaritCommands.Insert, Keys.Insert, "aQuoteMaterials.Insert"), _
            New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, String.Concat(Site, ".Tasks"), DeklaritCommands.Update, Nothing, "aQuoteMaterials.Update"), _
            New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, String.Concat(Site, ".Tasks"), DeklaritCommands.Delete, Keys.Delete, "aQuoteMaterials.Delete"), _
            New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, String.Concat(Site, ".Tasks"), DeklaritCommands.Copy, Nothing, "aQuoteMaterials.Insert"), _
            New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, String.Concat(Site, ".Tasks"), DeklaritCommands.ReLoad, Keys.F5, "aQuoteMaterials.Select"), _
            New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, String.Concat(Site, ".Tasks"), DeklaritCommands.FillAll, Keys.F6, "aQuoteMaterials.Select"), _
            New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, String.Concat(Site, ".Tasks"), DeklaritCommands.Print, Keys.Control Or Keys.P, "aQuoteMaterials.Select"), _
            New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.None), _
            New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, String.Concat(Site, ".Export"), DeklaritCommands.ExportToExcel, Nothing, "aQuoteMaterials.Select"), _
            New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.None) _
        })

    End Sub
End Class
End Namespace
