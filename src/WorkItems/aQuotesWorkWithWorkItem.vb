' Sets up the work-with screen for aQuotes. The base receives the entity name "aQuotes" and takes
' the aQuotesWorkWith control type as its generic argument. The constructor then always registers
' the full command tree. Unlike the aQuotes selection list work item, this tree defines its own
' "Tasks" group.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources
Imports System.Windows.Forms


Imports ValtatiaGeneric
Imports NetAdvantage.StringResources


Namespace WorkItems

    ''' <summary>
    ''' Contiene la definicion de las acciones disponibles para el formulario aQuotes
    ''' mas los de la superclase.
    ''' </summary>
    Public Class aQuotesWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aQuotesWorkWith)

#Region " Constructors "

        Public Sub New()
            ' The entity name given here is the same prefix used by every operation string below.
            MyBase.New("aQuotes")

            ' Twelve definitions are registered. "Tasks" is first, attached to Me.Site with the
            ' four-argument overload, ahead of the eight entries that name Me.Site & ".Tasks" as
            ' their parent. Export and Relationships attach to Me.Site, and ExportExcel attaches
            ' to Me.Site & ".Export". The shortcuts are Insert, Delete, F5, F6 and Ctrl+P; View,
            ' Update, Copy and ExportExcel have none. Copy shares the Insert operation string.
            Me.UICommandDefinitionContainer.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", Resources.Tasks, Me.Site, True), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "aQuotes.Select;!aQuotes.Update"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aQuotes.Insert"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "aQuotes.Update"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aQuotes.Delete"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aQuotes.Insert"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aQuotes.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aQuotes.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aQuotes.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Me.Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aQuotes.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Me.Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None)})


        End Sub



#End Region


    End Class

End Namespace
