Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports Deklarit.Controls
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Xunit

''' <summary>
''' The jobs as a user runs them: the shell started as Sub Main starts it, a navigation entry's
''' command executed, the screen's tool bar commands clicked, the dialogs they open answered.
''' </summary>
Partial Public Class JobTests
    Implements IDisposable

    Private ReadOnly m_Root As New WorkItem()
    Private ReadOnly m_Shell As Form
    Private m_Failure As Exception

    Public Sub New()
        m_Shell = NetAdvantage.Program.CreateShell(m_Root)
        m_Shell.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Answers.ForEach(Sub(timer) timer.Dispose())
        m_Shell.Dispose()
        If m_Failure IsNot Nothing Then Throw New Exception("In a dialog: " & m_Failure.ToString())
        If Messages.Count > 0 Then Throw New Exception("Messages: " & String.Join(" | ", Messages))
    End Sub

#Region "Driving the program"

    ''' <summary>Executes a navigation entry's command; the screen it shows in "main".</summary>
    Private Function Open(ByVal entry As String) As Control
        m_Root.Commands("ValtatiaGeneric." & entry & "Command").Execute()
        Application.DoEvents()
        Return Main
    End Function

    Private Shared Function Descendants(Of T As Control)(ByVal parent As Control) As IEnumerable(Of T)
        Dim found As New List(Of T)
        For Each child As Control In parent.Controls
            If TypeOf child Is T Then found.Add(CType(child, T))
            found.AddRange(Descendants(Of T)(child))
        Next
        Return found
    End Function

    ''' <summary>Clicks the tool bar command of a screen or dialog.</summary>
    Private Shared Sub Click(ByVal screen As Control, ByVal command As String)
        Dim item As ToolStripItem = Descendants(Of CommandToolStrip)(screen).First().CommandItems().First(Function(i) i.Name = command)
        Assert.True(item.Enabled, command & " is disabled")
        item.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Answers the next dialog that opens with action; a dialog left open is cancelled. A message
    ''' box that opens meanwhile is noted in Messages and closed.
    ''' </summary>
    Private Sub WhenDialog(ByVal action As Action(Of CommandDialog))
        Dim started As Boolean = False
        Dim timer As New Timer With {.Interval = 50}
        m_Answers.Add(timer)
        AddHandler timer.Tick,
            Sub()
                CloseMessageBoxes()
                If started Then Return
                Dim dialog As CommandDialog = Application.OpenForms.OfType(Of CommandDialog)().LastOrDefault(Function(f) f.Visible)
                If dialog Is Nothing Then Return
                started = True
                Try
                    action(dialog)
                Catch ex As Exception
                    m_Failure = If(m_Failure, ex)
                Finally
                    If Not dialog.IsDisposed AndAlso dialog.Visible AndAlso dialog.DialogResult = DialogResult.None Then dialog.DialogResult = DialogResult.Cancel
                    timer.Dispose()
                End Try
            End Sub
        timer.Start()
    End Sub

    ''' <summary>The answers still waiting for a dialog: a test that ends before its dialog opens drops them.</summary>
    Private ReadOnly m_Answers As New List(Of Timer)

    ''' <summary>The texts of the message boxes shown while a dialog was answered.</summary>
    Private ReadOnly Messages As New List(Of String)

    ''' <summary>Notes in Messages, and closes, the modal windows open that are no command dialog.</summary>
    Private Sub CloseMessageBoxes()
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.Modal AndAlso Not TypeOf f Is CommandDialog).ToList()
            Messages.Add(String.Join(" ", Descendants(Of Control)(box).Select(Function(c) c.Text)))
            box.DialogResult = DialogResult.Cancel
        Next
    End Sub

    Private Shared Function Grid(ByVal screen As Control) As DeklaritDataGrid
        Return Descendants(Of DeklaritDataGrid)(screen).First()
    End Function

    ''' <summary>The shown rows holding value in some column.</summary>
    Private Shared Function RowsWith(ByVal screen As Control, ByVal value As String) As List(Of Integer)
        Dim view As DataView = Grid(screen).DataView
        Return Enumerable.Range(0, view.Count).Where(Function(i) view(i).Row.ItemArray.Any(Function(v) value = v.ToString() OrElse (TypeOf v Is Decimal AndAlso CDec(v) = CDec(value)))).ToList()
    End Function

    ''' <summary>
    ''' Types value into the first editable field of a form that is no reference to another record
    ''' (a text one when there is one), as a user does: the field has the focus. A form of
    ''' references only takes the record keyed value through its first field's button (Choose).
    ''' </summary>
    Private Sub Type(ByVal dialog As CommandDialog, ByVal value As Integer)
        Dim fields As List(Of TextBox) = Descendants(Of TextBox)(dialog).Where(Function(t) t.Visible AndAlso Not t.ReadOnly AndAlso t.Enabled AndAlso t.DataBindings.Count > 0 AndAlso Not t.DataBindings(0).BindingMemberInfo.BindingField.EndsWith("ID")).ToList()
        If fields.Count = 0 Then
            Choose(References(dialog).First(), value)
            Return
        End If
        Dim field As TextBox = fields.OrderBy(Function(t) If(t.DataBindings(0).PropertyName = "Text", 0, 1)).First()
        dialog.ActiveControl = field
        If field.DataBindings(0).PropertyName = "Text" Then
            field.Text = value.ToString()
        Else
            CallByName(field, "Value", CallType.Set, value)
        End If
    End Sub

#End Region

    ''' <summary>The navigation entries that include takes, by their component or provider name.</summary>
    Private Shared Iterator Function EntriesWhere(ByVal include As Func(Of UICommandDefinition, Boolean)) As IEnumerable(Of Object())
        For Each definition As UICommandDefinition In New NetAdvantage.MainWorkItem().UICommandDefinitionContainer
            If include(definition) Then Yield New Object() {definition.Name.Split("."c)(1).Replace("Command", "")}
        Next
    End Function

    Public Shared Function BusinessComponents() As IEnumerable(Of Object())
        Return EntriesWhere(Function(d) d.Parent.EndsWith(".BusinessComponents"))
    End Function

    ''' <summary>
    ''' Insert, Update, Copy and Delete from a component's list: each dialog saves or deletes
    ''' through the database and the open list shows the result.
    ''' </summary>
    <Theory(), MemberData(NameOf(BusinessComponents))>
    Public Sub AComponentsListInsertsUpdatesCopiesAndDeletesItsRecords(ByVal entry As String)
        Dim list As Control = Open(entry)
        Dim value As Integer = New Random().Next(1000, 9990)
        WhenDialog(Sub(dialog)
                       Type(dialog, value)
                       Click(dialog, "SaveAndClose")
                   End Sub)
        Click(list, "Insert")
        Assert.Equal(1, RowsWith(list, value.ToString()).Count)

        Grid(list).Rows(RowsWith(list, value.ToString())(0)).Activate()
        WhenDialog(Sub(dialog)
                       Type(dialog, value + 1)
                       Click(dialog, "SaveAndClose")
                   End Sub)
        Click(list, "Update")
        Assert.Equal(1, RowsWith(list, (value + 1).ToString()).Count)

        Grid(list).Rows(RowsWith(list, (value + 1).ToString())(0)).Activate()
        WhenDialog(Sub(dialog)
                       Type(dialog, value + 2)
                       Click(dialog, "SaveAndClose")
                   End Sub)
        Click(list, "Copy")
        Assert.Equal(1, RowsWith(list, (value + 2).ToString()).Count)

        For Each shown As String In New String() {(value + 2).ToString(), (value + 1).ToString()}
            Grid(list).Rows(RowsWith(list, shown)(0)).Activate()
            WhenDialog(Sub(dialog) Click(dialog, "DeleteInstance"))
            Click(list, "Delete")
            Assert.Empty(RowsWith(list, shown))
        Next
    End Sub

    ''' <summary>A list's tool bar command runs the handlers built for that list only.</summary>
    <Fact()>
    Public Sub AListsCommandActsOnThatListOnly()
        Dim chargeTypes As Control = Open("aChargeType")
        Dim testTypes As Control = Open("aTestTypes")
        Dim stored As DataRow = Store("aChargeType")
        Try
            Click(testTypes, "FillAll")
            Assert.DoesNotContain(stored("ChargeTypeID"), Keys(chargeTypes))
            Click(chargeTypes, "FillAll")
            Assert.Contains(stored("ChargeTypeID"), Keys(chargeTypes))
        Finally
            Remove(stored)
        End Try
    End Sub

    ''' <summary>A list's column header menu narrows the rows to a value of the column; (All) shows them all again.</summary>
    <Fact()>
    Public Sub AListsHeaderMenuFiltersItsRowsByAValueOfTheColumn()
        Dim picked As String = Guid.NewGuid().ToString("N")
        Dim chargeTypes As New ValtatiaGeneric.aChargeTypeDataSet()
        For Each group As String In {picked, picked, "other"}
            chargeTypes.Tables(0).Rows.Add()("ChargeTypeGroup") = group
        Next
        Adapter("aChargeType").Update(chargeTypes)
        Try
            Dim list As Control = Open("aChargeType")
            Dim all As Object() = Keys(list)
            Dim filter As Action(Of String) =
                Sub(item)
                    Dim menu As ContextMenuStrip = Grid(list).Columns("ChargeTypeGroup").HeaderCell.ContextMenuStrip
                    menu.Show(Grid(list), 0, 0)
                    menu.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = item).PerformClick()
                End Sub
            filter(picked)
            Assert.Equal(2, Keys(list).Length)
            Assert.Equal(2, RowsWith(list, picked).Count)
            filter("(All)")
            Assert.Equal(all, Keys(list))
        Finally
            Remove(chargeTypes.Tables(0).Select())
        End Try
    End Sub

    ''' <summary>A key pressed on the grid of the list shown in main runs the list's command with that shortcut.</summary>
    <Fact()>
    Public Sub AShortcutKeyOnTheShownListRunsItsCommand()
        Dim chargeTypes As Control = Open("aChargeType")
        Dim stored As DataRow = Store("aChargeType")
        Try
            Grid(chargeTypes).PreProcessMessage(Message.Create(Grid(chargeTypes).Handle, &H100, New IntPtr(Windows.Forms.Keys.F6), IntPtr.Zero))
            Assert.Contains(stored("ChargeTypeID"), Keys(chargeTypes))
        Finally
            Remove(stored)
        End Try
    End Sub

    ''' <summary>
    ''' The New commands for child records follow the record: enabled once Save stored a new
    ''' record, disabled on the unsaved record Save and New gives.
    ''' </summary>
    <Theory(), InlineData("xSuburbs", "NewxAddresses"), InlineData("xDepartment", "NewxContacts")>
    Public Sub ChildRecordsCanBeMadeOnceANewRecordIsSaved(ByVal entry As String, ByVal command As String)
        Dim list As Control = Open(entry)
        Dim value As Integer = New Random().Next(1000, 9990)
        Dim enabled As String = ""
        WhenDialog(Sub(form)
                       Dim item As ToolStripItem = form.ToolStrip.CommandItems().Single(Function(i) i.Name = command)
                       Type(form, value)
                       Click(form, "Save")
                       enabled &= item.Enabled.ToString()
                       Click(form, "SaveAndNew")
                       enabled &= "," & item.Enabled.ToString()
                   End Sub)
        Click(list, "Insert")
        Assert.Equal("True,False", enabled)
        Remove(Stored(entry, Keys(list)(Assert.Single(RowsWith(list, value.ToString())))))
    End Sub

End Class
