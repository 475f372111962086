' Sets up a selection list for aVariationMaterials records. Three constructors chain down to the
' one taking a filtered view, an optional unfiltered view and a flag. Each shorter form fills one
' default: a new aVariationMaterialsWorkWith control with commands enabled, then Nothing for the
' unfiltered view. The final form passes both views to the base before deciding whether to add
' eleven command definitions.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.Constants


Namespace WorkItems
Public Class aVariationMaterialsSelectionListWorkItem
    Inherits SelectionListWorkItemBase

    Public Sub New()
        ' Worked trace: New() makes filteredView a new aVariationMaterialsWorkWith and
        ' addCRUDCommands True. The next step adds unfilteredView = Nothing, so every definition
        ' below is registered.
        Me.New(New SmartParts.aVariationMaterialsWorkWith, True)
    End Sub

    Public Sub New(ByVal filteredView As Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
        ' Used when a caller supplies its own filtered control but no unfiltered one.
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As Windows.Forms.Control, ByVal unfilteredView As Windows.Forms.Control, ByVal addCrudCommands As Boolean)
        ' Base construction runs first, so the Site and UICommandDefinitionContainer read below
        ' reflect the views just passed.
        MyBase.New(filteredView, unfilteredView)

        ' With False, this constructor adds nothing, and only what the base set up remains.
        If (addCrudCommands) Then

            With UICommandDefinitionContainer
                ' This array defines no Tasks entry, though eight definitions still name Site &
                ' ".Tasks" as parent. Copy carries the Insert token, while Refresh, FillAll, Print
                ' and ExportExcel carry the Select token. The View string pairs the Select token
                ' with a "!"-prefixed Update token.
                Dim uic As UICommandDefinition() = _
                 {
                                                New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aVariationMaterials.Select;!aVariationMaterials.Update"),
                                                New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aVariationMaterials.Insert"),
                                                New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aVariationMaterials.Update"),
                                                New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aVariationMaterials.Delete"),
                                                New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aVariationMaterials.Insert"),
                                                New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aVariationMaterials.Select"),
                                                New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aVariationMaterials.Select"),
                                                New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aVariationMaterials.Select"),
                                                New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.None),
                                                 New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aVariationMaterials.Select"),
                                                New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.None)
                                            }

                ' The eleven definitions are added together in one call after the array is
                ' complete.
                .Add(uic)
            End With
        End If
    End Sub
End Class
End Namespace 'NetAdvantage.WorkItems
