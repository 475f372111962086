Imports System.Data
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports ValtatiaGeneric
Imports Xunit

Partial Public Class JobTests

    Public Shared Function DataProviders() As IEnumerable(Of Object())
        Return EntriesWhere(Function(d) d.Parent.EndsWith(".DataProviders"))
    End Function

    ''' <summary>
    ''' A provider's screen lists its view's rows: with empty parameters Refresh a page of them
    ''' and FillAll every one; a value typed into a parameter's editor (a check box together with
    ''' the first other editor) only the rows holding it. The rows come from records saved for
    ''' the test (see InsertViewRows).
    ''' </summary>
    <Theory(), MemberData(NameOf(DataProviders))>
    Public Sub AProvidersParametersFilterItsRowsAndFillAllFillsThemAll(ByVal entry As String)
        Dim provider As Object = GetType(DataAdapterFactory).GetMethod("Get" & entry & "DataProvider").Invoke(Nothing, Nothing)
        Dim parameters() As String = provider.GetType().GetMethod("Fill").GetParameters().Skip(1).Select(Function(p) p.Name).ToArray()
        ' The view column each parameter filters, as the provider declares them (in their order).
        Dim filtered() As String = CType(GetType(DataProviderBase).GetField("m_Filters", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(provider), String()).Select(Function(f) f.Split(" "c)(0)).ToArray()
        Dim inserted As New List(Of Action)
        ' A message box (a failed fill) is noted in Messages, which Dispose fails on, and closed.
        Dim boxes As New Timer With {.Interval = 50}
        AddHandler boxes.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.Modal).ToList()
                                       Messages.Add(String.Join(" ", Descendants(Of Control)(box).Select(Function(c) c.Text)))
                                       box.DialogResult = DialogResult.Cancel
                                   Next
                               End Sub
        boxes.Start()
        Try
            Dim key As String = Nothing
            Dim rows As List(Of Dictionary(Of String, Object)) = InsertViewRows(entry, filtered, inserted, key)
            Dim screen As Control = Open(entry)
            Dim editors() As Control = parameters.Select(Function(p) Descendants(Of Control)(screen).Single(Function(c) c.Name = "text" & p OrElse c.Name = "check" & p)).ToArray()
            ' A row is told by its record's key; where the view shows none (a computed row), only counted.
            Dim id As Func(Of Object, String) = Function(row) If(key Is Nothing, "", row(key).ToString())
            Dim shown As Func(Of List(Of String)) = Function() Grid(screen).DataView.Cast(Of Object)().Select(id).OrderBy(Function(k) k).ToList()

            ' With a page smaller than the rows, Refresh shows a page and FillAll every row.
            Dim pageSize As Integer = Grid(screen).PageSize
            Grid(screen).PageSize = 1
            Click(screen, "Refresh")
            Assert.Single(shown())
            Click(screen, "FillAll")
            Dim all As List(Of String) = shown()
            Assert.Empty(rows.Select(id).Except(all))
            Grid(screen).PageSize = pageSize
            Click(screen, "Refresh")
            Assert.Equal(Math.Min(pageSize, all.Count), shown().Count)

            For i As Integer = 0 To editors.Length - 1
                Dim typed As New List(Of Integer) From {i}
                If TypeOf editors(i) Is CheckBox Then typed.Add(Array.FindIndex(editors, Function(e) Not TypeOf e Is CheckBox))
                For Each j As Integer In typed
                    If TypeOf editors(j) Is CheckBox Then CType(editors(j), CheckBox).Checked = True Else editors(j).Text = rows(0)(filtered(j)).ToString()
                Next
                Click(screen, "Refresh")
                Dim matching = rows.Where(Function(r) typed.All(Function(j) r(filtered(j)).Equals(rows(0)(filtered(j)))))
                Assert.Equal(matching.Select(id).OrderBy(Function(k) k), shown())
                For Each j As Integer In typed
                    If TypeOf editors(j) Is CheckBox Then CType(editors(j), CheckBox).Checked = False Else editors(j).Text = ""
                Next
            Next
        Finally
            boxes.Dispose()
            For Each delete As Action In inserted
                delete()
            Next
        End Try
    End Sub

    Private Shared Function NewDataSet(ByVal name As String) As DataSet
        Return CType(Activator.CreateInstance(GetType(DataAdapterFactory).Assembly.GetType("ValtatiaGeneric." & name & "DataSet", True)), DataSet)
    End Function

    ''' <summary>
    ''' Saves through the business layer the records behind rows A and B of a provider's view, and
    ''' C (A's but for its check boxes) when a parameter is one: a record of the component the
    ''' view reads (the table of its first key column, else of its parameters) with a value of the
    ''' row's own in each filtered column, set there, in the record that record refers to (a
    ''' part's number) or in one that links to it (a contact's user). A column holding another
    ''' component's key gets that component's record. Returns each row's values by column, the
    ''' record's key among them (key: its view column, Nothing when the view shows none);
    ''' inserted gets the deletes, the last record's first.
    ''' </summary>
    Private Shared Function InsertViewRows(ByVal entry As String, ByVal filtered() As String, ByVal inserted As List(Of Action), ByRef key As String) As List(Of Dictionary(Of String, Object))
        Dim tables As Dictionary(Of String, DataTable) = BusinessComponents().ToDictionary(Function(c) CStr(c(0)), Function(c) NewDataSet(CStr(c(0))).Tables(0))
        Dim keyed As Dictionary(Of String, String) = tables.Keys.ToDictionary(Function(c) tables(c).PrimaryKey(0).ColumnName)
        Dim view As DataColumnCollection = NewDataSet(entry).Tables(0).Columns
        Dim viewKey As String = view.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).Concat(filtered).First(Function(c) keyed.ContainsKey(c))
        key = If(view.Contains(viewKey), viewKey, Nothing)
        Dim base As String = keyed(viewKey)
        Dim token As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim number As Integer = New Random().Next(10000, 90000)
        Dim references As New Dictionary(Of String, Object)
        Dim rows As New List(Of Dictionary(Of String, Object))
        For r As Integer = 0 To 2
            If r = 2 AndAlso Not rows(0).Values.Any(Function(value) TypeOf value Is Boolean) Then Exit For
            Dim v As Integer = If(r = 2, 0, r)
            Dim records As New Dictionary(Of String, Dictionary(Of String, Object)) From {{base, New Dictionary(Of String, Object)}}
            Dim owners As New Dictionary(Of String, String)
            For i As Integer = 0 To filtered.Length - 1
                Dim column As String = filtered(i)
                If column = viewKey AndAlso tables(base).Columns(column).AutoIncrement Then Continue For
                Dim referred As Func(Of String, Boolean) = Function(c) tables(base).Columns.Contains(tables(c).PrimaryKey(0).ColumnName)
                Dim owner As String = {base}.Concat(tables.Keys.Where(referred)).Concat(tables.Keys.Where(Function(c) tables(c).Columns.Contains(viewKey))).First(Function(c) tables(c).Columns.Contains(column))
                If Not records.ContainsKey(owner) Then
                    records(owner) = New Dictionary(Of String, Object)
                    If referred(owner) Then records(base)(tables(owner).PrimaryKey(0).ColumnName) = Nothing Else records(owner)(viewKey) = Nothing
                End If
                owners(column) = owner
                Dim type As Type = tables(owner).Columns(column).DataType
                If keyed.ContainsKey(column) AndAlso keyed(column) <> owner Then
                    If Not records.ContainsKey(keyed(column)) Then records(keyed(column)) = New Dictionary(Of String, Object)
                    records(owner)(column) = Nothing
                ElseIf type Is GetType(Boolean) Then
                    records(owner)(column) = (r = 0)
                ElseIf type Is GetType(String) Then
                    records(owner)(column) = token & v & i.ToString("00")
                Else
                    records(owner)(column) = Convert.ChangeType(number + 10 * v + i, type)
                End If
            Next
            ' Saves a record after the ones it refers to; one with no values of its own is shared by A and C.
            Dim ids As New Dictionary(Of String, Object)
            Dim save As Func(Of String, Object) = Nothing
            save = Function(component)
                       If ids.ContainsKey(component) Then Return ids(component)
                       Dim values As Dictionary(Of String, Object) = records(component)
                       For Each column As String In values.Keys.ToList()
                           If keyed.ContainsKey(column) AndAlso keyed(column) <> component Then values(column) = save(keyed(column))
                       Next
                       If values.Count = 0 AndAlso references.ContainsKey(component & v) Then
                           ids(component) = references(component & v)
                       Else
                           ids(component) = InsertRecord(component, values, inserted)
                           If values.Count = 0 Then references(component & v) = ids(component)
                       End If
                       Return ids(component)
                   End Function
            For Each component As String In records.Keys.ToList()
                save(component)
            Next
            rows.Add(owners.ToDictionary(Function(o) o.Key, Function(o) records(o.Value)(o.Key)))
            rows(r)(viewKey) = ids(base)
        Next
        Return rows
    End Function

    ''' <summary>Saves a new record of a component with these values; its key.</summary>
    Private Shared Function InsertRecord(ByVal component As String, ByVal values As Dictionary(Of String, Object), ByVal inserted As List(Of Action)) As Object
        Dim data As DataSet = NewDataSet(component)
        Dim row As DataRow = data.Tables(0).NewRow()
        For Each value As KeyValuePair(Of String, Object) In values
            row(value.Key) = value.Value
        Next
        data.Tables(0).Rows.Add(row)
        Adapter(component).Update(data)
        inserted.Insert(0, Sub() Remove(row))
        Return row(data.Tables(0).PrimaryKey(0))
    End Function

    ''' <summary>A fractional quote group typed into avwQuoteCategories' group parameter lists that group's quote lines only.</summary>
    <Fact()>
    Public Sub AQuoteCategoriesGroupParameterTakesAFractionalGroup()
        Dim other As DataRow = Store("aQuotes")
        Dim quote As DataRow = Store("aQuotes")
        quote("QuoteGroup") = 1.5D
        Adapter("aQuotes").Update(quote.Table.DataSet)
        Try
            Dim screen As Control = Open("avwQuoteCategories")
            Descendants(Of Control)(screen).Single(Function(c) c.Name = "textlngGroup").Text = (1.5D).ToString()
            Click(screen, "Refresh")
            Assert.Equal(New Object() {quote("QuoteID")}, Grid(screen).DataView.Cast(Of DataRowView)().Select(Function(r) r("QuoteID")).ToArray())
        Finally
            Remove(quote, other)
        End Try
    End Sub

End Class
