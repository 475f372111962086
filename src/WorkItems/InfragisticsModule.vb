' Defines three work items for each of three entities (xStates, xStatus, xSuburbs): a selection
' list, a single-record form and a work-with list. The selection-list and work-with classes fill
' UICommandDefinitionContainer with command definitions in their constructors, and each entry
' carries a site path and usually a permission name. The form classes add their form definition to
' m_FormDefinitionDictionary under the entity name in OnInitialized, then attach the standard form
' commands and two related-record commands before calling the base. RootForm and the entity-named
' property read that dictionary entry back, so they only find it once OnInitialized has run.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.Constants

Namespace WorkItems

#Region "xStatesSelectionListWorkItem"
''' <summary>
''' Selection list for xStates records. The constructors choose the control that shows the list and
''' whether the command set below is registered at all.
''' </summary>
Public Class xStatesSelectionListWorkItem
		Inherits SelectionListWorkItemBase


  ''' <summary>
  ''' Default instance: a new xStatesWorkWith control becomes the filtered view, there is no
  ''' unfiltered view, and commands are on. The call goes through both overloads below.
  ''' </summary>
  Public Sub New()
    Me.New(New NetAdvantage.SmartParts.xStatesWorkWith, True)
  End Sub

  ''' <summary>
  ''' Passes Nothing as the unfiltered view, so only the filtered view reaches the base.
  ''' </summary>
  Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
    Me.New(filteredView, Nothing, addCRUDCommands)
  End Sub

  ''' <summary>
  ''' MyBase.New must be the first statement, so the base is built before Site and
  ''' UICommandDefinitionContainer are read below.
  ''' </summary>
  Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
    MyBase.New(filteredView, unfilteredView)

    ' With addCrudCommands False the list gets none of these entries, not even the Export and
    ' Relationships groups.
    If (addCrudCommands) Then
      With UICommandDefinitionContainer
        ' The third argument places each entry: Site & ".Tasks" puts it under the Tasks path of
        ' this work item's site. View's permission string lists xStates.Select plus xStates.Update
        ' prefixed with "!", while each other command here names a single permission.
        .Add(New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xStates.Select;!xStates.Update"))
        ' Shortcuts are WinForms Keys values. Insert, Delete, F5, F6 and Ctrl+P are bound in this
        ' block, and Nothing leaves a command without a shortcut.
        .Add(New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xStates.Insert"))
        .Add(New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xStates.Update"))
        .Add(New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xStates.Delete"))
        ' Copy uses the same permission name as Insert, xStates.Insert.
        .Add(New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xStates.Insert"))
        .Add(New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xStates.Select"))
        .Add(New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xStates.Select"))
                ' Keys.Control Or Keys.P combines the Control modifier flag with the P key code
                ' into one Keys value, which gives Ctrl+P.
                .Add(New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "xStates.Select"))
                ' Export uses a shorter overload with no command or permission. It is the group at
                ' Site whose path, Site & ".Export", holds ExportExcel.
                .Add(New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True))
                .Add(New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xStates.Select"))
                ' The related-table entry for xAddresses sits under Site & ".Relationships" and
                ' checks xAddresses.Select, the related entity's permission, not an xStates one.
                .Add(New UICommandDefinition("xAddresses", "xAddresses", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "xAddresses.Select"))
                ' Group entry at Site that the xAddresses entry's site path points into.
                .Add(New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))
            End With
    End If
  End Sub
End Class
#End Region


#Region "xStatesWorkItem"
''' <summary>
''' Form work item for one xStates record. It supplies the typed dataset and registers the form
''' definition that RootForm returns.
''' </summary>
Public Class xStatesWorkItem
		Inherits FormWorkItemBase


  ''' <summary>
  ''' Returns a new xStatesDataSet on every call, so no two callers share an instance.
  ''' </summary>
  Public Overrides Function CreateDataSet() As System.Data.DataSet
    Return New ValtatiaGeneric.xStatesDataSet()
  End Function

  ''' <summary>
  ''' Registers the form, adds the standard form commands for its site, then adds two commands for
  ''' related xAddresses records. Base initialization runs last, after all of these are in place.
  ''' </summary>
  Protected Overrides Sub OnInitialized()
    ' The key "xStates" must match the one read by the xStates property. That property, and
    ' RootForm through it, only find the form after this line has run.
    m_FormDefinitionDictionary.Add("xStates", New FormDefinition(Me, New NetAdvantage.SmartParts.xStatesFormUserControl, StringResources.xStatesName, StringResources.xStatesDescription, "NetAdvantage"))
    ' xStates here is the property, so this reads back the definition added on the previous line
    ' and uses its Site.
    xStates.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(xStates.Site))


    'create commands to be shown when root entity is invoked from another form
    'returning as result of adding a new or finding associated existing details records

    Dim uic As UICommandDefinition = Nothing

    ' This overload takes a DeklaritMode instead of a permission string, so the permission is set
    ' on the next line. The New and View entries both use NewRelatedDataUserControl and differ
    ' only in site path (.New or .View) and permission (Insert or Select).
    uic = New UICommandDefinition("NewxAddresses", "xAddresses", xStates.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
    uic.PermissionName = "xAddresses.Insert"
    xStates.UICommandDefinitionContainer.Add(uic)

    ' The variable is reused. The previous definition has already been added to the container, so
    ' overwriting the reference loses nothing.
    uic = New UICommandDefinition("ViewxAddresses", "xAddresses", xStates.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
    uic.PermissionName = "xAddresses.Select"
    xStates.UICommandDefinitionContainer.Add(uic)

    MyBase.OnInitialized()
  End Sub


  ''' <summary>
  ''' Makes the xStates definition this work item's root form.
  ''' </summary>
  Public Overrides ReadOnly Property RootForm() As FormDefinition
    Get
      Return xStates
    End Get
  End Property

  ''' <summary>
  ''' Looks the definition up by key on every access instead of caching it.
  ''' </summary>
  Public ReadOnly Property xStates() As FormDefinition
    Get
      Return m_FormDefinitionDictionary.Item("xStates")
    End Get
  End Property
End Class
#End Region


#Region "xStatesWorkWithWorkItem"

''' <summary>
''' Work-with list for xStates. The generic argument names the xStatesWorkWith control type, and the
''' base receives the entity name.
''' </summary>
Public Class xStatesWorkWithWorkItem
		Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.xStatesWorkWith)


  Public Sub New()
    ' The name passed to the base is the same prefix used in the permission strings below.
    MyBase.New("xStates")

    With UICommandDefinitionContainer
      ' Unlike the selection list, this class adds the Tasks entry itself, at Site. The eight
      ' commands after it use Site & ".Tasks" as their site.
      .Add(New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True))
      ' Same commands, shortcuts and permissions as xStatesSelectionListWorkItem, but always
      ' registered, because this class has no addCrudCommands switch.
      .Add(New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xStates.Select;!xStates.Update"))
            .Add(New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xStates.Insert"))
            .Add(New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xStates.Update"))
            .Add(New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xStates.Delete"))
            .Add(New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xStates.Insert"))
            .Add(New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xStates.Select"))
            .Add(New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xStates.Select"))
            .Add(New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "xStates.Select"))
            .Add(New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True))
            .Add(New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xStates.Select"))
            .Add(New UICommandDefinition("xAddresses", "xAddresses", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "xAddresses.Select"))
            .Add(New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))

    End With
  End Sub

End Class
#End Region


#Region "xStatusSelectionListWorkItem"
''' <summary>
''' Selection list for xStatus, built like the xStates one, except that its relationship entry
''' points to aJobs instead of xAddresses.
''' </summary>
Public Class xStatusSelectionListWorkItem
		Inherits SelectionListWorkItemBase


  ''' <summary>
  ''' Defaults to a new xStatusWorkWith control, no unfiltered view, and commands on.
  ''' </summary>
  Public Sub New()
    Me.New(New NetAdvantage.SmartParts.xStatusWorkWith, True)
  End Sub

  Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
    Me.New(filteredView, Nothing, addCRUDCommands)
  End Sub

  Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
    MyBase.New(filteredView, unfilteredView)

    ' False skips every entry below.
    If (addCrudCommands) Then
      With UICommandDefinitionContainer
        ' Each permission string in this block uses the xStatus prefix except the aJobs entry's.
        .Add(New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xStatus.Select;!xStatus.Update"))
        .Add(New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xStatus.Insert"))
        .Add(New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xStatus.Update"))
        .Add(New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xStatus.Delete"))
        .Add(New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xStatus.Insert"))
        .Add(New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xStatus.Select"))
        .Add(New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xStatus.Select"))
                .Add(New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "xStatus.Select"))
                .Add(New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True))
                .Add(New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xStatus.Select"))
        ' The aJobs entry is checked against aJobs.Select, the related table's own permission.
        .Add(New UICommandDefinition("aJobs", "aJobs", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aJobs.Select"))
        .Add(New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))
      End With
    End If
  End Sub
End Class
#End Region


#Region "xStatusWorkItem"
''' <summary>
''' Form work item for xStatus. It follows the same steps as xStatesWorkItem, with aJobs as the
''' related records.
''' </summary>
Public Class xStatusWorkItem
		Inherits FormWorkItemBase


  ''' <summary>
  ''' Returns a new xStatusDataSet on every call.
  ''' </summary>
  Public Overrides Function CreateDataSet() As System.Data.DataSet
    Return New ValtatiaGeneric.xStatusDataSet()
  End Function

  Protected Overrides Sub OnInitialized()
    ' The key "xStatus" must match the one read by the xStatus property below.
    m_FormDefinitionDictionary.Add("xStatus", New FormDefinition(Me, New NetAdvantage.SmartParts.xStatusFormUserControl, StringResources.xStatusName, StringResources.xStatusDescription, "NetAdvantage"))
    xStatus.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(xStatus.Site))


    'create commands to be shown when root entity is invoked from another form
    'returning as result of adding a new or finding associated existing details records

    Dim uic As UICommandDefinition = Nothing

    ' The permission is set after construction because this overload takes a DeklaritMode.
    ' aJobs.Insert gates the New entry and aJobs.Select the View entry.
    uic = New UICommandDefinition("NewaJobs", "aJobs", xStatus.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
    uic.PermissionName = "aJobs.Insert"
    xStatus.UICommandDefinitionContainer.Add(uic)

    uic = New UICommandDefinition("ViewaJobs", "aJobs", xStatus.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
    uic.PermissionName = "aJobs.Select"
    xStatus.UICommandDefinitionContainer.Add(uic)

    ' Runs after the form and its commands are registered.
    MyBase.OnInitialized()
  End Sub


  Public Overrides ReadOnly Property RootForm() As FormDefinition
    Get
      Return xStatus
    End Get
  End Property

  ''' <summary>
  ''' Finds a definition only after OnInitialized has added the "xStatus" entry.
  ''' </summary>
  Public ReadOnly Property xStatus() As FormDefinition
    Get
      Return m_FormDefinitionDictionary.Item("xStatus")
    End Get
  End Property
End Class
#End Region


#Region "xStatusWorkWithWorkItem"

''' <summary>
''' Work-with list for xStatus. It registers the same entries as xStatusSelectionListWorkItem plus
''' the Tasks entry, with no switch to leave them out.
''' </summary>
Public Class xStatusWorkWithWorkItem
		Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.xStatusWorkWith)


  Public Sub New()
    MyBase.New("xStatus")

    With UICommandDefinitionContainer
      ' Tasks is placed at Site, and the next eight entries use Site & ".Tasks".
      .Add(New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True))
      .Add(New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xStatus.Select;!xStatus.Update"))
            .Add(New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xStatus.Insert"))
            .Add(New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xStatus.Update"))
            .Add(New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xStatus.Delete"))
            .Add(New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xStatus.Insert"))
            .Add(New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xStatus.Select"))
            .Add(New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xStatus.Select"))
            .Add(New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "xStatus.Select"))
            .Add(New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True))
            .Add(New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xStatus.Select"))
            ' Relationship entry for aJobs, placed under the Relationships group added on the next
            ' line.
            .Add(New UICommandDefinition("aJobs", "aJobs", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aJobs.Select"))
            .Add(New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))

    End With
  End Sub

End Class
#End Region


#Region "xSuburbsSelectionListWorkItem"
''' <summary>
''' Selection list for xSuburbs. Like xStates, its relationship entry points to xAddresses.
''' </summary>
Public Class xSuburbsSelectionListWorkItem
		Inherits SelectionListWorkItemBase


  ''' <summary>
  ''' Defaults to a new xSuburbsWorkWith control, no unfiltered view, and commands on.
  ''' </summary>
  Public Sub New()
    Me.New(New NetAdvantage.SmartParts.xSuburbsWorkWith, True)
  End Sub

  Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
    Me.New(filteredView, Nothing, addCRUDCommands)
  End Sub

  Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
    MyBase.New(filteredView, unfilteredView)

    ' False leaves the container without any of these entries.
    If (addCrudCommands) Then
      With UICommandDefinitionContainer
        ' Permission names here use the xSuburbs prefix. View again pairs Select with a
        ' "!"-prefixed Update.
        .Add(New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xSuburbs.Select;!xSuburbs.Update"))
        .Add(New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xSuburbs.Insert"))
        .Add(New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xSuburbs.Update"))
        .Add(New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xSuburbs.Delete"))
        .Add(New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xSuburbs.Insert"))
        .Add(New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xSuburbs.Select"))
        .Add(New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xSuburbs.Select"))
                .Add(New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "xSuburbs.Select"))
                .Add(New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True))
                .Add(New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xSuburbs.Select"))
                ' xSuburbs and xStates both list xAddresses as a related table, each under its own
                ' Relationships path.
                .Add(New UICommandDefinition("xAddresses", "xAddresses", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "xAddresses.Select"))
                .Add(New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))
            End With
    End If
  End Sub
End Class
#End Region


#Region "xSuburbsWorkItem"
''' <summary>
''' Form work item for xSuburbs. It registers the form under "xSuburbs" and adds New and View
''' commands for related xAddresses records.
''' </summary>
Public Class xSuburbsWorkItem
		Inherits FormWorkItemBase


  Public Overrides Function CreateDataSet() As System.Data.DataSet
    ' Returns a new xSuburbsDataSet on every call.
    Return New ValtatiaGeneric.xSuburbsDataSet()
  End Function

  Protected Overrides Sub OnInitialized()
    ' The key must match the one read by the xSuburbs property.
    m_FormDefinitionDictionary.Add("xSuburbs", New FormDefinition(Me, New NetAdvantage.SmartParts.xSuburbsFormUserControl, StringResources.xSuburbsName, StringResources.xSuburbsDescription, "NetAdvantage"))
    xSuburbs.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(xSuburbs.Site))


    'create commands to be shown when root entity is invoked from another form
    'returning as result of adding a new or finding associated existing details records

    Dim uic As UICommandDefinition = Nothing

    ' The permission is assigned separately because this overload's last argument is a
    ' DeklaritMode. The site path ".New" separates this entry from the ".View" one below.
    uic = New UICommandDefinition("NewxAddresses", "xAddresses", xSuburbs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
    uic.PermissionName = "xAddresses.Insert"
    xSuburbs.UICommandDefinitionContainer.Add(uic)

    uic = New UICommandDefinition("ViewxAddresses", "xAddresses", xSuburbs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
    uic.PermissionName = "xAddresses.Select"
    xSuburbs.UICommandDefinitionContainer.Add(uic)

    ' Base initialization runs only after both related commands are added.
    MyBase.OnInitialized()
  End Sub


  ''' <summary>
  ''' Returns the same definition as the xSuburbs property.
  ''' </summary>
  Public Overrides ReadOnly Property RootForm() As FormDefinition
    Get
      Return xSuburbs
    End Get
  End Property

  ''' <summary>
  ''' Finds a definition only after OnInitialized has added the "xSuburbs" entry.
  ''' </summary>
  Public ReadOnly Property xSuburbs() As FormDefinition
    Get
      Return m_FormDefinitionDictionary.Item("xSuburbs")
    End Get
  End Property
End Class
#End Region


End Namespace
