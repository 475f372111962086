' Sets up the work-with screen for aQuoteSummary. The base receives the entity name
' "aQuoteSummary", and the aQuoteSummaryWorkWith control type is its generic argument. The
' constructor then registers the whole command tree. Unlike the selection list work item, this one
' always adds its commands, and the tree includes its own "Tasks" group.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources
Imports System.Windows.Forms


Imports ValtatiaGeneric
Imports NetAdvantage.StringResources


Namespace WorkItems

    ''' <summary>
    ''' Contiene la definicion de las acciones disponibles para el formulario aQuoteSummary
    ''' mas los de la superclase.
    ''' </summary>
    Public Class aQuoteSummaryWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aQuoteSummaryWorkWith)

#Region " Constructors "

        Public Sub New()
            ' The name passed here matches the prefix of every operation string below.
            MyBase.New("aQuoteSummary")

            ' Twelve definitions are added. "Tasks" comes first, directly under Me.Site, using the
            ' four-argument overload. The next eight name Me.Site & ".Tasks" as their parent, so
            ' the group is declared before its children. Export and Relationships hang from
            ' Me.Site itself, and ExportExcel hangs from Me.Site & ".Export". The shortcuts are
            ' Insert, Delete, F5 for Refresh, F6 for FillAll and Ctrl+P for Print; the other
            ' commands pass Nothing. Copy reuses the Insert operation string.
            Me.UICommandDefinitionContainer.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", Resources.Tasks, Me.Site, True), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "aQuoteSummary.Select;!aQuoteSummary.Update"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aQuoteSummary.Insert"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "aQuoteSummary.Update"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aQuoteSummary.Delete"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aQuoteSummary.Insert"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aQuoteSummary.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aQuoteSummary.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aQuoteSummary.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Me.Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aQuoteSummary.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Me.Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None)})


        End Sub



#End Region


    End Class

End Namespace
