Imports System.Data
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Xunit

''' <summary>
''' The record form's jobs: a reference field's button, the modes the list opens it in, its save
''' commands, a save the database refuses and a date typed into an empty field.
''' </summary>
Partial Public Class JobTests

#Region "Driving the form"

    ''' <summary>The fields of a form that refer to another record: editors whose button prompts it.</summary>
    Private Shared Function References(ByVal dialog As Control) As List(Of TextBox)
        Return Descendants(Of TextBox)(dialog).Where(Function(t) t.Visible AndAlso Not t.ReadOnly AndAlso t.Controls.OfType(Of Button)().Any()).ToList()
    End Function

    ''' <summary>
    ''' Presses the button of a reference field and picks, in the selection list it opens, the record
    ''' keyed key: made for the test when its table has none, and deleted when the shell closes.
    ''' </summary>
    Private Sub Choose(ByVal field As TextBox, ByVal key As Long)
        WhenDialog(Sub(list)
                       Dim table As DataTable = Grid(list).DataView.Table
                       Dim column As String = table.PrimaryKey(0).ColumnName
                       If Execute("INSERT INTO ""{0}"" (""{1}"") VALUES (@key) ON CONFLICT DO NOTHING", table.TableName, column, key) = 1 Then
                           AddHandler m_Shell.Disposed, Sub() Execute("DELETE FROM ""{0}"" WHERE ""{1}"" = @key", table.TableName, column, key)
                       End If
                       Click(list, "FillAll")
                       Dim view As DataView = Grid(list).DataView
                       Grid(list).Rows(Enumerable.Range(0, view.Count).Single(Function(i) CLng(view(i)(column)) = key)).Activate()
                       Click(list, "Select")
                   End Sub)
        Dim button As Button = field.Controls.OfType(Of Button)().Single()
        button.Focus()
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' Clicks a command of the dialog being answered, noting in Messages and closing the message
    ''' boxes it shows: the timer of the answer under way ticks again only when the answer ends.
    ''' </summary>
    Private Sub ClickNotingMessages(ByVal dialog As CommandDialog, ByVal command As String)
        Using watch As New Timer With {.Interval = 50}
            AddHandler watch.Tick, Sub() CloseMessageBoxes()
            watch.Start()
            Click(dialog, command)
        End Using
    End Sub

    Private Shared Function Execute(ByVal sql As String, ByVal table As String, ByVal column As String, ByVal key As Long) As Integer
        Using connection As Npgsql.NpgsqlConnection = ValtatiaGeneric.Database.OpenConnection(), command As Npgsql.NpgsqlCommand = connection.CreateCommand()
            command.CommandText = String.Format(sql, table, column)
            command.Parameters.AddWithValue("key", key)
            Return command.ExecuteNonQuery()
        End Using
    End Function

#End Region

    ''' <summary>The components whose forms prompt another component's record for a field (CallPrompt handlers).</summary>
    Public Shared Iterator Function ComponentsWithReferences() As IEnumerable(Of Object())
        For Each entry As Object() In BusinessComponents()
            Dim form As System.Type = GetType(NetAdvantage.MainWorkItem).Assembly.GetType("NetAdvantage.SmartParts." & CStr(entry(0)) & "FormUserControl")
            If form IsNot Nothing AndAlso form.GetMethods(BindingFlags.NonPublic Or BindingFlags.Instance).Any(Function(m) m.Name.StartsWith("CallPrompt")) Then Yield entry
        Next
    End Function

    ''' <summary>
    ''' Each reference field of a new record: its button opens the selection list of the other
    ''' component, and the field then holds the key of the record picked there.
    ''' </summary>
    <Theory(), MemberData(NameOf(ComponentsWithReferences))>
    Public Sub AReferenceFieldsButtonTakesTheRecordPickedInItsSelectionList(ByVal entry As String)
        Dim key As Integer = New Random().Next(1000, 9990)
        Dim fields As Integer = 0
        WhenDialog(Sub(form)
                       For Each field As TextBox In References(form)
                           Choose(field, key)
                           Assert.Equal(key, CInt(CallByName(field, "Value", CallType.Get)))
                           fields += 1
                       Next
                   End Sub)
        Click(Open(entry), "Insert")
        Assert.NotEqual(0, fields)
    End Sub

    ''' <summary>
    ''' A test's form opened from its type's list of tests: Save stores the record and keeps the
    ''' form open, a second save updates it, SaveAndNew gives an empty record of the same type;
    ''' Update opens the current record, whose SaveAndNew gives a record of that type too; View
    ''' shows it with every editor locked and no Save.
    ''' </summary>
    <Fact()>
    Public Sub TheFormSavesAsItsCommandsSayAndOpensTheCurrentRecord()
        Dim testType As DataRow = Store("aTestTypes")
        Dim value As Integer = New Random().Next(1000, 9990)
        Try
            Activate(Open("aTestTypes"), testType)
            Click(Main, "aTests")
            Dim tests As Control = Main
            WhenDialog(Sub(form)
                           Type(form, value)
                           Click(form, "Save")
                           Assert.True(form.Visible)
                           Assert.Single(RowsWith(tests, value.ToString()))
                           Type(form, value + 1)
                           Click(form, "SaveAndNew")
                           Assert.True(IsDBNull(RecordOf(form)("TestDescription")))
                           Type(form, value + 2)
                           Click(form, "SaveAndClose")
                       End Sub)
            Click(tests, "Insert")
            Assert.Equal({(value + 1).ToString(), (value + 2).ToString()}, Grid(tests).DataView.Cast(Of DataRowView)().Select(Function(r) r("TestDescription")))

            Grid(tests).Rows(RowsWith(tests, (value + 2).ToString())(0)).Activate()
            Dim shown As DataRow = Nothing
            WhenDialog(Sub(form)
                           shown = RecordOf(form)
                           Click(form, "SaveAndNew")
                           Type(form, value + 3)
                           Click(form, "SaveAndClose")
                       End Sub)
            Click(tests, "Update")
            Assert.Equal((value + 2).ToString(), shown("TestDescription"))
            Assert.Single(RowsWith(tests, (value + 3).ToString()))

            Dim editable As New List(Of TextBox)
            WhenDialog(Sub(form)
                           shown = RecordOf(form)
                           editable.AddRange(Descendants(Of TextBox)(form).Where(Function(t) Not t.ReadOnly))
                           Assert.False(form.ToolStrip.CommandItems().Single(Function(i) i.Name = "Save").Enabled)
                       End Sub)
            Publish("aTests", DeklaritMode.View, "TestID", Grid(tests).DataView(0)("TestID"))
            Assert.Equal((value + 1).ToString(), shown("TestDescription"))
            Assert.Empty(editable)
        Finally
            Execute("DELETE FROM ""{0}"" WHERE ""{1}"" = @key", "aTests", "TestTypeID", CLng(testType("TestTypeID")))
            Remove(testType)
        End Try
    End Sub

    ''' <summary>
    ''' SaveAndNew after an insert gives a record as editable as the insert's, and it saves: for a
    ''' key the user types, and for a form that shows a saved insert read only.
    ''' </summary>
    <Theory(), InlineData("xConfigurations"), InlineData("aOrderJobs")>
    Public Sub SaveAndNewGivesARecordAsEditableAsInsert(ByVal entry As String)
        Dim list As Control = Open(entry)
        Dim value As Integer = New Random().Next(1000, 9990)
        WhenDialog(Sub(form)
                       Dim editable As Func(Of List(Of TextBox)) = Function() Descendants(Of TextBox)(form).Where(Function(t) Not t.ReadOnly).ToList()
                       Dim inserting As List(Of TextBox) = editable()
                       Type(form, value)
                       Click(form, "SaveAndNew")
                       Assert.Equal(inserting, editable())
                       Type(form, value + 1)
                       Click(form, "SaveAndClose")
                   End Sub)
        Click(list, "Insert")
        For Each saved As String In {value.ToString(), (value + 1).ToString()}
            Remove(Stored(entry, Keys(list)(Assert.Single(RowsWith(list, saved)))))
        Next
    End Sub

    ''' <summary>
    ''' A save the database refuses (a test type that is no record typed into the type field)
    ''' shows its message and leaves the form open; with a type chosen there the record saves.
    ''' </summary>
    <Fact()>
    Public Sub ASaveTheDatabaseRefusesShowsItsMessageAndLeavesTheFormOpen()
        Dim tests As Control = Open("aTests")
        Dim value As Integer = New Random().Next(1000, 9990)
        WhenDialog(Sub(form)
                       Type(form, value)
                       Dim typeField As TextBox = References(form).Single()
                       form.ActiveControl = typeField
                       typeField.Text = "-1"
                       ClickNotingMessages(form, "SaveAndClose")
                       Assert.True(form.Visible)
                       Assert.Single(Messages)
                       Messages.Clear()
                       Choose(typeField, value)
                       Click(form, "SaveAndClose")
                   End Sub)
        Click(tests, "Insert")
        Dim saved As DataRowView = Grid(tests).DataView(Assert.Single(RowsWith(tests, value.ToString())))
        Remove(Stored("aTests", saved("TestID")))
        Assert.Equal(CLng(value), saved("TestTypeID"))
    End Sub

    ''' <summary>
    ''' The empty date field of a new job takes the date a user types into it, part by part, and
    ''' the job saves with that date.
    ''' </summary>
    <Fact()>
    Public Sub AnEmptyDateFieldTakesTheDateTypedIntoIt()
        Dim jobs As Control = Open("aJobs")
        Dim value As Integer = New Random().Next(1000, 9990)
        Dim typed As New Date(2019, 5, 3)
        WhenDialog(Sub(form)
                       Type(form, value)
                       Dim field As DateTimePicker = Descendants(Of DateTimePicker)(form).Single()
                       form.ActiveControl = field
                       ' The keys as the field's window gets them: a digit's character, the right arrow for a separator.
                       For Each key As Char In typed.ToString("d")
                           field.WindowTarget.OnMessage(If(Char.IsDigit(key), Message.Create(field.Handle, &H102, New IntPtr(AscW(key)), IntPtr.Zero), Message.Create(field.Handle, &H100, New IntPtr(Windows.Forms.Keys.Right), IntPtr.Zero)))
                       Next
                       Click(form, "SaveAndClose")
                   End Sub)
        Click(jobs, "Insert")
        Dim saved As DataRowView = Grid(jobs).DataView(Assert.Single(RowsWith(jobs, value.ToString())))
        Remove(Stored("aJobs", saved("JobID")))
        Assert.Equal(Of Object)(typed, saved("JobDate"))
    End Sub

End Class
