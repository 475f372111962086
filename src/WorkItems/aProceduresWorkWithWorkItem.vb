' Sets up the browse work item for aProcedures records, typed on the aProceduresWorkWith control.
' It passes the entity name "aProcedures" to the base constructor and registers its commands on
' every construction, with no flag. The list matches aProceduresSelectionListWorkItem's, plus a
' "Tasks" entry declared at Site whose name is the suffix the task commands' paths use.
Namespace WorkItems
    Public Class aProceduresWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aProceduresWorkWith)

        Public Sub New()
            MyBase.New("aProcedures")

            With Me.UICommandDefinitionContainer
                ' Paths come from Site: with Site "S", Delete goes under "S.Tasks", ExportExcel
                ' under "S.Export" and aEmployeeProcedures under "S.Relationships". Tasks passes
                ' True where Export and Relationships pass False. Copy is gated by
                ' aProcedures.Insert, and Refresh, FillAll, Print and ExportExcel by
                ' aProcedures.Select. View lists Select plus a "!"-prefixed Update, separated by
                ' ";". Shortcuts are Insert, Delete, F5, F6 and Ctrl+P. View and
                ' aEmployeeProcedures pass Nothing, while Update, Copy and ExportExcel omit the
                ' argument.
                .Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Me.Site, True), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.View, Nothing, "aProcedures.Select;!aProcedures.Update"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, System.Windows.Forms.Keys.Insert, "aProcedures.Insert"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Update, , "aProcedures.Update"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, System.Windows.Forms.Keys.Delete, "aProcedures.Delete"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, , "aProcedures.Insert"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, System.Windows.Forms.Keys.F5, "aProcedures.Select"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, System.Windows.Forms.Keys.F6, "aProcedures.Select"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Print, System.Windows.Forms.Keys.P Or System.Windows.Forms.Keys.Control, "aProcedures.Select"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel, , "aProcedures.Select"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("aEmployeeProcedures", "aEmployeeProcedures", Me.Site & ".Relationships", Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable, Nothing, "aEmployeeProcedures.Select"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False)})
            End With
        End Sub
    End Class
End Namespace
