' Sets up the browse work item for aProcesses records, typed on the aProcessesWorkWith control. It
' passes "aProcesses" to the base constructor and registers its commands on every construction.
' The list matches aProcessesSelectionListWorkItem's, plus a "Tasks" entry at Site whose name is
' the suffix the task commands' paths use.
Namespace WorkItems
    Public Class aProcessesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aProcessesWorkWith)

        Public Sub New()
            MyBase.New("aProcesses")

            With Me.UICommandDefinitionContainer
                ' Each third argument is a path from Site; with Site "S", Delete goes under
                ' "S.Tasks" and ExportExcel under "S.Export". Tasks passes True where Export and
                ' Relationships pass False. Copy is gated by aProcesses.Insert, the read-only
                ' actions by aProcesses.Select, and View by
                ' "aProcesses.Select;!aProcesses.Update". Update, Copy and ExportExcel leave the
                ' shortcut argument out and take its default, while View passes Nothing.
                .Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Me.Site, True), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.View, Nothing, "aProcesses.Select;!aProcesses.Update"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, System.Windows.Forms.Keys.Insert, "aProcesses.Insert"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Update, , "aProcesses.Update"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, System.Windows.Forms.Keys.Delete, "aProcesses.Delete"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, , "aProcesses.Insert"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, System.Windows.Forms.Keys.F5, "aProcesses.Select"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, System.Windows.Forms.Keys.F6, "aProcesses.Select"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Print, System.Windows.Forms.Keys.P Or System.Windows.Forms.Keys.Control, "aProcesses.Select"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel, , "aProcesses.Select"), _
                    New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False)})
            End With
        End Sub

    End Class
End Namespace
