' Builds a selection list over aQuotes records with an optional command set. The parameterless
' constructor creates an aQuotesWorkWith control as the filtered view with commands on. The
' two-argument constructor fills in Nothing for the unfiltered view. The three-argument
' constructor hands both views to the base and, if asked, registers the commands. Site is read
' after MyBase.New, so the command paths use the value the base left there.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Resources
Imports System.Windows.Forms


Imports ValtatiaGeneric
Imports NetAdvantage.StringResources
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.UIElements


Namespace WorkItems

    ''' <summary>
    ''' Contiene la definicion de las acciones disponibles para el formulario aQuotes
    ''' mas los de la superclase.
    ''' </summary>
    Public Class aQuotesSelectionListWorkItem
        Inherits SelectionListWorkItemBase

#Region " Constructors "

        ''' <summary>
        ''' Passing no arguments yields a new view control and CRUD commands enabled.
        ''' </summary>
        Public Sub New()
            Me.New(New NetAdvantage.SmartParts.aQuotesWorkWith(), True)
        End Sub

        ''' <summary>
        ''' For callers with a single view; the unfiltered view is Nothing.
        ''' </summary>
        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)


            ' If addCrudCommands is False, no commands are registered by this constructor.
            If addCrudCommands Then

                ' Eleven definitions are registered. Eight use Site & ".Tasks" as their parent.
                ' Export and Relationships attach to Site directly through the (False, True,
                ' DeklaritMode.None) overload, and ExportExcel attaches to Site & ".Export", under
                ' Export. The final string ties each command to aQuotes operations: Copy repeats
                ' Insert's, and only View lists two entries, joined by a semicolon, the second
                ' starting with "!". Keys.P Or Keys.Control yields Ctrl+P.
                Me.UICommandDefinitionContainer.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aQuotes.Select;!aQuotes.Update"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aQuotes.Insert"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aQuotes.Update"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aQuotes.Delete"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aQuotes.Insert"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aQuotes.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aQuotes.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aQuotes.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aQuotes.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None)})
            End If

        End Sub

#End Region


    End Class

End Namespace
