' Sets up the composite UI pieces for the xAddresses entity: a selection list, a form work item
' and a work-with work item. The two list classes define the same command set. View, Insert,
' Update, Delete, Copy, Refresh, FillAll and Print sit under a Tasks path, ExportExcel sits under
' an Export path, and Export and Relationships sit at the site root. Each command carries a
' caption resource, an optional shortcut key and a string built from xAddresses operation names.
' The form work item registers one form definition under the key "xAddresses" during
' OnInitialized, serves it as RootForm, and supplies a fresh dataset from CreateDataSet.
Namespace WorkItems
    ''' <summary>
    ''' Selection list for xAddresses. Its three constructors funnel into the last one, which hands
    ''' the views to the base and adds the command set only when asked.
    ''' </summary>
    Public Class xAddressesSelectionListWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

        ''' <summary>
        ''' Default constructor: builds a new xAddressesWorkWith control as the filtered view and
        ''' always requests the CRUD commands.
        ''' </summary>
        Sub New()
            ' MyClass.New binds to this class's own overload, so the chain runs parameterless,
            ' then two arguments, then three.
            MyClass.New(New NetAdvantage.SmartParts.xAddressesWorkWith, True)
        End Sub

        ''' <summary>
        ''' Use this when there is no separate unfiltered view; that slot is passed on as Nothing.
        ''' </summary>
        Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            MyClass.New(filteredView, Nothing, addCRUDCommands)
        End Sub


        ''' <summary>
        ''' Main constructor. With addCrudCommands False, this class adds no definitions, so the
        ''' container holds only what the base constructor puts there.
        ''' </summary>
        Sub New(ByVal filteredView As System.Windows.Forms.Control, _
                ByVal unfilteredView As System.Windows.Forms.Control, _
                ByVal addCrudCommands As Boolean)
            ' A VB constructor must call the base constructor first, so the base is built before
            ' Me.Site is read below.
            MyBase.New(filteredView, unfilteredView)

            If addCrudCommands Then
                With Me.UICommandDefinitionContainer
                    ' Adds every definition in one call. Each entry gives a name, a caption
                    ' resource, a site path, the command, an optional shortcut key and an
                    ' operation string. Grouped commands use Me.Site plus ".Tasks" or ".Export".
                    ' Export and Relationships use Me.Site alone and carry no command. Copy
                    ' carries the Insert string, while Refresh, FillAll, Print and ExportExcel
                    ' carry the Select string. View is the only entry with two parts, Select and a
                    ' "!"-prefixed Update. Print's key, Keys.Control Or Keys.P, merges the
                    ' modifier flag with the P key code into one value for Ctrl+P.
                    .Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "View", _
                          Deklarit.Resources.Resources.toolDisplay, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.View, _
                          Nothing, _
                          "xAddresses.Select;!xAddresses.Update" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Insert", _
                          Deklarit.Resources.Resources.toolInsert, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, _
                          Keys.Insert, _
                          "xAddresses.Insert" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Update", _
                          Deklarit.Resources.Resources.toolUpdate, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Update, _
                          Nothing, _
                          "xAddresses.Update" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Delete", _
                          Deklarit.Resources.Resources.toolDelete, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, _
                          Keys.Delete, _
                          "xAddresses.Delete" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Copy", _
                          Deklarit.Resources.Resources.toolCopy, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, _
                          Nothing, _
                          "xAddresses.Insert" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Refresh", _
                          Deklarit.Resources.Resources.toolRefresh, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, _
                          Keys.F5, _
                          "xAddresses.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "FillAll", _
                          Deklarit.Resources.Resources.toolLoadAll, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, _
                          Keys.F6, _
                          "xAddresses.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Print", _
                          Deklarit.Resources.Resources.toolPrint, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Print, _
                          Keys.Control Or Keys.P, _
                          "xAddresses.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Export", _
                          Deklarit.Resources.Resources.toolExport, _
                          Me.Site), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "ExportExcel", _
                          Deklarit.Resources.Resources.toolExportExcel, _
                          Me.Site & ".Export", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel, _
                          Nothing, _
                          "xAddresses.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Relationships", _
                          Deklarit.Resources.Resources.toolRelations, _
                          Me.Site) _
                        })
                End With

            End If

        End Sub

    End Class

    ''' <summary>
    ''' Form work item for xAddresses. It builds the dataset and registers a single form definition,
    ''' which is also the root form.
    ''' </summary>
    Public Class xAddressesWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Returns a new xAddressesDataSet on every call rather than a stored one.
        ''' </summary>
        Public Overrides Function CreateDataSet() As DataSet
            Return New ValtatiaGeneric.xAddressesDataSet()
        End Function

        ''' <summary>
        ''' Registers the form, attaches the standard form commands to that form's site, and only
        ''' then calls the base, so the form is already in the dictionary when base initialisation
        ''' runs.
        ''' </summary>
        Protected Overrides Sub OnInitialized()
            ' The definition pairs this work item with a new xAddressesFormUserControl and the
            ' localised name and description strings. Its key must match the key read by the
            ' xAddresses property.
            m_FormDefinitionDictionary.Add("xAddresses", New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, _
                New NetAdvantage.SmartParts.xAddressesFormUserControl(), _
                StringResources.xAddressesName, _
                StringResources.xAddressesDescription, _
                "NetAdvantage"))
            ' Reads the entry added just above through the xAddresses property. Swapping these two
            ' statements would look up a key that has not yet been added.
            xAddresses.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xAddresses.Site))
            MyBase.OnInitialized()
        End Sub

        ''' <summary>
        ''' Returns the same definition as the xAddresses property, so the root form is the one
        ''' registered in OnInitialized.
        ''' </summary>
        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return xAddresses
            End Get
        End Property

        ''' <summary>
        ''' Looks up the definition by the literal key used in OnInitialized. Reading this, or
        ''' RootForm, before OnInitialized has run finds no entry for that key.
        ''' </summary>
        Public ReadOnly Property xAddresses() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return m_FormDefinitionDictionary("xAddresses")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Work-with work item over the xAddressesWorkWith control; all its setup happens in the
    ''' constructor.
    ''' </summary>
    Public Class xAddressesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of NetAdvantage.SmartParts.xAddressesWorkWith)

        Sub New()
            ' Passes the entity name "xAddresses", which is the same prefix every operation string
            ' below uses.
            MyBase.New("xAddresses")

            Dim items As Deklarit.Practices.CompositeUI.UICommandDefinitionContainer
            items = Me.UICommandDefinitionContainer
            ' Holds the same eleven entries as the selection list above, preceded by a "Tasks"
            ' entry at Me.Site with a True flag. The Tasks-path entries use Me.Site & ".Tasks",
            ' the path built from that entry's name. Changing a command here without changing the
            ' selection list makes the two lists differ.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", _
                          Deklarit.Resources.Resources.Tasks, Me.Site, True), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "View", _
                          Deklarit.Resources.Resources.toolDisplay, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.View, _
                          Nothing, _
                          "xAddresses.Select;!xAddresses.Update" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Insert", _
                          Deklarit.Resources.Resources.toolInsert, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, _
                          Keys.Insert, _
                          "xAddresses.Insert" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Update", _
                          Deklarit.Resources.Resources.toolUpdate, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Update, _
                          Nothing, _
                          "xAddresses.Update" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Delete", _
                          Deklarit.Resources.Resources.toolDelete, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, _
                          Keys.Delete, _
                          "xAddresses.Delete" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Copy", _
                          Deklarit.Resources.Resources.toolCopy, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, _
                          Nothing, _
                          "xAddresses.Insert" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Refresh", _
                          Deklarit.Resources.Resources.toolRefresh, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, _
                          Keys.F5, _
                          "xAddresses.Select" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "FillAll", _
                          Deklarit.Resources.Resources.toolLoadAll, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, _
                          Keys.F6, _
                          "xAddresses.Select" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Print", _
                          Deklarit.Resources.Resources.toolPrint, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Print, _
                          Keys.Control Or Keys.P, _
                          "xAddresses.Select" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Export", _
                          Deklarit.Resources.Resources.toolExport, _
                          Me.Site), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "ExportExcel", _
                          Deklarit.Resources.Resources.toolExportExcel, _
                          Me.Site & ".Export", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel, _
                          Nothing, _
                          "xAddresses.Select" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Relationships", _
                          Deklarit.Resources.Resources.toolRelations, _
                          Me.Site) _
                })

        End Sub

    End Class

End Namespace
