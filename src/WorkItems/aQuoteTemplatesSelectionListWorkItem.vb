' Builds a selection list over aQuoteTemplates records and can optionally attach its command set.
' The constructors form a chain. The parameterless one creates an aQuoteTemplatesWorkWith control
' as the filtered view with commands enabled. The two-argument one supplies Nothing as the
' unfiltered view. The three-argument one passes both views to the base and then decides whether
' to register commands. Because MyBase.New runs first, Site is read only after the base has set
' it.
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
    ''' Contiene la definicion de las acciones disponibles para el formulario aQuoteTemplates
    ''' mas los de la superclase.
    ''' </summary>
    Public Class aQuoteTemplatesSelectionListWorkItem
        Inherits SelectionListWorkItemBase

#Region " Constructors "

        ''' <summary>
        ''' Callers that pass no arguments get a new view control and the full command set.
        ''' </summary>
        Public Sub New()
            Me.New(New NetAdvantage.SmartParts.aQuoteTemplatesWorkWith(), True)
        End Sub

        ''' <summary>
        ''' This overload is for a single view; the unfiltered view becomes Nothing.
        ''' </summary>
        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)


            ' With addCrudCommands False, this constructor adds no commands at all.
            If addCrudCommands Then

                ' Eleven definitions are added. View, Insert, Update, Delete, Copy, Refresh,
                ' FillAll and Print are placed under Site & ".Tasks". Export and Relationships are
                ' placed directly under Site with the (False, True, DeklaritMode.None) overload.
                ' ExportExcel is placed under Site & ".Export", beneath Export. Each final string
                ' names aQuoteTemplates operations: Copy shares Insert's string, and View's string
                ' holds two entries separated by a semicolon, the second prefixed with "!". Ctrl+P
                ' comes from Keys.P Or Keys.Control.
                Me.UICommandDefinitionContainer.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aQuoteTemplates.Select;!aQuoteTemplates.Update"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aQuoteTemplates.Insert"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aQuoteTemplates.Update"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aQuoteTemplates.Delete"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aQuoteTemplates.Insert"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aQuoteTemplates.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aQuoteTemplates.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aQuoteTemplates.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aQuoteTemplates.Select"), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None)})
            End If

        End Sub

#End Region


    End Class

End Namespace
