' Stands in for the Deklarit run-time library: the work items of a business component form, of
' its lists (in the workspace or picked from in a dialog) and of a data provider.
Imports System.Collections.Generic
Imports System.Data
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace Deklarit.Practices.CompositeUI.WorkItems

    ''' <summary>The work item of one business component record, shown by its FormDefinitions.</summary>
    Public MustInherit Class FormWorkItemBase
        Inherits WorkItem

        Protected m_FormDefinitionDictionary As New Dictionary(Of String, FormDefinition)

        Public MustOverride Function CreateDataSet() As DataSet

        Public MustOverride ReadOnly Property RootForm() As FormDefinition

        ''' <summary>The record's data set (shared with the controllers as State("InstanceDataSet")).</summary>
        Public Property DataSet() As DataSet
            Get
                If State("InstanceDataSet") Is Nothing Then State("InstanceDataSet") = CreateDataSet()
                Return CType(State("InstanceDataSet"), DataSet)
            End Get
            Set(ByVal value As DataSet)
                State("InstanceDataSet") = value
            End Set
        End Property

        ''' <summary>Builds the form user controls (and their controllers) in this work item.</summary>
        Protected Overrides Sub OnInitialized()
            MyBase.OnInitialized()
            For Each definition As FormDefinition In m_FormDefinitionDictionary.Values
                definition.BuildUp()
            Next
        End Sub

    End Class

    ''' <summary>A form user control of a work item, shown as a dialog with its command tool bar.</summary>
    Public Class FormDefinition

        Private ReadOnly m_WorkItem As FormWorkItemBase
        Private ReadOnly m_FormControl As Control
        Private ReadOnly m_Name As String
        Private ReadOnly m_Description As String
        Private ReadOnly m_ModuleName As String
        Private ReadOnly m_UICommandDefinitionContainer As UICommandDefinitionContainer

        Public Sub New(ByVal workItem As FormWorkItemBase, ByVal formControl As Control, ByVal name As String, ByVal description As String, ByVal moduleName As String)
            m_WorkItem = workItem
            m_FormControl = formControl
            m_Name = name
            m_Description = description
            m_ModuleName = moduleName
            m_UICommandDefinitionContainer = New UICommandDefinitionContainer(workItem)
        End Sub

        Public ReadOnly Property Description() As String
            Get
                Return m_Description
            End Get
        End Property

        Public ReadOnly Property ModuleName() As String
            Get
                Return m_ModuleName
            End Get
        End Property

        ''' <summary>The path the form's commands hang under (the form's name).</summary>
        Public ReadOnly Property Site() As String
            Get
                Return m_Name
            End Get
        End Property

        Public ReadOnly Property FormControl() As Control
            Get
                Return m_FormControl
            End Get
        End Property

        Public ReadOnly Property UICommandDefinitionContainer() As UICommandDefinitionContainer
            Get
                Return m_UICommandDefinitionContainer
            End Get
        End Property

        Friend Sub BuildUp()
            If Not m_WorkItem.Items.Contains(m_Name & "|Form") Then m_WorkItem.Items.Add(m_FormControl, m_Name & "|Form")
        End Sub

        ''' <summary>
        ''' Shows the record of the work item's data set in mode: row gives an inserted record its
        ''' foreign keys; isCopy turns the loaded record into a new one with the same values.
        ''' </summary>
        Public Function Show(ByVal mode As DeklaritMode, ByVal row As DataRow, Optional ByVal isCopy As Boolean = False) As DialogResult
            BuildUp()
            Dim form As IBusinessComponentUserControl = CType(m_FormControl, IBusinessComponentUserControl)
            Dim data As DataSet = m_WorkItem.DataSet
            If isCopy Then DataSetUtil.MakeCopy(data)
            form.Initialize(mode, row, isCopy)
            m_WorkItem.Activate()
            Using dialog As New CommandDialog(m_WorkItem, m_UICommandDefinitionContainer, Site, m_FormControl, m_Description, Function() form.Mode)
                Return dialog.ShowDialog()
            End Using
        End Function

    End Class

    ''' <summary>A modal window showing a control under a tool bar of commands.</summary>
    Public Class CommandDialog
        Inherits Form

        Private ReadOnly m_Content As Control
        Private ReadOnly m_ToolStrip As CommandToolStrip

        Public Sub New(ByVal workItem As WorkItem, ByVal container As UICommandDefinitionContainer, ByVal site As String, ByVal content As Control, ByVal title As String, Optional ByVal formMode As Func(Of DeklaritMode) = Nothing)
            m_Content = content
            m_ToolStrip = New CommandToolStrip(workItem, container, site, formMode)
            Text = title
            StartPosition = FormStartPosition.CenterParent
            ShowInTaskbar = False
            MinimizeBox = False
            KeyPreview = True
            Dim size As Size = If(content.AutoSize, content.PreferredSize, New Size(Math.Max(content.Width, 640), Math.Max(content.Height, 420)))
            ClientSize = New Size(Math.Max(size.Width, 400), Math.Max(size.Height, 150) + m_ToolStrip.PreferredSize.Height)
            content.Dock = DockStyle.Fill
            Controls.Add(content)
            Controls.Add(m_ToolStrip)
        End Sub

        Public ReadOnly Property ToolStrip() As CommandToolStrip
            Get
                Return m_ToolStrip
            End Get
        End Property

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If m_ToolStrip.RunShortcut(keyData) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ''' <summary>The shown control belongs to its work item and outlives the dialog.</summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Controls.Remove(m_Content)
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>
    ''' The work item of a list: its IFilteredView T is shown in a workspace with the command tool
    ''' bar of UICommandDefinitionContainer.
    ''' </summary>
    Public Class WorkWithWorkItemBase(Of T As {Control, New})
        Inherits WorkItem

        Private ReadOnly m_Name As String
        Private ReadOnly m_UICommandDefinitionContainer As UICommandDefinitionContainer
        Private m_View As T
        Private m_DataSet As DataSet

        Public Sub New(ByVal name As String)
            m_Name = name
            m_UICommandDefinitionContainer = New UICommandDefinitionContainer(Me)
        End Sub

        Public ReadOnly Property Site() As String
            Get
                Return m_Name
            End Get
        End Property

        Public ReadOnly Property UICommandDefinitionContainer() As UICommandDefinitionContainer
            Get
                Return m_UICommandDefinitionContainer
            End Get
        End Property

        ''' <summary>The data set the list shows (the list sets it when it fills).</summary>
        Public Property DataSet() As DataSet
            Get
                Return m_DataSet
            End Get
            Set(ByVal value As DataSet)
                m_DataSet = value
            End Set
        End Property

        ''' <summary>The list, built in this work item with its tool bar on first use.</summary>
        Public ReadOnly Property View() As T
            Get
                If m_View Is Nothing Then
                    m_View = Items.AddNew(Of T)()
                    m_View.Controls.Add(New CommandToolStrip(Me, m_UICommandDefinitionContainer, Site))
                End If
                Return m_View
            End Get
        End Property

        ''' <summary>Shows the list in workspace, filled by fillMethod with the values of row.</summary>
        Public Sub Show(ByVal workspace As IWorkspace, Optional ByVal fillMethod As String = "", Optional ByVal row As DataRow = Nothing)
            Dim list As IFilteredView = TryCast(View, IFilteredView)
            Dim shown As Boolean = workspace.SmartParts.Contains(View)
            If list IsNot Nothing Then
                list.WorkWithMode = WorkWithMode.WorkWith
                list.FillMethod = fillMethod
                list.FillByRow = row
            End If
            State("FillByRow") = row
            Activate()
            workspace.Show(View)
            If shown AndAlso list IsNot Nothing Then list.FillData()
        End Sub

    End Class

    ''' <summary>The work item of a data provider's query screen: parameters, rows and commands.</summary>
    Public Class DataProviderWorkItemBase(Of T As {Control, New})
        Inherits WorkWithWorkItemBase(Of T)

        Public Sub New()
            MyBase.New(GetType(T).Name)
            UICommandDefinitionContainer.Add( _
                New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True), _
                New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5), _
                New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6), _
                New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P), _
                New UICommandDefinition("Select", Deklarit.Resources.Resources.Select, Site & ".Tasks", DeklaritCommands.View), _
                New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False), _
                New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel))
        End Sub

    End Class

    ''' <summary>A list shown in a dialog to pick a row (or, without Select, to look at the rows).</summary>
    Public Class SelectionListWorkItemBase
        Inherits WorkItem

        Private ReadOnly m_FilteredView As Control
        Private ReadOnly m_UnfilteredView As Control
        Private ReadOnly m_UICommandDefinitionContainer As UICommandDefinitionContainer
        Private m_DataSet As DataSet

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control)
            m_FilteredView = filteredView
            m_UnfilteredView = unfilteredView
            m_UICommandDefinitionContainer = New UICommandDefinitionContainer(Me)
        End Sub

        Public ReadOnly Property Site() As String
            Get
                Return m_FilteredView.GetType().Name
            End Get
        End Property

        Public ReadOnly Property UICommandDefinitionContainer() As UICommandDefinitionContainer
            Get
                Return m_UICommandDefinitionContainer
            End Get
        End Property

        Public Property DataSet() As DataSet
            Get
                Return m_DataSet
            End Get
            Set(ByVal value As DataSet)
                m_DataSet = value
            End Set
        End Property

        ''' <summary>
        ''' Shows the list (the unfiltered one when there is no row to filter by) filled by
        ''' fillMethod; returns the row picked with Select, or Nothing.
        ''' </summary>
        Public Function ShowModal(ByVal allowSelect As Boolean, ByVal fillMethod As String, ByVal row As DataRow) As DataRow
            Dim view As Control = If(row Is Nothing AndAlso m_UnfilteredView IsNot Nothing, m_UnfilteredView, m_FilteredView)
            If Not Items.Contains(view.GetType().Name & "|List") Then Items.Add(view, view.GetType().Name & "|List")
            Dim list As IFilteredView = CType(view, IFilteredView)
            list.WorkWithMode = WorkWithMode.Select
            list.FillMethod = fillMethod
            list.FillByRow = row
            State("FillByRow") = row
            If view.IsHandleCreated Then list.FillData()
            Dim commands As New UICommandDefinitionContainer(Me)
            If allowSelect Then commands.Add(New UICommandDefinition("Select", Deklarit.Resources.Resources.Select, Site, DeklaritCommands.View, Keys.Enter))
            commands.Add(m_UICommandDefinitionContainer.ToArray())
            Activate()
            Dim title As String = view.Text
            Dim info As ISmartPartInfoProvider = TryCast(view, ISmartPartInfoProvider)
            If info IsNot Nothing AndAlso info.GetSmartPartInfo(GetType(SmartPartInfo)) IsNot Nothing Then title = info.GetSmartPartInfo(GetType(SmartPartInfo)).Title
            Using dialog As New CommandDialog(Me, commands, Site, view, title)
                If dialog.ShowDialog() = DialogResult.OK AndAlso allowSelect Then Return list.SelectedRow
            End Using
            Return Nothing
        End Function

    End Class

End Namespace
