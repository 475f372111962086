Imports Deklarit.Practices.CompositeUI.WorkItems
Imports System.Windows.Forms
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Namespace WorkItems
''' <summary>
''' Work-with screen for aEmployeeProcedures on WorkWithWorkItemBase, with
''' aEmployeeProceduresWorkWith as its view type; the class adds only the command set built in its
''' constructor.
''' </summary>
Public Class aEmployeeProceduresWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aEmployeeProceduresWorkWith)

    ''' <summary>
    ''' Builds the whole command tree in one Add call. Tasks, Export and Relationships sit directly
    ''' at Site. View through Print go under Site + ".Tasks", and ExportExcel goes under Site +
    ''' ".Export". For example, with a Site of "S", Insert's parent path is "S.Tasks". The shortcuts
    ''' are Insert, Delete, F5 for Refresh, F6 for FillAll and Keys.Control Or Keys.P for Print.
    ''' </summary>
    Public Sub New()
        ' Site is read only after this base call has run. The same name prefixes every last string
        ' argument: Copy shares "aEmployeeProcedures.Insert" with Insert, and View joins
        ' "aEmployeeProcedures.Select" and "!aEmployeeProcedures.Update" with a semicolon.
        MyBase.New("aEmployeeProcedures")
        ' Set up top-level commands
        UICommandDefinitionContainer.Add(New UICommandDefinition( _
            "Tasks", Resources.Tasks, Site, True), _
        New UICommandDefinition( _
            "View", Resources.toolDisplay, Site + ".Tasks", DeklaritCommands.View, Nothing, "aEmployeeProcedures.Select;!aEmployeeProcedures.Update"), _
        New UICommandDefinition( _
            "Insert", Resources.toolInsert, Site + ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aEmployeeProcedures.Insert"), _
        New UICommandDefinition( _
            "Update", Resources.toolUpdate, Site + ".Tasks", DeklaritCommands.Update, Nothing, "aEmployeeProcedures.Update"), _
        New UICommandDefinition( _
            "Delete", Resources.toolDelete, Site + ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aEmployeeProcedures.Delete"), _
        New UICommandDefinition( _
            "Copy", Resources.toolCopy, Site + ".Tasks", DeklaritCommands.Copy, Nothing, "aEmployeeProcedures.Insert"), _
        New UICommandDefinition( _
            "Refresh", Resources.toolRefresh, Site + ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aEmployeeProcedures.Select"), _
        New UICommandDefinition( _
            "FillAll", Resources.toolLoadAll, Site + ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aEmployeeProcedures.Select"), _
        New UICommandDefinition( _
            "Print", Resources.toolPrint, Site + ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aEmployeeProcedures.Select"), _
        New UICommandDefinition( _
            "Export", Resources.toolExport, Site, False), _
        New UICommandDefinition( _
            "ExportExcel", Resources.toolExportExcel, Site + ".Export", DeklaritCommands.ExportToExcel, Nothing, "aEmployeeProcedures.Select"), _
        New UICommandDefinition( _
            "Relationships", Resources.toolRelations, Site, False))
    End Sub

End Class
End Namespace
