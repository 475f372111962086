' Registers the user-interface work items for three entities: a work-with item for aInvoices, and
' for aJobParts and aJobSections a selection list, a single-form editor and a work-with item. Each
' work-with and selection-list constructor first calls its base constructor, then adds one flat
' array of command definitions. Their parent paths are built by appending strings such as
' ".Tasks", ".Export" and ".Relationships" to Me.Site, so groups are addressed by text. Each
' non-group command carries a permission string of the form "Entity.Action". The form work items
' create their entity's data set on request and, in OnInitialized, register one form definition
' under the entity name and attach its commands before the base class runs. Apart from names, the
' aJobSections items differ from the aJobParts ones only by their added commands for aQuotes.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems

#Region " aInvoices "

    ''' <summary>
    ''' Work-with item for aInvoices whose view type is fixed by the generic argument; its
    ''' constructor is its only member and builds the whole command tree.
    ''' </summary>
    Public Class aInvoicesWorkWithWorkItem : Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aInvoicesWorkWith)

        Public Sub New()

            ' The same entity name is the prefix of every permission string below, so renaming the
            ' entity means changing both. The base call comes first, and Me.Site is read only
            ' after it returns.
            MyBase.New("aInvoices")

            ' referenceCommands only shortens the calls below. In the permission strings, Copy is
            ' gated by aInvoices.Insert rather than a permission of its own. View alone lists two
            ' entries separated by a semicolon, the second prefixed with "!"; Refresh, FillAll,
            ' Print and ExportExcel all use aInvoices.Select.
            Dim referenceCommands As UICommandDefinitionContainer = UICommandDefinitionContainer

            ' One Add call registers the tree in array order: the "Tasks" group at Me.Site, eight
            ' actions under Site & ".Tasks", the "Export" group with ExportExcel beneath it, and a
            ' "Relationships" group with no children here. The shortcuts are the Insert and Delete
            ' keys, F5 for reload and F6 for fill-all. Keys.P Or Keys.Control combines two flags
            ' into Ctrl+P. View, Update, Copy and ExportExcel pass Nothing and get no shortcut.
            referenceCommands.Add(New UICommandDefinition() { _
                New UICommandDefinition("Tasks", _
                    Deklarit.Resources.Resources.Tasks, _
                    Me.Site, True), _
                New UICommandDefinition("View", _
                    Deklarit.Resources.Resources.toolDisplay, _
                    Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "aInvoices.Select;!aInvoices.Update"), _
                New UICommandDefinition("Insert", _
                    Deklarit.Resources.Resources.toolInsert, _
                    Me.Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aInvoices.Insert"), _
                New UICommandDefinition("Update", _
                    Deklarit.Resources.Resources.toolUpdate, _
                    Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "aInvoices.Update"), _
                New UICommandDefinition("Delete", _
                    Deklarit.Resources.Resources.toolDelete, _
                    Me.Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aInvoices.Delete"), _
                New UICommandDefinition("Copy", _
                    Deklarit.Resources.Resources.toolCopy, _
                    Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aInvoices.Insert"), _
                New UICommandDefinition("Refresh", _
                    Deklarit.Resources.Resources.toolRefresh, _
                    Me.Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aInvoices.Select"), _
                New UICommandDefinition("FillAll", _
                    Deklarit.Resources.Resources.toolLoadAll, _
                    Me.Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aInvoices.Select"), _
                New UICommandDefinition("Print", _
                    Deklarit.Resources.Resources.toolPrint, _
                    Me.Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aInvoices.Select"), _
                New UICommandDefinition("Export", _
                    Deklarit.Resources.Resources.toolExport, _
                    Me.Site, False, True, DeklaritMode.None), _
                New UICommandDefinition("ExportExcel", _
                    Deklarit.Resources.Resources.toolExportExcel, _
                    Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aInvoices.Select"), _
                New UICommandDefinition("Relationships", _
                    Deklarit.Resources.Resources.toolRelations, _
                    Me.Site, False, True, DeklaritMode.None)})

        End Sub

    End Class

#End Region

#Region " aJobParts "

    ''' <summary>
    ''' Selection list for aJobParts with three chained constructors; every path ends in the
    ''' three-argument one, so the command set is built in a single place.
    ''' </summary>
    Public Class aJobPartsSelectionListWorkItem : Inherits SelectionListWorkItemBase

        Public Sub New()
            ' The parameterless form builds a fresh aJobPartsWorkWith as the filtered view and
            ' always requests the CRUD commands.
            Me.New(New SmartParts.aJobPartsWorkWith(), True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' Passes Nothing as the unfiltered view, so callers of this overload supply only the
            ' filtered view.
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            ' Both views go to the base before any command is added; Me.Site, used in every parent
            ' path below, is read only after this call.
            MyBase.New(filteredView, unfilteredView)

            ' When addCrudCommands is False, the list keeps only what the base constructor set up
            ' and gets none of the commands below.
            If addCrudCommands Then

                ' Unlike the work-with item, this array defines no "Tasks" group, although its
                ' actions name Site & ".Tasks" as their parent. The "Export" and "Relationships"
                ' groups are defined here. Keys and permission strings match those of the
                ' aJobParts work-with item.
                Me.UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                    New UICommandDefinition("View", _
                        Deklarit.Resources.Resources.toolDisplay, _
                        Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "aJobParts.Select;!aJobParts.Update"), _
                    New UICommandDefinition("Insert", _
                        Deklarit.Resources.Resources.toolInsert, _
                        Me.Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aJobParts.Insert"), _
                    New UICommandDefinition("Update", _
                        Deklarit.Resources.Resources.toolUpdate, _
                        Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "aJobParts.Update"), _
                    New UICommandDefinition("Delete", _
                        Deklarit.Resources.Resources.toolDelete, _
                        Me.Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aJobParts.Delete"), _
                    New UICommandDefinition("Copy", _
                        Deklarit.Resources.Resources.toolCopy, _
                        Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aJobParts.Insert"), _
                    New UICommandDefinition("Refresh", _
                        Deklarit.Resources.Resources.toolRefresh, _
                        Me.Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aJobParts.Select"), _
                    New UICommandDefinition("FillAll", _
                        Deklarit.Resources.Resources.toolLoadAll, _
                        Me.Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aJobParts.Select"), _
                    New UICommandDefinition("Print", _
                        Deklarit.Resources.Resources.toolPrint, _
                        Me.Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aJobParts.Select"), _
                    New UICommandDefinition("Export", _
                        Deklarit.Resources.Resources.toolExport, _
                        Me.Site, False, True, DeklaritMode.None), _
                    New UICommandDefinition("ExportExcel", _
                        Deklarit.Resources.Resources.toolExportExcel, _
                        Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aJobParts.Select"), _
                    New UICommandDefinition("Relationships", _
                        Deklarit.Resources.Resources.toolRelations, _
                        Me.Site, False, True, DeklaritMode.None)})
            End If

        End Sub

    End Class

    ''' <summary>
    ''' Single-form editor for aJobParts: the form definition, its lookup property and RootForm all
    ''' use the key "aJobParts", and CreateDataSet supplies the matching typed data set.
    ''' </summary>
    Public Class aJobPartsWorkItem : Inherits FormWorkItemBase

        Public Overrides Function CreateDataSet() As System.Data.DataSet

            ' Returns a new aJobPartsDataSet on every call; nothing here keeps a reference to it.
            Return New ValtatiaGeneric.aJobPartsDataSet()

        End Function

        ''' <summary>
        ''' Order matters here: the form must be in the dictionary before the aJobParts property is
        ''' read, and the base initialization runs only once the form and its commands exist.
        ''' </summary>
        Protected Overrides Sub OnInitialized()

            ' The key "aJobParts" must stay identical to the one read by the aJobParts property,
            ' or that lookup finds no entry. The form control is created once here and paired with
            ' its resource name and description.
            Me.m_FormDefinitionDictionary.Add( _
                "aJobParts", New FormDefinition(Me, _
                    New SmartParts.aJobPartsFormUserControl(), _
                    StringResources.aJobPartsName, StringResources.aJobPartsDescription, _
                    "NetAdvantage"))

            ' The standard form commands are parented at the form definition's own Site, not at
            ' the work item's.
            Me.aJobParts.UICommandDefinitionContainer.Add( _
                Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands( _
                    Me.aJobParts.Site))

            ' Called last so that whatever the base does at initialization sees the registered
            ' form and its commands.
            MyBase.OnInitialized()

        End Sub

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                ' The root form is the only form this item registers.
                Return Me.aJobParts
            End Get
        End Property

        Public ReadOnly Property aJobParts() As FormDefinition
            Get
                ' Looks the form up in the dictionary on each read instead of caching it; before
                ' OnInitialized has added the key, there is no entry to return.
                Return Me.m_FormDefinitionDictionary.Item("aJobParts")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same command tree as the aInvoices work-with item with the prefix changed to aJobParts,
    ''' including its own "Tasks" group, which the aJobParts selection list does not define.
    ''' </summary>
    Public Class aJobPartsWorkWithWorkItem : Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aJobPartsWorkWith)

        Public Sub New()

            ' The entity name "aJobParts" here matches the prefix of every permission string in
            ' the array below.
            MyBase.New("aJobParts")

            Dim referenceCommands As UICommandDefinitionContainer = UICommandDefinitionContainer

            ' Eight task actions, the Export group with ExportExcel, and an empty Relationships
            ' group, with the same shortcuts as the other work-with items (Insert, Delete, F5, F6,
            ' Ctrl+P).
            referenceCommands.Add(New UICommandDefinition() { _
                New UICommandDefinition("Tasks", _
                    Deklarit.Resources.Resources.Tasks, _
                    Me.Site, True), _
                New UICommandDefinition("View", _
                    Deklarit.Resources.Resources.toolDisplay, _
                    Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "aJobParts.Select;!aJobParts.Update"), _
                New UICommandDefinition("Insert", _
                    Deklarit.Resources.Resources.toolInsert, _
                    Me.Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aJobParts.Insert"), _
                New UICommandDefinition("Update", _
                    Deklarit.Resources.Resources.toolUpdate, _
                    Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "aJobParts.Update"), _
                New UICommandDefinition("Delete", _
                    Deklarit.Resources.Resources.toolDelete, _
                    Me.Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aJobParts.Delete"), _
                New UICommandDefinition("Copy", _
                    Deklarit.Resources.Resources.toolCopy, _
                    Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aJobParts.Insert"), _
                New UICommandDefinition("Refresh", _
                    Deklarit.Resources.Resources.toolRefresh, _
                    Me.Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aJobParts.Select"), _
                New UICommandDefinition("FillAll", _
                    Deklarit.Resources.Resources.toolLoadAll, _
                    Me.Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aJobParts.Select"), _
                New UICommandDefinition("Print", _
                    Deklarit.Resources.Resources.toolPrint, _
                    Me.Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aJobParts.Select"), _
                New UICommandDefinition("Export", _
                    Deklarit.Resources.Resources.toolExport, _
                    Me.Site, False, True, DeklaritMode.None), _
                New UICommandDefinition("ExportExcel", _
                    Deklarit.Resources.Resources.toolExportExcel, _
                    Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aJobParts.Select"), _
                New UICommandDefinition("Relationships", _
                    Deklarit.Resources.Resources.toolRelations, _
                    Me.Site, False, True, DeklaritMode.None)})

        End Sub

    End Class

#End Region

#Region " aJobSections "

    ''' <summary>
    ''' Selection list for aJobSections; its constructors chain exactly as in the aJobParts list,
    ''' ending in the three-argument form.
    ''' </summary>
    Public Class aJobSectionsSelectionListWorkItem : Inherits SelectionListWorkItemBase

        Public Sub New()
            ' The default view is a new aJobSectionsWorkWith, and CRUD commands are always
            ' requested.
            Me.New(New SmartParts.aJobSectionsWorkWith(), True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' Forwards with Nothing as the unfiltered view.
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            ' Views go to the base first; Me.Site is read only afterwards.
            MyBase.New(filteredView, unfilteredView)

            ' With addCrudCommands False, none of the commands below are added, including the
            ' aQuotes link.
            If addCrudCommands Then

                ' Besides the aJobParts set, adds an "aQuotes" command under Site &
                ' ".Relationships" with the RelatedTable command id. It is gated by aQuotes.Select
                ' rather than an aJobSections permission, and its caption is the literal name
                ' instead of a resource string. It appears in the array before the "Relationships"
                ' group it names as parent.
                Me.UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                    New UICommandDefinition("View", _
                        Deklarit.Resources.Resources.toolDisplay, _
                        Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "aJobSections.Select;!aJobSections.Update"), _
                    New UICommandDefinition("Insert", _
                        Deklarit.Resources.Resources.toolInsert, _
                        Me.Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aJobSections.Insert"), _
                    New UICommandDefinition("Update", _
                        Deklarit.Resources.Resources.toolUpdate, _
                        Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "aJobSections.Update"), _
                    New UICommandDefinition("Delete", _
                        Deklarit.Resources.Resources.toolDelete, _
                        Me.Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aJobSections.Delete"), _
                    New UICommandDefinition("Copy", _
                        Deklarit.Resources.Resources.toolCopy, _
                        Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aJobSections.Insert"), _
                    New UICommandDefinition("Refresh", _
                        Deklarit.Resources.Resources.toolRefresh, _
                        Me.Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aJobSections.Select"), _
                    New UICommandDefinition("FillAll", _
                        Deklarit.Resources.Resources.toolLoadAll, _
                        Me.Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aJobSections.Select"), _
                    New UICommandDefinition("Print", _
                        Deklarit.Resources.Resources.toolPrint, _
                        Me.Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aJobSections.Select"), _
                    New UICommandDefinition("Export", _
                        Deklarit.Resources.Resources.toolExport, _
                        Me.Site, False, True, DeklaritMode.None), _
                    New UICommandDefinition("ExportExcel", _
                        Deklarit.Resources.Resources.toolExportExcel, _
                        Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aJobSections.Select"), _
                    New UICommandDefinition("aQuotes", _
                        "aQuotes", _
                        Me.Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aQuotes.Select"), _
                    New UICommandDefinition("Relationships", _
                        Deklarit.Resources.Resources.toolRelations, _
                        Me.Site, False, True, DeklaritMode.None)})
            End If

        End Sub

    End Class

    ''' <summary>
    ''' Single-form editor for aJobSections; like the aJobParts editor, except that its form also
    ''' gets two commands that open aQuotes data.
    ''' </summary>
    Public Class aJobSectionsWorkItem : Inherits FormWorkItemBase

        Public Overrides Function CreateDataSet() As System.Data.DataSet

            ' Returns a new aJobSectionsDataSet on every call.
            Return New ValtatiaGeneric.aJobSectionsDataSet()

        End Function

        Protected Overrides Sub OnInitialized()

            ' Registers the form under "aJobSections", the key the aJobSections property reads, so
            ' this must precede every use of that property below.
            Me.m_FormDefinitionDictionary.Add( _
                "aJobSections", New FormDefinition(Me, _
                    New SmartParts.aJobSectionsFormUserControl(), _
                    StringResources.aJobSectionsName, StringResources.aJobSectionsDescription, _
                    "NetAdvantage"))

            ' Standard form commands go first, parented at the form definition's Site.
            Me.aJobSections.UICommandDefinitionContainer.Add( _
                Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands( _
                    Me.aJobSections.Site))

            ' newCommand is reused for both quote commands; each instance is fully set up and
            ' added before the variable is reassigned.
            Dim newCommand As UICommandDefinition = Nothing
            ' Both quote commands are limited to DeklaritMode.EnableInDisplay and sit under the
            ' form's ".New" and ".View" groups. Their permissions are set through the property
            ' after construction, and they name aQuotes rather than aJobSections.
            newCommand = New UICommandDefinition( _
                "NewaQuotes", "aQuotes", Me.aJobSections.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            ' PermissionName is assigned before Add, so the command already carries aQuotes.Insert
            ' when the container receives it.
            newCommand.PermissionName = "aQuotes.Insert"
            Me.aJobSections.UICommandDefinitionContainer.Add(newCommand)

            ' Same caption and command id as NewaQuotes; only the name, the parent group (".View"
            ' instead of ".New") and, below, the permission differ.
            newCommand = New UICommandDefinition( _
                "ViewaQuotes", "aQuotes", Me.aJobSections.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            ' Viewing quotes needs only aQuotes.Select, while NewaQuotes needs aQuotes.Insert.
            newCommand.PermissionName = "aQuotes.Select"
            Me.aJobSections.UICommandDefinitionContainer.Add(newCommand)

            ' Base initialization runs after both quote commands have been added.
            MyBase.OnInitialized()

        End Sub

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                ' The root form is the only form registered by this item.
                Return Me.aJobSections
            End Get
        End Property

        Public ReadOnly Property aJobSections() As FormDefinition
            Get
                ' Reads the dictionary on each access; this works only after OnInitialized has
                ' added the "aJobSections" key.
                Return Me.m_FormDefinitionDictionary.Item("aJobSections")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Work-with item for aJobSections, with the same tree as the aJobParts one plus a link to
    ''' aQuotes under the Relationships group.
    ''' </summary>
    Public Class aJobSectionsWorkWithWorkItem : Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aJobSectionsWorkWith)

        Public Sub New()

            ' The entity name "aJobSections" matches the prefix of the permission strings below,
            ' except for the aQuotes entry.
            MyBase.New("aJobSections")

            Dim referenceCommands As UICommandDefinitionContainer = UICommandDefinitionContainer

            ' The "aQuotes" entry uses Site & ".Relationships" as its parent and aQuotes.Select as
            ' its permission, and it is listed before the "Relationships" group itself. All other
            ' entries mirror the aJobParts work-with array.
            referenceCommands.Add(New UICommandDefinition() { _
                New UICommandDefinition("Tasks", _
                    Deklarit.Resources.Resources.Tasks, _
                    Me.Site, True), _
                New UICommandDefinition("View", _
                    Deklarit.Resources.Resources.toolDisplay, _
                    Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "aJobSections.Select;!aJobSections.Update"), _
                New UICommandDefinition("Insert", _
                    Deklarit.Resources.Resources.toolInsert, _
                    Me.Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aJobSections.Insert"), _
                New UICommandDefinition("Update", _
                    Deklarit.Resources.Resources.toolUpdate, _
                    Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "aJobSections.Update"), _
                New UICommandDefinition("Delete", _
                    Deklarit.Resources.Resources.toolDelete, _
                    Me.Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aJobSections.Delete"), _
                New UICommandDefinition("Copy", _
                    Deklarit.Resources.Resources.toolCopy, _
                    Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aJobSections.Insert"), _
                New UICommandDefinition("Refresh", _
                    Deklarit.Resources.Resources.toolRefresh, _
                    Me.Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aJobSections.Select"), _
                New UICommandDefinition("FillAll", _
                    Deklarit.Resources.Resources.toolLoadAll, _
                    Me.Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aJobSections.Select"), _
                New UICommandDefinition("Print", _
                    Deklarit.Resources.Resources.toolPrint, _
                    Me.Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aJobSections.Select"), _
                New UICommandDefinition("Export", _
                    Deklarit.Resources.Resources.toolExport, _
                    Me.Site, False, True, DeklaritMode.None), _
                New UICommandDefinition("ExportExcel", _
                    Deklarit.Resources.Resources.toolExportExcel, _
                    Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aJobSections.Select"), _
                New UICommandDefinition("aQuotes", _
                    "aQuotes", _
                    Me.Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aQuotes.Select"), _
                New UICommandDefinition("Relationships", _
                    Deklarit.Resources.Resources.toolRelations, _
                    Me.Site, False, True, DeklaritMode.None)})

        End Sub

    End Class

#End Region

End Namespace
