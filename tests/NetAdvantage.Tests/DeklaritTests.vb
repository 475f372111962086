Imports System.Data
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Win.Helper
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.ObjectBuilder
Imports Xunit

Public Class DeklaritTests
    Implements IDisposable

#Region "A small business component: data set, form, controller, work items, list"

    ''' <summary>One table with an auto-numbered key and a foreign key, as the business components have.</summary>
    Private Shared Function NewItems() As DataSet
        Dim data As New DataSet("Items")
        Dim table As DataTable = data.Tables.Add("Item")
        Dim key As DataColumn = table.Columns.Add("ItemID", GetType(Integer))
        key.AutoIncrement = True
        key.AutoIncrementSeed = -1
        key.AutoIncrementStep = -1
        table.Columns.Add("ParentID", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        table.PrimaryKey = New DataColumn() {key}
        Return data
    End Function

    Private Shared Function ParentRow() As DataRow
        Dim parent As New DataTable("Parent")
        parent.PrimaryKey = New DataColumn() {parent.Columns.Add("ParentID", GetType(Integer))}
        parent.Columns.Add("Name", GetType(String))
        Return parent.Rows.Add(7, "Spool 7")
    End Function

    Public Class ItemController
        Inherits FormControllerBase
        Public Saved As DataTable

        Public ReadOnly Property DataSet() As DataSet
            Get
                Return CType(State("InstanceDataSet"), DataSet)
            End Get
        End Property

        Public Overrides Sub DoUpdate()
            Saved = DataSet.Tables(0).GetChanges()
            DataSet.AcceptChanges()
        End Sub
    End Class

    Public Class ItemForm
        Inherits UserControl
        Implements IBusinessComponentUserControl

        Public ReadOnly NameBox As New TextBox With {.Tag = "Name"}
        Private ReadOnly m_Binding As New BindingSource
        Private m_Helper As GenericFormClass
        Private m_Mode As DeklaritMode

        Public Sub New()
            Controls.Add(NameBox)
            Controls.Add(New TextBox With {.Tag = "ParentID"})
            NameBox.DataBindings.Add("Text", m_Binding, "Name", False, DataSourceUpdateMode.OnPropertyChanged)
        End Sub

        <CreateNew()> Public Property Controller As ItemController

        Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal value As DeklaritMode)
                m_Mode = value
            End Set
        End Property

        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ChangeBinding()
            m_Mode = mode
            m_Helper = New GenericFormClass("Items", "Item", "Item", mode, Controller.DataSet, Controller.DataSet.Tables(0).Columns, Controls, New ArrayList, True)
            m_Helper.FormLoadStyle()
            If m_Helper.IsInsert() AndAlso Not isCopy Then
                Dim row As DataRow = CType(m_Binding.AddNew(), DataRowView).Row
                For Each column As String In DataSetUtil.CopyForeignKeyValues(row, foreignKeys)
                    m_Helper.SetReadOnly(column, True)
                Next
            End If
        End Sub

        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            m_Binding.DataSource = Controller.DataSet
            m_Binding.DataMember = "Item"
        End Sub

        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If m_Helper.IsInsert() Then
                m_Mode = DeklaritMode.Update
                m_Helper.Mode = m_Mode
                m_Helper.FormLoadStyle()
            End If
        End Sub

        <OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
            Controller.WorkItem.Items.Add(m_Binding, "Item|Item")
        End Sub

        <LocalCommandHandler("Save")> Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            If GenericFormClass.EndEditBindingSource(m_Binding, Controller.WorkItem, Me) Then Controller.Update(Me)
        End Sub

        <LocalCommandHandler("Close")> Public Sub CloseForm(ByVal sender As Object, ByVal e As EventArgs)
            ParentForm.DialogResult = DialogResult.OK
        End Sub
    End Class

    Public Class ItemWorkItem
        Inherits FormWorkItemBase

        Public Overrides Function CreateDataSet() As DataSet
            Return NewItems()
        End Function

        Protected Overrides Sub OnInitialized()
            m_FormDefinitionDictionary.Add("Item", New FormDefinition(Me, New ItemForm, "Items", "Items of a spool", "NetAdvantage"))
            RootForm.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(RootForm.Site))
            RootForm.UICommandDefinitionContainer.Add(New UICommandDefinition("NewChild", "Child", RootForm.Site & ".New", 3, Nothing, DeklaritMode.EnableInDisplay))
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return m_FormDefinitionDictionary("Item")
            End Get
        End Property
    End Class

    Public Class UpdatedListener
        Public ReadOnly Received As New List(Of ComponentEventArgs)

        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/Item")> _
        Public Sub OnUpdated(ByVal sender As Object, ByVal e As ComponentEventArgs)
            Received.Add(e)
        End Sub
    End Class

    Public Class ItemListController
        Inherits Controller
        Public Refreshed As Integer

        <LocalCommandHandler("Refresh")> Public Sub RefreshList(ByVal sender As Object, ByVal e As EventArgs)
            Refreshed += 1
        End Sub
    End Class

    Public Class ItemList
        Inherits UserControl
        Implements IFilteredView

        Public ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill}
        Public Mode As WorkWithMode
        Public Method As String
        Public Refreshed As Integer
        Private m_Selected As DataRow

        Public Sub New()
            Controls.Add(Grid)
            AddHandler Load, Sub() FillData()
        End Sub

        <CreateNew()> Public Property Controller As ItemListController

        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal value As WorkWithMode)
                Mode = value
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal value As String)
                Method = value
            End Set
        End Property

        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal value As DataRow)
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_Selected
            End Get
        End Property

        Public Sub FillData() Implements IFilteredView.FillData
            Dim items As DataTable = NewItems().Tables(0)
            items.Rows.Add(Nothing, 7, "Bolt")
            items.Rows.Add(Nothing, 7, "Nut")
            Grid.DataSource = items
        End Sub

        <LocalCommandHandler("Select")> Public Sub SelectRow(ByVal sender As Object, ByVal e As EventArgs)
            m_Selected = CType(Grid.CurrentRow.DataBoundItem, DataRowView).Row
            ParentForm.DialogResult = DialogResult.OK
        End Sub

        <LocalCommandHandler("Refresh")> Public Sub RefreshList(ByVal sender As Object, ByVal e As EventArgs)
            Refreshed += 1
        End Sub
    End Class

    Public Class ItemSelectionList
        Inherits SelectionListWorkItemBase
        Public ReadOnly List As ItemList

        Public Sub New()
            Me.New(New ItemList)
        End Sub

        Private Sub New(ByVal list As ItemList)
            MyBase.New(list, Nothing)
            Me.List = list
        End Sub
    End Class

    Public Class ItemWorkWith
        Inherits WorkWithWorkItemBase(Of ItemList)

        Public Sub New()
            MyBase.New("Item")
            UICommandDefinitionContainer.Add( _
                New UICommandDefinition("Tasks", "Tasks", Site, True), _
                New UICommandDefinition("Refresh", "Refresh", Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "Item.Select"))
        End Sub
    End Class

    Public Class SelectOnly
        Implements IPermissionService

        Public Function IsGranted(ByVal permission As String) As Boolean Implements IPermissionService.IsGranted
            Return permission.EndsWith(".Select")
        End Function
    End Class

    ''' <summary>Runs action once control is shown in its dialog, and closes a dialog the action leaves open.</summary>
    Private Sub WhenShown(ByVal control As Control, ByVal action As Action(Of CommandDialog))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, _
            Sub()
                Dim dialog As CommandDialog = TryCast(control.FindForm(), CommandDialog)
                If dialog Is Nothing OrElse Not dialog.Visible Then Return
                timer.Stop()
                Try
                    action(dialog)
                Catch ex As Exception
                    m_Failure = ex
                Finally
                    If dialog.DialogResult = DialogResult.None Then dialog.DialogResult = DialogResult.Cancel
                End Try
            End Sub
        timer.Start()
    End Sub

    Private Shared Function Enabled(ByVal dialog As CommandDialog) As String
        Return String.Join(",", dialog.ToolStrip.CommandItems().Where(Function(i) i.Enabled).Select(Function(i) i.Name))
    End Function

    Private ReadOnly m_Root As New WorkItem()
    Private m_Failure As Exception

    ''' <summary>A failure inside a shown dialog fails the test.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If m_Failure IsNot Nothing Then Throw New Exception("In the dialog: " & m_Failure.ToString())
    End Sub

#End Region

#Region "Forms"

    <Fact>
    Public Sub FormDefinitionShowsTheFormInEachModeWithThatModesCommands()
        Dim expected As New Dictionary(Of DeklaritMode, String) From {
            {DeklaritMode.Insert, "Save,SaveAndClose,SaveAndNew,Close|False"},
            {DeklaritMode.Update, "Save,SaveAndClose,SaveAndNew,Close,NewChild|False"},
            {DeklaritMode.View, "Close,NewChild|True"},
            {DeklaritMode.Delete, "DeleteInstance,Close,NewChild|True"}}
        For Each mode As DeklaritMode In expected.Keys
            Dim workItem As ItemWorkItem = m_Root.Items.AddNew(Of ItemWorkItem)()
            If mode <> DeklaritMode.Insert Then
                workItem.DataSet.Tables(0).Rows.Add(Nothing, 7, "Stored")
                workItem.DataSet.AcceptChanges()
            End If
            Dim form As ItemForm = CType(workItem.RootForm.FormControl, ItemForm)
            Dim seen As String = Nothing
            WhenShown(form, Sub(dialog) seen = Enabled(dialog) & "|" & form.NameBox.ReadOnly)
            Assert.Equal(DialogResult.Cancel, workItem.RootForm.Show(mode, ParentRow()))
            workItem.Terminate()
            Assert.Equal(expected(mode), seen)
        Next
    End Sub

    <Fact>
    Public Sub SaveWritesThroughDoUpdateAndPublishesTheUpdatedTopic()
        Dim listener As UpdatedListener = m_Root.Items.AddNew(Of UpdatedListener)()
        Dim workItem As ItemWorkItem = m_Root.Items.AddNew(Of ItemWorkItem)()
        Dim form As ItemForm = CType(workItem.RootForm.FormControl, ItemForm)
        Dim afterSave As String = Nothing
        WhenShown(form, Sub(dialog)
                            form.NameBox.Text = "Flange"
                            dialog.ToolStrip.Items("Save").PerformClick()
                            afterSave = Enabled(dialog)
                            dialog.ToolStrip.Items("Close").PerformClick()
                        End Sub)
        Assert.Equal(DialogResult.OK, workItem.RootForm.Show(DeklaritMode.Insert, ParentRow()))
        Dim saved As DataRow = form.Controller.Saved.Rows.Cast(Of DataRow)().Single()
        Assert.Equal(DataRowState.Added, saved.RowState)
        Assert.Equal(New Object() {"Flange", 7}, New Object() {saved("Name"), saved("ParentID")})
        Assert.Equal("Item", listener.Received.Single().ComponentName)
        ' once stored, the form goes on as an update: its child records can be opened
        Assert.Equal("Save,SaveAndClose,SaveAndNew,Close,NewChild", afterSave)
    End Sub

    <Theory>
    <InlineData(DeklaritMode.Insert, False, False)>
    <InlineData(DeklaritMode.AddNewLink, False, False)>
    <InlineData(DeklaritMode.Update, True, False)>
    <InlineData(DeklaritMode.ViewDialog, True, True)>
    <InlineData(DeklaritMode.Delete, True, True)>
    Public Sub GenericFormClassLocksTheKeyWhenUpdatingAndEverythingWhenViewingOrDeleting(ByVal mode As DeklaritMode, ByVal keyLocked As Boolean, ByVal fieldsLocked As Boolean)
        Dim table As New DataTable("Code")
        table.PrimaryKey = New DataColumn() {table.Columns.Add("Code", GetType(String))}
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("Active", GetType(Boolean))
        Dim form As New UserControl
        Dim code As New TextBox With {.Tag = "Code"}
        Dim name As New TextBox With {.Tag = "Name"}
        Dim active As New CheckBox With {.Tag = "Active"}
        Dim panel As New Panel
        panel.Controls.AddRange(New Control() {name, active})
        form.Controls.AddRange(New Control() {code, panel})
        Dim helper As New GenericFormClass("Codes", "Code", "Code", mode, New DataSet, table.Columns, form.Controls, New ArrayList, True)
        helper.FormLoadStyle()
        Assert.Equal(New Boolean() {keyLocked, fieldsLocked, fieldsLocked}, New Boolean() {code.ReadOnly, name.ReadOnly, Not active.Enabled})
    End Sub

    <Fact>
    Public Sub CopyForeignKeyValuesCopiesTheParentsKeyAndNamesTheColumnsFilled()
        Dim item As DataRow = NewItems().Tables(0).NewRow()
        Dim filled As List(Of String) = DataSetUtil.CopyForeignKeyValues(item, ParentRow())
        Assert.Equal(New String() {"ParentID"}, filled.ToArray())
        Assert.Equal(7, item("ParentID"))
        Assert.True(item.IsNull("Name"))
        Assert.Empty(DataSetUtil.CopyForeignKeyValues(item, Nothing))
    End Sub

    Public Class ItemGrid
        Inherits Deklarit.Controls.DeklaritDataGrid
        Public Asked As String

        Protected Overrides Function CreateDataSet() As DataSet
            Return NewItems()
        End Function

        Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
            Asked = String.Join(" ", FillMethod, startRow, maxRows)
            dataSet.Tables(0).Rows.Add(Nothing, 7, "Bolt")
            dataSet.Tables(0).Rows.Add(Nothing, 7, "Nut")
        End Sub
    End Class

#End Region

#Region "Lists, commands and permissions"

    <Fact>
    Public Sub DataGridFillsAPageOrAllRowsShowsTheRootTableAndActivatesTheFirstRow()
        Using shell As New Form
            Dim grid As New ItemGrid With {.PageSize = 25}
            shell.Controls.Add(grid)
            shell.Show()
            grid.Fill()
            Assert.Equal("Fill 0 25", grid.Asked)
            Assert.Same(grid.DataView, grid.DataSource)
            Assert.Equal("Bolt", grid.DataView(grid.CurrentRowIndex)("Name"))
            grid.FillByPage = False
            grid.Fill()
            Assert.Equal("Fill 0 -1", grid.Asked)
        End Using
    End Sub

    <Fact>
    Public Sub SelectionListReturnsTheChosenRowAndNothingWhenOnlyViewed()
        Dim workItem As ItemSelectionList = m_Root.Items.AddNew(Of ItemSelectionList)()
        WhenShown(workItem.List, Sub(dialog)
                                     workItem.List.Grid.CurrentCell = workItem.List.Grid.Rows(1).Cells(0)
                                     dialog.ToolStrip.Items("Select").PerformClick()
                                 End Sub)
        Dim chosen As DataRow = workItem.ShowModal(True, "FillByParentID", ParentRow())
        Assert.Equal("Nut", chosen("Name"))
        Assert.Equal(WorkWithMode.Select, workItem.List.Mode)
        Assert.Equal("FillByParentID", workItem.List.Method)
        Dim offered As String = Nothing
        WhenShown(workItem.List, Sub(dialog) offered = Enabled(dialog))
        Assert.Null(workItem.ShowModal(False, "FillByParentID", ParentRow()))
        Assert.Equal("", offered)
    End Sub

    <Fact>
    Public Sub ToolbarClickRunsTheLocalCommandHandlersBuiltInThatWorkItemOnly()
        Using shell As New Form
            Dim workspace As New TabWorkspace With {.Dock = DockStyle.Fill}
            shell.Controls.Add(workspace)
            m_Root.Workspaces.Add(workspace, "main")
            shell.Show()
            Dim other As ItemWorkWith = m_Root.Items.AddNew(Of ItemWorkWith)()
            Dim list As ItemList = other.View
            Dim workItem As ItemWorkWith = m_Root.Items.AddNew(Of ItemWorkWith)()
            workItem.Show(m_Root.Workspaces("main"))
            workItem.View.Controls.OfType(Of CommandToolStrip)().Single().Items("Refresh").PerformClick()
            Assert.Equal(New Integer() {1, 1, 0, 0}, New Integer() {workItem.View.Refreshed, workItem.View.Controller.Refreshed, list.Refreshed, list.Controller.Refreshed})
        End Using
    End Sub

    <Fact>
    Public Sub PermissionStringsNeedEveryPartAndRefuseTheNegatedOnes()
        Dim view As New UICommandDefinition("View", "View", "Item.Tasks", DeklaritCommands.View, Nothing, "Item.Select;!Item.Update")
        Dim update As New UICommandDefinition("Update", "Update", "Item.Tasks", DeklaritCommands.Update, Nothing, "Item.Update")
        Dim reader As New WorkItem()
        reader.Services.Add(GetType(IPermissionService), New SelectOnly)
        ' the local user holds every permission, so View gives way to Update
        Assert.Equal(New Boolean() {False, True, True, False}, New Boolean() {view.IsPermitted(m_Root), update.IsPermitted(m_Root), view.IsPermitted(reader), update.IsPermitted(reader)})
    End Sub

    <Fact>
    Public Sub MenuAdapterPutsFoldersAndEntriesInTheMenuAndExecutesTheEntrysCommand()
        Dim container As New UICommandDefinitionContainer(m_Root)
        container.Add(New UICommandDefinition("Items", "Items", "MainMenu.BusinessComponents", 11, Nothing, "Item.Select"), _
                      New UICommandDefinition("BusinessComponents", "Business Components", "MainMenu", 0, False, True))
        Dim menu As New MenuStrip
        CType(New UICommandDefinitionMenuAdapterService(menu), IUICommandDefinitionAdapterService).AddElements(m_Root, container, Nothing)
        Dim executed As Integer = 0
        AddHandler m_Root.Commands("Items").ExecuteAction, Sub() executed += 1
        Dim folder As ToolStripMenuItem = CType(menu.Items.Cast(Of ToolStripItem)().Single(), ToolStripMenuItem)
        Assert.Equal("Business Components", folder.Text)
        folder.DropDownItems.Cast(Of ToolStripItem)().Single().PerformClick()
        Assert.Equal(1, executed)
    End Sub

#End Region

End Class
