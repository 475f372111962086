Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.WinForms
Imports ValtatiaGeneric
Imports Xunit

Partial Public Class JobTests

    ''' <summary>Each (component, child) of the Relationships entries its list registers.</summary>
    Public Shared Iterator Function Relationships() As IEnumerable(Of Object())
        For Each entry As Object() In BusinessComponents()
            Dim list As Object = Activator.CreateInstance(GetType(NetAdvantage.MainWorkItem).Assembly.GetType("NetAdvantage.WorkItems." & CStr(entry(0)) & "WorkWithWorkItem", True))
            For Each definition As UICommandDefinition In list.UICommandDefinitionContainer
                If definition.Parent.EndsWith(".Relationships") Then Yield New Object() {entry(0), definition.Name}
            Next
        Next
    End Function

    Private Shared Function Adapter(ByVal component As String) As BusinessComponentDataAdapter
        Return CType(GetType(DataAdapterFactory).GetMethod("Get" & component & "DataAdapter").Invoke(Nothing, Nothing), BusinessComponentDataAdapter)
    End Function

    ''' <summary>Stores through the business layer a new record of component, linked to parent when given.</summary>
    Private Shared Function Store(ByVal component As String, Optional ByVal parent As DataRow = Nothing) As DataRow
        Dim row As DataRow = NewDataSet(component).Tables(component).NewRow()
        For Each key As DataColumn In row.Table.PrimaryKey.Where(Function(c) Not c.AutoIncrement)
            row(key) = Guid.NewGuid().ToString("N").Substring(0, 12)
        Next
        If parent IsNot Nothing AndAlso row.Table.Columns.Contains(KeyOf(parent).ColumnName) Then row(KeyOf(parent).ColumnName) = parent(KeyOf(parent))
        row.Table.Rows.Add(row)
        Adapter(component).Update(row.Table.DataSet)
        Return row
    End Function

    ''' <summary>The stored record of component with that key (Nothing when there is none).</summary>
    Private Shared Function Stored(ByVal component As String, ByVal key As Object) As DataRow
        Dim data As DataSet = NewDataSet(component)
        Adapter(component).Fill(data, key)
        Return data.Tables(component).Rows.Cast(Of DataRow)().FirstOrDefault()
    End Function

    ''' <summary>Deletes stored rows, children first.</summary>
    Private Shared Sub Remove(ByVal ParamArray rows As DataRow())
        For Each row As DataRow In rows
            row.Delete()
            Adapter(row.Table.TableName).Update(row.Table.DataSet)
        Next
    End Sub

    Private Shared Function KeyOf(ByVal row As DataRow) As DataColumn
        Return row.Table.PrimaryKey(0)
    End Function

    ''' <summary>The key values of the rows a list's grid shows.</summary>
    Private Shared Function Keys(ByVal screen As Control) As Object()
        Dim view As DataView = Grid(screen).DataView
        Return view.Cast(Of DataRowView)().Select(Function(r) r(view.Table.PrimaryKey(0).ColumnName)).ToArray()
    End Function

    ''' <summary>Shows all rows of a component's list and activates row in it.</summary>
    Private Shared Sub Activate(ByVal list As Control, ByVal row As DataRow)
        Click(list, "FillAll")
        Grid(list).Rows(Array.IndexOf(Keys(list), row(KeyOf(row)))).Activate()
    End Sub

    Private ReadOnly Property Main() As Control
        Get
            Return CType(CType(m_Root.Workspaces("main"), TabWorkspace).ActiveSmartPart, Control)
        End Get
    End Property

    ''' <summary>
    ''' A parent record with a child record linked to it and one that is not: activating the parent
    ''' in its list and clicking the relationship shows in main the child's list of the linked one.
    ''' </summary>
    <Theory(), MemberData(NameOf(Relationships))>
    Public Sub ARelationshipOpensTheChildListOfTheCurrentRow(ByVal component As String, ByVal child As String)
        Dim parent As DataRow = Store(component)
        Dim linked As DataRow = Store(child, parent)
        Dim other As DataRow = Store(child)
        Try
            Dim list As Control = Open(component)
            Activate(list, parent)
            Click(list, child)
            Assert.Equal(child, Grid(Main).DataView.Table.TableName)
            If linked.Table.Columns.Contains(KeyOf(parent).ColumnName) Then
                Assert.Equal(New Object() {linked(KeyOf(linked))}, Keys(Main))
            Else
                ' aJobs' aQuotes and aQuoteMaterials hold no job: their lists know no job filter and
                ' show every record, as the child's own list does.
                Assert.Equal(Keys(Main), Keys(Open(child)))
            End If
        Finally
            Remove(other, linked, parent)
        End Try
    End Sub

    ''' <summary>
    ''' From the form of a stored record: New opens the child's form for a new record linked to it,
    ''' the link hidden, and saves it; View lists (in a dialog) the child records linked to it.
    ''' </summary>
    <Theory(), MemberData(NameOf(Relationships))>
    Public Sub AFormsNewAndViewOpenTheChildFormAndListOfTheRecord(ByVal component As String, ByVal child As String)
        Dim parent As DataRow = Store(component)
        Dim other As DataRow = Store(child)
        Dim key As String = KeyOf(parent).ColumnName
        Dim record As DataRow = Nothing
        Dim viewed As Object() = Nothing
        Try
            Dim list As Control = Open(component)
            Activate(list, parent)
            WhenDialog(Sub(form)
                           WhenDialog(Sub(childForm)
                                          record = RecordOf(childForm)
                                          If record.Table.Columns.Contains(key) Then
                                              Assert.Equal(parent(key), record(key))
                                              Dim link As List(Of Control) = Descendants(Of Control)(childForm).Where(Function(c) c.DataBindings.Cast(Of Binding)().Any(Function(b) b.BindingMemberInfo.BindingField = key)).ToList()
                                              Assert.NotEmpty(link)
                                              Assert.DoesNotContain(link, Function(c) c.Visible)
                                          End If
                                          Click(childForm, "SaveAndClose")
                                      End Sub)
                           Click(form, "New" & child)
                           WhenDialog(Sub(childList) viewed = Keys(childList))
                           Click(form, "View" & child)
                           Click(form, "Close")
                       End Sub)
            Click(list, "Update")
            Assert.NotNull(Stored(child, record(KeyOf(record))))
            If record.Table.Columns.Contains(key) Then
                Assert.Equal(New Object() {record(KeyOf(record))}, viewed)
            Else
                ' aJobs' aQuotes and aQuoteMaterials: every record, as from the list
                Assert.Equal(Keys(Open(child)), viewed)
            End If
        Finally
            If record IsNot Nothing AndAlso Not IsDBNull(record(KeyOf(record))) Then Remove(Stored(child, record(KeyOf(record))))
            Remove(other, parent)
        End Try
    End Sub

    ''' <summary>Publishes topic://NetAdvantage/OpenBusinessComponent for the record of component with that key.</summary>
    Private Sub Publish(ByVal component As String, ByVal mode As DeklaritMode, ByVal keyName As String, ByVal key As Object)
        m_Root.EventTopics("topic://NetAdvantage/OpenBusinessComponent").Fire(Me, New OpenComponentEventArgs(component, mode, New Dictionary(Of String, Object) From {{keyName, key}}), Nothing, PublicationScope.Global)
        Application.DoEvents()
    End Sub

    ''' <summary>The record a form dialog shows.</summary>
    Private Shared Function RecordOf(ByVal dialog As CommandDialog) As DataRow
        Return CType(Descendants(Of Control)(dialog).First(Function(c) c.DataBindings.Count > 0).DataBindings(0).BindingManagerBase.Current, DataRowView).Row
    End Function

    ''' <summary>Publishing OpenBusinessComponent in View mode shows that record in its form, read only.</summary>
    <Theory(), MemberData(NameOf(BusinessComponents))>
    Public Sub OpeningAComponentShowsTheRecord(ByVal component As String)
        Dim stored As DataRow = Store(component)
        Dim shown As DataRow = Nothing
        Try
            WhenDialog(Sub(form)
                           shown = RecordOf(form)
                           Assert.False(form.ToolStrip.CommandItems().Single(Function(i) i.Name = "Save").Enabled)
                       End Sub)
            Publish(component, DeklaritMode.View, KeyOf(stored).ColumnName, stored(KeyOf(stored)))
            Assert.Equal(component, shown.Table.TableName)
            Assert.Equal(stored(KeyOf(stored)), shown(KeyOf(shown)))
        Finally
            Remove(stored)
        End Try
    End Sub

    ''' <summary>
    ''' Publishing OpenBusinessComponent in Update mode opens the record to edit and save, in Delete
    ''' mode to delete; an unknown component opens nothing.
    ''' </summary>
    <Fact()>
    Public Sub OpeningAComponentUpdatesOrDeletesTheRecordAndAnUnknownOneNothing()
        Dim key As Object = Store("aJobs")("JobID")
        Try
            WhenDialog(Sub(form)
                           Type(form, 4321)
                           Click(form, "SaveAndClose")
                       End Sub)
            Publish("aJobs", DeklaritMode.Update, "JobID", key)
            Assert.Contains("4321", Stored("aJobs", key).ItemArray.Select(Function(v) v.ToString()))

            Dim opened As New List(Of String)
            Using guard As New Timer With {.Interval = 50}
                AddHandler guard.Tick, Sub()
                                           For Each dialog As CommandDialog In Application.OpenForms.OfType(Of CommandDialog)().Where(Function(f) f.Visible).ToList()
                                               opened.Add(dialog.Text)
                                               dialog.DialogResult = DialogResult.Cancel
                                           Next
                                       End Sub
                guard.Start()
                Publish("aJob", DeklaritMode.View, "JobID", key)
            End Using
            Assert.Empty(opened)

            WhenDialog(Sub(form) Click(form, "DeleteInstance"))
            Publish("aJobs", DeklaritMode.Delete, "JobID", key)
            Assert.Null(Stored("aJobs", key))
        Finally
            If Stored("aJobs", key) IsNot Nothing Then Remove(Stored("aJobs", key))
        End Try
    End Sub

    ''' <summary>
    ''' In a selection list, a double-click on a column header (as to sort) leaves the list open;
    ''' one on a row picks that row.
    ''' </summary>
    <Fact()>
    Public Sub ASelectionListPicksTheRowDoubleClickedButNothingOnAHeaderDoubleClick()
        Dim stored As DataRow = Store("aChargeType")
        Dim picked As Object = Nothing
        Try
            WhenDialog(Sub(form)
                           Dim field As TextBox = References(form).First(Function(t) t.DataBindings(0).BindingMemberInfo.BindingField = "ChargeTypeID")
                           WhenDialog(Sub(list)
                                          Dim dataGrid As DataGridView = Grid(list)
                                          Dim doubleClick As Action(Of Integer) =
                                              Sub(y)
                                                  Cursor.Position = dataGrid.PointToScreen(New Drawing.Point(5, y))
                                                  For Each msg As Integer In {&H201, &H202, &H203, &H202}
                                                      dataGrid.WindowTarget.OnMessage(Message.Create(dataGrid.Handle, msg, New IntPtr(If(msg = &H202, 0, 1)), New IntPtr(y << 16 Or 5)))
                                                  Next
                                                  Application.DoEvents()
                                              End Sub
                                          doubleClick(dataGrid.ColumnHeadersHeight \ 2)
                                          Assert.Equal(DialogResult.None, list.DialogResult)
                                          picked = Keys(list)(0)
                                          doubleClick(dataGrid.GetRowDisplayRectangle(0, True).Y + 5)
                                      End Sub)
                           field.Controls.OfType(Of Button)().Single().PerformClick()
                           Assert.Equal(CInt(picked), CInt(CallByName(field, "Value", CallType.Get)))
                       End Sub)
            Click(Open("aHydroHours"), "Insert")
            Assert.NotNull(picked)
        Finally
            Remove(stored)
        End Try
    End Sub

    ''' <summary>A charge with cents typed into an aHydroSummary form is saved as typed.</summary>
    <Fact()>
    Public Sub AHydroSummaryFormSavesAChargeWithCents()
        Dim key As Object = Store("aHydroSummary")("HydroSummaryID")
        Try
            WhenDialog(Sub(form)
                           Dim charge As Control = Descendants(Of Control)(form).Single(Function(c) c.Name = "textHydroSummaryCharge")
                           form.ActiveControl = charge
                           charge.Text = (12.5D).ToString()
                           Click(form, "SaveAndClose")
                       End Sub)
            Publish("aHydroSummary", DeklaritMode.Update, "HydroSummaryID", key)
            Assert.Equal(Of Object)(12.5D, Stored("aHydroSummary", key)("HydroSummaryCharge"))
        Finally
            Remove(Stored("aHydroSummary", key))
        End Try
    End Sub

End Class
