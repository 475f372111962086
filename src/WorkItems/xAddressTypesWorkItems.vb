Namespace WorkItems
    ''' <summary>
    ''' Selection-list screen for xAddressTypes. Besides the usual CRUD set, it links to related
    ''' xAddresses records.
    ''' </summary>
    Public Class xAddressTypesSelectionListWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

        ''' <summary>
        ''' Chains to the two-argument constructor, which chains to the three-argument one, so this
        ''' form also ends with no unfiltered view and the full command set. Each call creates its
        ''' own work-with control, so two instances never share one.
        ''' </summary>
        Sub New()
            ' The parameterless form builds a new work-with control as the filtered view, with
            ' CRUD commands on.
            MyClass.New(New NetAdvantage.SmartParts.xAddressTypesWorkWith, True)
        End Sub

        ''' <summary>
        ''' Adds nothing of its own. A caller that needs a separate unfiltered view must use the
        ''' three-argument constructor, because this one always passes Nothing for it.
        ''' </summary>
        Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            ' Passes Nothing as the unfiltered view.
            MyClass.New(filteredView, Nothing, addCRUDCommands)
        End Sub


        ''' <summary>
        ''' Every constructor of this class reaches this one, and it is the only one that calls
        ''' MyBase.New. Any change to command setup therefore belongs here. The addCrudCommands flag
        ''' is read only once, here, so it cannot be changed after construction.
        ''' </summary>
        Sub New(ByVal filteredView As System.Windows.Forms.Control, _
                ByVal unfilteredView As System.Windows.Forms.Control, _
                ByVal addCrudCommands As Boolean)
            ' The views reach the base before any command is defined.
            MyBase.New(filteredView, unfilteredView)

            ' When False, neither the CRUD commands nor the xAddresses relationship entry are
            ' added.
            If addCrudCommands Then
                ' All twelve definitions go in through a single Add call. Eight sit under Site &
                ' ".Tasks": View, Insert, Update, Delete, Copy, Refresh, FillAll and Print.
                ' ExportExcel sits under ".Export" and the xAddresses entry under
                ' ".Relationships". Export and Relationships use the three-argument form with no
                ' command, key or permission, placed directly at Site. For example, with a Site of
                ' "S", ExportExcel's path is "S.Export". Copy reuses Insert's
                ' "xAddressTypes.Insert" permission. View joins Select with a "!"-marked Update
                ' entry, so its string differs from Update's plain "xAddressTypes.Update". Unlike
                ' the work-with class below, this array has no "Tasks" entry.
                With Me.UICommandDefinitionContainer
                    ' The xAddresses entry sits under Site & ".Relationships" with a literal
                    ' caption rather than a resource string. It is gated by xAddresses.Select, not
                    ' by an xAddressTypes permission, so showing related addresses needs read
                    ' access to addresses.
                    .Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "View", _
                          Deklarit.Resources.Resources.toolDisplay, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.View, _
                          Nothing, _
                          "xAddressTypes.Select;!xAddressTypes.Update" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Insert", _
                          Deklarit.Resources.Resources.toolInsert, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, _
                          Keys.Insert, _
                          "xAddressTypes.Insert" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Update", _
                          Deklarit.Resources.Resources.toolUpdate, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Update, _
                          Nothing, _
                          "xAddressTypes.Update" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Delete", _
                          Deklarit.Resources.Resources.toolDelete, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, _
                          Keys.Delete, _
                          "xAddressTypes.Delete" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Copy", _
                          Deklarit.Resources.Resources.toolCopy, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, _
                          Nothing, _
                          "xAddressTypes.Insert" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Refresh", _
                          Deklarit.Resources.Resources.toolRefresh, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, _
                          Keys.F5, _
                          "xAddressTypes.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "FillAll", _
                          Deklarit.Resources.Resources.toolLoadAll, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, _
                          Keys.F6, _
                          "xAddressTypes.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Print", _
                          Deklarit.Resources.Resources.toolPrint, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Print, _
                          Keys.Control Or Keys.P, _
                          "xAddressTypes.Select" _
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
                          "xAddressTypes.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "xAddresses", _
                          "xAddresses", _
                          Me.Site & ".Relationships", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable, _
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
    ''' Form work item for xAddressTypes. Besides the standard form commands, it offers shortcuts to
    ''' create or view related xAddresses.
    ''' </summary>
    Public Class xAddressTypesWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        ''' <summary>
        ''' Does nothing. The form, its commands and the base initialization are all set up in
        ''' OnInitialized, so a newly constructed instance has no form registered yet.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The return type is the base DataSet. A caller that needs the typed tables or columns
        ''' must cast the result to ValtatiaGeneric.xAddressTypesDataSet.
        ''' </summary>
        Public Overrides Function CreateDataSet() As DataSet
            ' Returns a new typed dataset on each call.
            Return New ValtatiaGeneric.xAddressTypesDataSet()
        End Function

        ''' <summary>
        ''' Registers the one form definition and then loads the standard form commands for its
        ''' Site. It then adds two xAddresses commands and finally runs the base initialization. The
        ''' form definition pairs a new xAddressTypesFormUserControl with the name and description
        ''' from StringResources, so the control is created here and not in the constructor.
        ''' </summary>
        Protected Overrides Sub OnInitialized()
            ' This key must match the lookup in the xAddressTypes property, which every later line
            ' here depends on.
            m_FormDefinitionDictionary.Add("xAddressTypes", New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, _
                New NetAdvantage.SmartParts.xAddressTypesFormUserControl(), _
                StringResources.xAddressTypesName, _
                StringResources.xAddressTypesDescription, _
                "NetAdvantage"))
            ' Must follow the Add above, because the xAddressTypes property reads that dictionary
            ' entry.
            xAddressTypes.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xAddressTypes.Site))
            ' One variable is reused, but each assignment below creates a new definition, so the
            ' container receives two distinct objects.
            Dim commandDefinition As Deklarit.Practices.CompositeUI.UICommandDefinition = Nothing
            ' Placed under the form's ".New" path and built with DeklaritMode.Update.
            commandDefinition = New Deklarit.Practices.CompositeUI.UICommandDefinition("NewxAddresses", "xAddresses", xAddressTypes.Site & ".New", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.Update)
            ' Creating an address from here needs xAddresses.Insert, not any xAddressTypes
            ' permission.
            commandDefinition.PermissionName = "xAddresses.Insert"
            ' Lands in the container after the standard form commands added above, so it follows
            ' them in the order of the Add calls.
            xAddressTypes.UICommandDefinitionContainer.Add(commandDefinition)
            ' Placed under the ".View" path, also with DeklaritMode.Update.
            commandDefinition = New Deklarit.Practices.CompositeUI.UICommandDefinition("ViewxAddresses", "xAddresses", xAddressTypes.Site & ".View", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.Update)
            ' Viewing related addresses needs xAddresses.Select.
            commandDefinition.PermissionName = "xAddresses.Select"
            ' Both related commands use DeklaritCommands.NewRelatedDataUserControl with
            ' DeklaritMode.Update. They differ only in name, path suffix and permission. For
            ' example, with a form Site of "F", NewxAddresses goes to "F.New" and ViewxAddresses
            ' to "F.View".
            xAddressTypes.UICommandDefinitionContainer.Add(commandDefinition)
            ' Base initialization runs only after the form and all of its commands are registered.
            MyBase.OnInitialized()
        End Sub

        ''' <summary>
        ''' Returns the same object as the xAddressTypes property, so it has the same ordering rule.
        ''' Reading RootForm before OnInitialized has registered the form runs the same failing
        ''' dictionary lookup.
        ''' </summary>
        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                ' The single registered form doubles as the root.
                Return xAddressTypes
            End Get
        End Property

        ''' <summary>
        ''' Nothing is cached. Each read performs a fresh dictionary lookup by the "xAddressTypes"
        ''' key. OnInitialized reads this property six times, and each read returns the single entry
        ''' registered there.
        ''' </summary>
        Public ReadOnly Property xAddressTypes() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                ' Resolves only after OnInitialized has added the "xAddressTypes" entry.
                Return m_FormDefinitionDictionary("xAddressTypes")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Work-with screen for xAddressTypes, including a link to related xAddresses.
    ''' </summary>
    Public Class xAddressTypesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of NetAdvantage.SmartParts.xAddressTypesWorkWith)

        ''' <summary>
        ''' Always adds its commands, because unlike the selection-list class it has no flag to turn
        ''' them off. Its list repeats the selection list's twelve definitions with the same names,
        ''' paths, shortcuts and permissions, plus a leading "Tasks" entry, for thirteen in all. A
        ''' change to either list has to be made in both by hand to keep the two screens alike.
        ''' </summary>
        Sub New()
            ' The permission strings below use this same "xAddressTypes" prefix, apart from the
            ' xAddresses entry.
            MyBase.New("xAddressTypes")

            Dim items As Deklarit.Practices.CompositeUI.UICommandDefinitionContainer
            ' The "Tasks" entry below uses a four-argument form ending in True. Export and
            ' Relationships use the three-argument form without it, although all three sit
            ' directly at Me.Site.
            items = Me.UICommandDefinitionContainer
            ' The "Tasks" group comes first. The xAddresses entry precedes the Relationships group
            ' it points to through Site & ".Relationships".
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", _
                          Deklarit.Resources.Resources.Tasks, Me.Site, True), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "View", _
                          Deklarit.Resources.Resources.toolDisplay, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.View, _
                          Nothing, _
                          "xAddressTypes.Select;!xAddressTypes.Update" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Insert", _
                          Deklarit.Resources.Resources.toolInsert, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, _
                          Keys.Insert, _
                          "xAddressTypes.Insert" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Update", _
                          Deklarit.Resources.Resources.toolUpdate, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Update, _
                          Nothing, _
                          "xAddressTypes.Update" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Delete", _
                          Deklarit.Resources.Resources.toolDelete, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, _
                          Keys.Delete, _
                          "xAddressTypes.Delete" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Copy", _
                          Deklarit.Resources.Resources.toolCopy, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, _
                          Nothing, _
                          "xAddressTypes.Insert" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Refresh", _
                          Deklarit.Resources.Resources.toolRefresh, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, _
                          Keys.F5, _
                          "xAddressTypes.Select" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "FillAll", _
                          Deklarit.Resources.Resources.toolLoadAll, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, _
                          Keys.F6, _
                          "xAddressTypes.Select" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Print", _
                          Deklarit.Resources.Resources.toolPrint, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Print, _
                          Keys.Control Or Keys.P, _
                          "xAddressTypes.Select" _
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
                          "xAddressTypes.Select" _
                          ), _
                New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "xAddresses", _
                          "xAddresses", _
                          Me.Site & ".Relationships", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable, _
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
