' Declares the UI work items for the modules xDepartment, xDefaults and xErrorLogging by filling
' lists owned by Deklarit CompositeUI base classes. The work-with items pass a module name to
' their generic base and then add a tree of command definitions whose parent paths are Me.Site
' plus a suffix such as ".Tasks". The selection-list items chain their constructors down to one
' that hands the views to the base and adds the same commands only when asked. The form work items
' add an entry to m_FormDefinitionDictionary in OnInitialized and read it back by the same key
' through a property that also serves as RootForm. That entry must therefore exist before anything
' reads the property, including the command setup that follows it.
Option Strict On
Option Explicit On
Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.Constants

Namespace WorkItems
#Region "Module: axDepartment"
   ''' <summary>
   ''' Work-with item for xDepartment; the generic argument ties the base to the xDepartmentWorkWith
   ''' smart part, and this class only supplies the module name and its command list.
   ''' </summary>
   Public Class xDepartmentWorkWithWorkItem
      Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.xDepartmentWorkWith)

#Region "Public members: module specifc commands and actions"

#End Region

#Region "WorkItem Members"

      Public Sub New()
         ' The base constructor runs first, so Me.Site is read below only after the base has been
         ' built; every parent path in the list is derived from it.
         MyBase.New("xDepartment")
         ' Builds a small tree: "Tasks", "Export" and "Relationships" sit directly under Me.Site,
         ' and each command names its parent as Me.Site plus ".Tasks", ".Export" or
         ' ".Relationships", so for a site S the Insert command hangs under "S.Tasks". The last
         ' string argument is a permission name: Copy reuses Insert, and Refresh, FillAll, Print
         ' and ExportExcel reuse Select. View lists two entries separated by a semicolon, the
         ' second prefixed with "!". The xContacts entry is gated by xContacts.Select rather than
         ' an xDepartment permission. Keys.P Or Keys.Control combines two key flags into Ctrl+P,
         ' and Nothing gives no shortcut.
         Me.UICommandDefinitionContainer.Add( _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", _
                  Deklarit.Resources.Resources.Tasks, Me.Site, True), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("View", _
                  Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, Nothing, _
                  "xDepartment.Select;!xDepartment.Update"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", _
                  Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Windows.Forms.Keys.Insert, "xDepartment.Insert"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", _
                  Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "xDepartment.Update"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", _
                  Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Windows.Forms.Keys.Delete, "xDepartment.Delete"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", _
                  Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xDepartment.Insert"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", _
                  Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Windows.Forms.Keys.F5, "xDepartment.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", _
                  Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Windows.Forms.Keys.F6, "xDepartment.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", _
                  Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Windows.Forms.Keys.P Or Windows.Forms.Keys.Control, "xDepartment.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", _
                  Deklarit.Resources.Resources.toolExport, Me.Site, False, True), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", _
                  Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xDepartment.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("xContacts", _
                  "xContacts", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "xContacts.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", _
                  Deklarit.Resources.Resources.toolRelations, Me.Site, False, True))
      End Sub
#End Region

   End Class
#End Region

#Region "Module: axDepartmentSelectionListWorkItem"
   ''' <summary>
   ''' Selection-list item for xDepartment. Its three constructors differ only in which arguments
   ''' the caller supplies.
   ''' </summary>
   Public Class xDepartmentSelectionListWorkItem
      Inherits SelectionListWorkItemBase

#Region "Constructors"
      ''' <summary>
      ''' Default path: builds a fresh xDepartmentWorkWith as the filtered view and asks for the
      ''' commands. It then goes through the two-argument constructor into the three-argument one,
      ''' with Nothing as the unfiltered view.
      ''' </summary>
      Public Sub New()
         Me.New(New NetAdvantage.SmartParts.xDepartmentWorkWith, True)
      End Sub

      ''' <summary>
      ''' Callers that have only one view land here; the unfiltered view is passed on as Nothing.
      ''' </summary>
      Public Sub New(ByVal filteredView As Windows.Forms.Control, _
                     ByVal addCRUDCommands As Boolean)
         Me.New(filteredView, Nothing, addCRUDCommands)
      End Sub

      Public Sub New(ByVal filteredView As Windows.Forms.Control, _
                     ByVal unfilteredView As Windows.Forms.Control, _
                     ByVal addCrudCommands As Boolean)
         ' Both views reach the base before any command is added, so Me.Site below is read after
         ' the base has been built.
         MyBase.New(filteredView, unfilteredView)
         ' With False nothing is added here, and the list holds only whatever the base itself
         ' registers.
         If addCrudCommands Then
            ' Same commands and permission strings as the work-with list above, except that no
            ' "Tasks" entry is added here even though the children still name ".Tasks" as parent.
            ' Edits to one list usually need the same edit in the other.
            UICommandDefinitionContainer.Add( _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("View", _
                        Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "xDepartment.Select;!xDepartment.Update"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", _
                        Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Windows.Forms.Keys.Insert, "xDepartment.Insert"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", _
                        Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "xDepartment.Update"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", _
                        Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Windows.Forms.Keys.Delete, "xDepartment.Delete"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", _
                        Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xDepartment.Insert"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", _
                        Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Windows.Forms.Keys.F5, "xDepartment.Select"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", _
                        Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Windows.Forms.Keys.F6, "xDepartment.Select"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", _
                        Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Windows.Forms.Keys.P Or Windows.Forms.Keys.Control, "xDepartment.Select"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", _
                        Deklarit.Resources.Resources.toolExport, Me.Site, False, True), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", _
                        Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xDepartment.Select"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("xContacts", _
                        "xContacts", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "xContacts.Select"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", _
                        Deklarit.Resources.Resources.toolRelations, Me.Site, False, True))
         End If
      End Sub
#End Region

#Region "Public members: module specific commands and actions"

#End Region

   End Class
#End Region

#Region "Module: axDepartmentWorkItem"
   ''' <summary>
   ''' Form work item for xDepartment. It registers one form definition plus related-data commands
   ''' and supplies the data set and root form the base asks for.
   ''' </summary>
   Public Class xDepartmentWorkItem
      Inherits FormWorkItemBase

#Region "Constructor"
      ''' <summary>
      ''' Empty on purpose: all setup waits for OnInitialized, where the dictionary entry and
      ''' commands are created.
      ''' </summary>
      Public Sub New()
      End Sub
#End Region

#Region "Public members: module specific commands and actions"

#End Region

#Region "WorkItem Members"

      ''' <summary>
      ''' The order matters. The form definition is added first, then commands are attached through
      ''' the xDepartment property, which looks that entry up. Only after that is the base
      ''' initialization run.
      ''' </summary>
      Protected Overrides Sub OnInitialized()
         ' The key "xDepartment" must equal the one read at the property below, or the lookup
         ' finds nothing. A new form user control is created for each initialization, and its name
         ' and description come from StringResources.
         m_FormDefinitionDictionary.Add("xDepartment", _
            New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, _
            New NetAdvantage.SmartParts.xDepartmentFormUserControl, _
            StringResources.xDepartmentName, StringResources.xDepartmentDescription, "NetAdvantage"))
         ' The standard form commands are parented on the form definition's own site, not on this
         ' work item's.
         xDepartment.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xDepartment.Site))
         ' A single variable is reused for both related commands. Reassigning it later does not
         ' change the object already added, because the container holds that instance.
         Dim cmd As Deklarit.Practices.CompositeUI.UICommandDefinition = Nothing
         ' This command sits under the form's ".New" path and passes DeklaritMode.EnableInDisplay.
         ' The overload ends with a mode rather than a permission string, so the permission is set
         ' separately just after.
         cmd = New Deklarit.Practices.CompositeUI.UICommandDefinition("NewxContacts", "xContacts", xDepartment.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.EnableInDisplay)
         ' Creating a related xContacts record is gated by the xContacts insert permission, not an
         ' xDepartment one.
         cmd.PermissionName = "xContacts.Insert"
         xDepartment.UICommandDefinitionContainer.Add(cmd)
         ' Same pattern under ".View", gated by xContacts.Select.
         cmd = New Deklarit.Practices.CompositeUI.UICommandDefinition("ViewxContacts", "xContacts", xDepartment.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.EnableInDisplay)
         cmd.PermissionName = "xContacts.Select"
         xDepartment.UICommandDefinitionContainer.Add(cmd)
         ' Runs last, so the base sees the form definition and all three command sets already in
         ' place.
         MyBase.OnInitialized()
      End Sub

      ''' <summary>
      ''' Each call returns a new, empty typed data set, so callers never share one instance through
      ''' this method.
      ''' </summary>
      Public Overrides Function CreateDataSet() As System.Data.DataSet
         Return New ValtatiaGeneric.xDepartmentDataSet
      End Function

      ''' <summary>
      ''' The root form is simply the single definition this item registers.
      ''' </summary>
      Public Overrides ReadOnly Property RootForm() As FormDefinition
         Get
            Return xDepartment
         End Get
      End Property

      Public ReadOnly Property xDepartment() As FormDefinition
         Get
            ' Indexes the dictionary with the key used in OnInitialized, so it is only valid after
            ' that method has added the entry.
            Return m_FormDefinitionDictionary("xDepartment")
         End Get
      End Property

#End Region

   End Class
#End Region

#Region "Module: axDefaults"
   ''' <summary>
   ''' Work-with item for xDefaults. It has the same layout as the xDepartment list but no
   ''' related-table command, so its "Relationships" group gets no child here.
   ''' </summary>
   Public Class xDefaultsWorkWithWorkItem
      Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.xDefaultsWorkWith)

#Region "Public members: module specifc commands and actions"

#End Region

#Region "WorkItem Members"

      Public Sub New()
         ' Module name goes to the base first; Me.Site used below is read after that.
         MyBase.New("xDefaults")
         ' Permission strings follow the same scheme as above: Copy uses Insert, read-only actions
         ' use Select, and View lists Select plus "!xDefaults.Update". The keyboard shortcuts are
         ' Insert, Delete, F5, F6 and Ctrl+P.
         Me.UICommandDefinitionContainer.Add( _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", _
                  Deklarit.Resources.Resources.Tasks, Me.Site, True), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("View", _
                  Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "xDefaults.Select;!xDefaults.Update"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", _
                  Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Windows.Forms.Keys.Insert, "xDefaults.Insert"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", _
                  Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "xDefaults.Update"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", _
                  Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Windows.Forms.Keys.Delete, "xDefaults.Delete"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", _
                  Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xDefaults.Insert"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", _
                  Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Windows.Forms.Keys.F5, "xDefaults.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", _
                  Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Windows.Forms.Keys.F6, "xDefaults.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", _
                  Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Windows.Forms.Keys.P Or Windows.Forms.Keys.Control, "xDefaults.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", _
                  Deklarit.Resources.Resources.toolExport, Me.Site, False, True), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", _
                  Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xDefaults.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", _
                  Deklarit.Resources.Resources.toolRelations, Me.Site, False, True))
      End Sub
#End Region

   End Class

#End Region
#Region "Module: xErrorLogging"
   ''' <summary>
   ''' Work-with item for xErrorLogging, built the same way as the xDefaults one, with no
   ''' related-table commands.
   ''' </summary>
   Public Class xErrorLoggingWorkWithWorkItem
      Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.xErrorLoggingWorkWith)

#Region "Public members: module specifc commands and actions"

#End Region

#Region "WorkItem Members"

      Public Sub New()
         ' The base is given "xErrorLogging" before Me.Site is used for the parent paths below.
         MyBase.New("xErrorLogging")
         ' Same command tree and permission scheme as the other work-with lists, keyed to
         ' xErrorLogging.
         Me.UICommandDefinitionContainer.Add( _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", _
                    Deklarit.Resources.Resources.Tasks, Me.Site, True), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("View", _
                    Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "xErrorLogging.Select;!xErrorLogging.Update"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", _
                    Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Windows.Forms.Keys.Insert, "xErrorLogging.Insert"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", _
                    Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "xErrorLogging.Update"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", _
                    Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Windows.Forms.Keys.Delete, "xErrorLogging.Delete"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", _
                    Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xErrorLogging.Insert"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", _
                    Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Windows.Forms.Keys.F5, "xErrorLogging.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", _
                    Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Windows.Forms.Keys.F6, "xErrorLogging.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", _
                    Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Windows.Forms.Keys.P Or Windows.Forms.Keys.Control, "xErrorLogging.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", _
                    Deklarit.Resources.Resources.toolExport, Me.Site, False, True), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", _
                    Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xErrorLogging.Select"), _
         New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", _
                    Deklarit.Resources.Resources.toolRelations, Me.Site, False, True))
      End Sub
#End Region

   End Class
#End Region

#Region "Module: xErrorLoggingSelectionListWorkItem"
   ''' <summary>
   ''' Selection-list item for xErrorLogging, mirroring the xDepartment selection list without the
   ''' xContacts command.
   ''' </summary>
   Public Class xErrorLoggingSelectionListWorkItem
      Inherits SelectionListWorkItemBase

#Region "Constructors"
      Public Sub New()
         ' Creates a new xErrorLoggingWorkWith as the filtered view and requests the commands. The
         ' call passes through the two-argument constructor, which supplies Nothing as the
         ' unfiltered view.
         Me.New(New NetAdvantage.SmartParts.xErrorLoggingWorkWith, True)
      End Sub

      Public Sub New(ByVal filteredView As Windows.Forms.Control, _
                     ByVal addCRUDCommands As Boolean)
         ' Forwards with Nothing as the unfiltered view.
         Me.New(filteredView, Nothing, addCRUDCommands)
      End Sub

      Public Sub New(ByVal filteredView As Windows.Forms.Control, _
                     ByVal unfilteredView As Windows.Forms.Control, _
                     ByVal addCrudCommands As Boolean)
         ' Views go to the base before any command is added.
         MyBase.New(filteredView, unfilteredView)
         ' When False, no commands are added by this class.
         If addCrudCommands Then
            ' Keep in step with the xErrorLogging work-with list. As with xDepartment, there is no
            ' "Tasks" entry among these.
            UICommandDefinitionContainer.Add( _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("View", _
                        Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "xErrorLogging.Select;!xErrorLogging.Update"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", _
                        Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Windows.Forms.Keys.Insert, "xErrorLogging.Insert"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", _
                        Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "xErrorLogging.Update"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", _
                        Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Windows.Forms.Keys.Delete, "xErrorLogging.Delete"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", _
                        Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xErrorLogging.Insert"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", _
                        Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Windows.Forms.Keys.F5, "xErrorLogging.Select"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", _
                        Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Windows.Forms.Keys.F6, "xErrorLogging.Select"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", _
                        Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Windows.Forms.Keys.P Or Windows.Forms.Keys.Control, "xErrorLogging.Select"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", _
                        Deklarit.Resources.Resources.toolExport, Me.Site, False, True), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", _
                        Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xErrorLogging.Select"), _
               New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", _
                        Deklarit.Resources.Resources.toolRelations, Me.Site, False, True))
         End If
      End Sub
#End Region

#Region "Public members: module specific commands and actions"

#End Region

   End Class
#End Region

#Region "Module: xErrorLoggingWorkItem"
   ''' <summary>
   ''' Form work item for xErrorLogging. It registers one form definition with the standard form
   ''' commands and no related-data commands.
   ''' </summary>
   Public Class xErrorLoggingWorkItem
      Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

      ''' <summary>
      ''' Setup is deferred to OnInitialized.
      ''' </summary>
      Public Sub New()
      End Sub

#Region "Public members: module specific commands and actions"

#End Region

#Region "WorkItem Members"

      Protected Overrides Sub OnInitialized()
         ' The key "xErrorLogging" must match the property lookup below. A new form user control
         ' is created on each initialization.
         m_FormDefinitionDictionary.Add("xErrorLogging", _
             New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, _
             New NetAdvantage.SmartParts.xErrorLoggingFormUserControl, _
             StringResources.xErrorLoggingName, StringResources.xErrorLoggingDescription, "NetAdvantage"))
         ' Reads the definition back through the property, so it depends on the Add just above
         ' having run.
         xErrorLogging.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xErrorLogging.Site))
         ' The base initializes only after the definition and its commands are registered.
         MyBase.OnInitialized()
      End Sub

      Public Overrides Function CreateDataSet() As System.Data.DataSet
         ' Returns a new, empty typed data set on every call.
         Return New ValtatiaGeneric.xErrorLoggingDataSet
      End Function

      ''' <summary>
      ''' The root form is the one definition added in OnInitialized.
      ''' </summary>
      Public Overrides ReadOnly Property RootForm() As FormDefinition
         Get
            Return xErrorLogging
         End Get
      End Property

      Public ReadOnly Property xErrorLogging() As FormDefinition
         Get
            ' Valid only after OnInitialized has added the "xErrorLogging" entry.
            Return m_FormDefinitionDictionary("xErrorLogging")
         End Get
      End Property

#End Region

   End Class
#End Region
End Namespace
