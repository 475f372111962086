' Defines the work-with work item for xCountries, built on SmartParts.xCountriesWorkWith, and
' registers all its commands in the constructor. Entries form three groups keyed by site path:
' Tasks for record commands, Export for Excel export, and Relationships for the xAddresses related
' table. The groups hang under Site itself.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems


Public Class xCountriesWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of SmartParts.xCountriesWorkWith)

    Public Sub New()
        ' Passing "xCountries" to the base comes before any use of Site or the container.
        MyBase.New("xCountries")

        With UICommandDefinitionContainer
            ' The bound 12 gives 13 entries, indexes 0 to 12. The extra slot compared with the
            ' selection list holds the Tasks group.
            Dim uicdArray(12) As Deklarit.Practices.CompositeUI.UICommandDefinition
            ' The fourth argument True marks this entry. Indexes 1 to 8 all name Site & ".Tasks"
            ' as their site.
            uicdArray(0) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", Resources.Tasks, Site, True)
            ' View needs Select and also lists "!xCountries.Update".
            uicdArray(1) = New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xCountries.Select;!xCountries.Update")
            uicdArray(2) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xCountries.Insert")
            uicdArray(3) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xCountries.Update")
            uicdArray(4) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xCountries.Delete")
            ' Copy shares Insert's permission.
            uicdArray(5) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xCountries.Insert")
            uicdArray(6) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Nothing, "xCountries.Select")
            uicdArray(7) = New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xCountries.Select")
            ' Ctrl+P is made by Or-ing the Keys flags.
            uicdArray(8) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "xCountries.Select")
            ' Export and Relationships (index 12) take the False, True form. ExportExcel sits
            ' under ".Export", and xAddresses under ".Relationships".
            uicdArray(9) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Site, False, True)
            uicdArray(10) = New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xCountries.Select")
            ' This entry is gated by xAddresses.Select, not by an xCountries permission.
            uicdArray(11) = New Deklarit.Practices.CompositeUI.UICommandDefinition("xAddresses", _
                                                                "xAddresses", _
                                                                Site & ".Relationships", _
                                                                Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable, _
                                                                Nothing, "xAddresses.Select")
            uicdArray(12) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True)

            ' All thirteen slots are set before this single Add.
            .Add(uicdArray)

        End With

    End Sub
End Class

End Namespace
