' Registers the UI work items for the aVariations and aVariationsSummary entities in the Deklarit
' composite UI: a selection-list, a work-with and a form work item for each entity. The list and
' work-with classes only fill UICommandDefinitionContainer in their constructors. Each gets the
' same eleven command definitions, from View to Relationships, and each entry is tied to an
' entity-prefixed string such as "aVariations.Insert"; the work-with classes also add a Tasks
' entry first. The form classes return a new typed DataSet from CreateDataSet. In OnInitialized
' they store one FormDefinition in m_FormDefinitionDictionary under the entity name and attach the
' standard form commands to it. That definition is then exposed both as a named property and as
' RootForm. The two entities are handled by parallel classes that differ only in entity names,
' controls and data sets.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports NetAdvantage.SmartParts


Namespace WorkItems
#Region " WorkWith WorkItem "

    ''' <summary>
    ''' Selection list for aVariations: wraps a filtered view, and optionally an unfiltered one, in
    ''' SelectionListWorkItemBase and can add the standard command set.
    ''' </summary>
    Public Class aVariationsSelectionListWorkItem
        Inherits SelectionListWorkItemBase

#Region "Constructors"
        ''' <summary>
        ''' Builds a fresh aVariationsWorkWith control as the filtered view and always asks for the
        ''' command set, so New() ends in the three-argument constructor with Nothing as the
        ''' unfiltered view.
        ''' </summary>
        Public Sub New()
            Me.New(New aVariationsWorkWith, True)
        End Sub

        ''' <summary>
        ''' Passes Nothing for the unfiltered view; callers that need both views use the
        ''' three-argument overload.
        ''' </summary>
        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            ' Every Add below reads Site, so the command paths depend on what the base constructor
            ' has set up; with addCrudCommands False nothing is added here.
            MyBase.New(filteredView, unfilteredView)

            If addCrudCommands Then
                ' Arguments are, in order, the command name, a caption resource, the parent path,
                ' the order within Tasks (0 to 7 here), a shortcut key or Nothing, and a string
                ' naming aVariations operations; View differs from Update by listing
                ' aVariations.Select plus a "!"-prefixed aVariations.Update.
                UICommandDefinitionContainer.Add(New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", 0, Nothing, "aVariations.Select;!aVariations.Update"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", 1, Windows.Forms.Keys.Insert, "aVariations.Insert"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", 2, Nothing, "aVariations.Update"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", 3, Windows.Forms.Keys.Delete, "aVariations.Delete"))
                ' Copy is tied to the aVariations.Insert string, the same as Insert, not to Select
                ' as View is.
                UICommandDefinitionContainer.Add(New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", 4, Nothing, "aVariations.Insert"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", 5, Windows.Forms.Keys.F5, "aVariations.Select"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", 6, Windows.Forms.Keys.F6, "aVariations.Select"))
                ' Keys values are flags combined with Or, so this shortcut is Ctrl+P.
                UICommandDefinitionContainer.Add(New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", 7, Windows.Forms.Keys.P Or Windows.Forms.Keys.Control, "aVariations.Select"))
                ' Export uses a shorter overload with no order, shortcut or operation string;
                ' ExportExcel on the next line names Site & ".Export" as its parent, which matches
                ' this entry's name under Site, so renaming Export means changing that string too.
                UICommandDefinitionContainer.Add(New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True))
                UICommandDefinitionContainer.Add(New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", 0, Nothing, "aVariations.Select"))
                ' Relationships uses the same overload as Export; no entry in this class names it
                ' as a parent.
                UICommandDefinitionContainer.Add(New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))
            End If

        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Selection list for aVariationsSummary, built exactly like the aVariations list but with
    ''' aVariationsSummaryWorkWith as the default view and every operation string prefixed
    ''' aVariationsSummary.
    ''' </summary>
    Public Class aVariationsSummarySelectionListWorkItem
        Inherits SelectionListWorkItemBase

#Region "Constructors"
        ''' <summary>
        ''' Defaults to a new aVariationsSummaryWorkWith as the filtered view, with commands
        ''' enabled.
        ''' </summary>
        Public Sub New()
            Me.New(New aVariationsSummaryWorkWith, True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)

            ' Orders, shortcuts and parent paths match the aVariations list entry for entry; only
            ' the operation-string prefix changes.
            If addCrudCommands Then
                UICommandDefinitionContainer.Add(New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", 0, Nothing, "aVariationsSummary.Select;!aVariationsSummary.Update"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", 1, Windows.Forms.Keys.Insert, "aVariationsSummary.Insert"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", 2, Nothing, "aVariationsSummary.Update"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", 3, Windows.Forms.Keys.Delete, "aVariationsSummary.Delete"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", 4, Nothing, "aVariationsSummary.Insert"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", 5, Windows.Forms.Keys.F5, "aVariationsSummary.Select"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", 6, Windows.Forms.Keys.F6, "aVariationsSummary.Select"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", 7, Windows.Forms.Keys.P Or Windows.Forms.Keys.Control, "aVariationsSummary.Select"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True))
                UICommandDefinitionContainer.Add(New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", 0, Nothing, "aVariationsSummary.Select"))
                UICommandDefinitionContainer.Add(New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))
            End If

        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Work-with screen for aVariations, typed to the aVariationsWorkWith control through
    ''' WorkWithWorkItemBase; unlike the selection list it has no flag, so its commands are always
    ''' registered.
    ''' </summary>
    Public Class aVariationsWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of aVariationsWorkWith)

#Region "Constructors"
        Public Sub New()
            ' The entity name passed to the base is the same prefix used by every operation string
            ' below.
            MyBase.New("aVariations")
            ' Tasks is registered first, with a three-argument overload, before the eight entries
            ' that name Site & ".Tasks" as their parent.
            UICommandDefinitionContainer.Add(New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True))
            UICommandDefinitionContainer.Add(New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", 0, Nothing, "aVariations.Select;!aVariations.Update"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", 1, Windows.Forms.Keys.Insert, "aVariations.Insert"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", 2, Nothing, "aVariations.Update"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", 3, Windows.Forms.Keys.Delete, "aVariations.Delete"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", 4, Nothing, "aVariations.Insert"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", 5, Windows.Forms.Keys.F5, "aVariations.Select"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", 6, Windows.Forms.Keys.F6, "aVariations.Select"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", 7, Windows.Forms.Keys.P Or Windows.Forms.Keys.Control, "aVariations.Select"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True))
            UICommandDefinitionContainer.Add(New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", 0, Nothing, "aVariations.Select"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Work-with screen for aVariationsSummary, with the same structure as
    ''' aVariationsWorkWithWorkItem, including the leading Tasks entry.
    ''' </summary>
    Public Class aVariationsSummaryWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of aVariationsSummaryWorkWith)

#Region "Constructors"
        Public Sub New()
            ' The entity name here again matches the aVariationsSummary prefix of the operation
            ' strings.
            MyBase.New("aVariationsSummary")
            UICommandDefinitionContainer.Add(New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True))
            UICommandDefinitionContainer.Add(New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", 0, Nothing, "aVariationsSummary.Select;!aVariationsSummary.Update"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", 1, Windows.Forms.Keys.Insert, "aVariationsSummary.Insert"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", 2, Nothing, "aVariationsSummary.Update"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", 3, Windows.Forms.Keys.Delete, "aVariationsSummary.Delete"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", 4, Nothing, "aVariationsSummary.Insert"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", 5, Windows.Forms.Keys.F5, "aVariationsSummary.Select"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", 6, Windows.Forms.Keys.F6, "aVariationsSummary.Select"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", 7, Windows.Forms.Keys.P Or Windows.Forms.Keys.Control, "aVariationsSummary.Select"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True))
            UICommandDefinitionContainer.Add(New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", 0, Nothing, "aVariationsSummary.Select"))
            UICommandDefinitionContainer.Add(New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))
        End Sub
#End Region

    End Class

#End Region

#Region " Form WorkItem "

    ''' <summary>
    ''' Edit form for a single aVariations record, backed by ValtatiaGeneric.aVariationsDataSet.
    ''' </summary>
    Public Class aVariationsWorkItem
        Inherits FormWorkItemBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Returns a new typed aVariationsDataSet on every call rather than a shared instance, so
        ''' each caller gets its own set with no rows.
        ''' </summary>
        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New ValtatiaGeneric.aVariationsDataSet
        End Function

        ''' <summary>
        ''' Order matters: the definition must be in m_FormDefinitionDictionary before the
        ''' aVariations property reads it on the next line, and MyBase.OnInitialized runs only after
        ''' the form and its commands exist.
        ''' </summary>
        Protected Overrides Sub OnInitialized()
            ' Registers the edit form under the key "aVariations" with a new form control, name
            ' and description resources and the "NetAdvantage" argument; the key must match the
            ' one the aVariations property looks up.
            m_FormDefinitionDictionary.Add("aVariations", New FormDefinition(Me, New SmartParts.aVariationsFormUserControl, StringResources.aVariationsName, StringResources.aVariationsDescription, "NetAdvantage"))
            ' The standard form commands are built for this form's own Site and added to the form
            ' definition's container, not to the work item's.
            aVariations.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aVariations.Site))
            MyBase.OnInitialized()
        End Sub

        ''' <summary>
        ''' RootForm and the aVariations property return the same dictionary entry, so both work
        ''' only after OnInitialized has added it.
        ''' </summary>
        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aVariations
            End Get
        End Property

        Public ReadOnly Property aVariations() As FormDefinition
            Get
                ' Looks the form up by the literal key used in OnInitialized.
                Return m_FormDefinitionDictionary("aVariations")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Form work item for aVariationsSummary, built the same way as aVariationsWorkItem but with
    ''' aVariationsSummaryDataSet and aVariationsSummaryFormUserControl.
    ''' </summary>
    Public Class aVariationsSummaryWorkItem
        Inherits FormWorkItemBase

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            ' Creates a new aVariationsSummaryDataSet on each call, as the aVariations form does.
            Return New ValtatiaGeneric.aVariationsSummaryDataSet
        End Function

        ''' <summary>
        ''' Same order as the aVariations form: add the definition under "aVariationsSummary",
        ''' attach the standard commands to its Site, then run the base initialisation.
        ''' </summary>
        Protected Overrides Sub OnInitialized()
            m_FormDefinitionDictionary.Add("aVariationsSummary", New FormDefinition(Me, New SmartParts.aVariationsSummaryFormUserControl, StringResources.aVariationsSummaryName, StringResources.aVariationsSummaryDescription, "NetAdvantage"))
            aVariationsSummary.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aVariationsSummary.Site))
            MyBase.OnInitialized()
        End Sub

        ''' <summary>
        ''' The single registered form is returned as the root.
        ''' </summary>
        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aVariationsSummary
            End Get
        End Property

        Public ReadOnly Property aVariationsSummary() As FormDefinition
            Get
                ' This key must stay identical to the one added in OnInitialized.
                Return m_FormDefinitionDictionary("aVariationsSummary")
            End Get
        End Property

    End Class
#End Region

End Namespace
