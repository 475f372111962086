Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts
Imports DeKlarit.Resources

Namespace WorkItems

#Region "aPartsWorkWithWorkItem"
''' <summary>
''' List screen for parts, with relationship commands to inventory, job, order and quote records.
''' </summary>
Public Class aPartsWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of aPartsWorkWith)

    Public Sub New()
        ' Every permission name below starts with "aParts", so keep them matched to this name.
        MyBase.New("aParts")

        ' The Tasks, Export and Relationships group entries give the path suffixes their children
        ' use. The four relationship commands share position 11 and each is gated by Select on its
        ' own target.
        UICommandDefinitionContainer.Add(New UICommandDefinition() { _
            New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
            New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", 15, Nothing, "aParts.Select;!aParts.Update"), _
            New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", 0, Keys.Insert, "aParts.Insert"), _
            New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", 1, Nothing, "aParts.Update"), _
            New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", 2, Keys.Delete, "aParts.Delete"), _
            New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", 12, Nothing, "aParts.Insert"), _
            New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", 3, Keys.F5, "aParts.Select"), _
            New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", 9, Keys.F6, "aParts.Select"), _
            New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", 5, Keys.P Or Keys.Control, "aParts.Select"), _
            New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
            New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", 8, Nothing, "aParts.Select"), _
            New UICommandDefinition("aInventory", "aInventory", Site & ".Relationships", 11, Nothing, "aInventory.Select"), _
            New UICommandDefinition("aJobParts", "aJobParts", Site & ".Relationships", 11, Nothing, "aJobParts.Select"), _
            New UICommandDefinition("aOrderParts", "aOrderParts", Site & ".Relationships", 11, Nothing, "aOrderParts.Select"), _
            New UICommandDefinition("aQuoteMaterials", "aQuoteMaterials", Site & ".Relationships", 11, Nothing, "aQuoteMaterials.Select"), _
            New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None) _
        })
    End Sub


End Class
#End Region
End Namespace
