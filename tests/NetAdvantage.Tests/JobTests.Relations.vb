Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.WinForms
Imports ValtatiaGeneric
Imports Xunit

Partial Public Class JobTests

    ''' <summary>Each (component, child) of the Relationships entries its list registers.</summary>
    Public Shared Iterator Function Relationships() As IEnumerable(Of Object())
        For Each entry As Object() In BusinessComponents()
            Dim list As Object = Activator.CreateInstance(GetType(NetAdvantage.MainWorkItem).Assembly.GetType("NetAdvantage.WorkItems." & CStr(entry(0)) & "WorkWithWorkItem", True))
            For Each definition As UICommandDefinition In CType(CallByName(list, "UICommandDefinitionContainer", CallType.Get), UICommandDefinitionContainer)
                If definition.Parent.EndsWith(".Relationships") Then Yield New Object() {entry(0), definition.Name}
            Next
        Next
    End Function

    Private Shared Function NewDataSet(ByVal component As String) As DataSet
        Return CType(Activator.CreateInstance(GetType(DataAdapterFactory).Assembly.GetType("ValtatiaGeneric." & component & "DataSet", True)), DataSet)
    End Function

    Private Shared Function Adapter(ByVal component As String) As Object
        Return GetType(DataAdapterFactory).GetMethod("Get" & component & "DataAdapter").Invoke(Nothing, Nothing)
    End Function

    ''' <summary>Stores through the business layer a new record of component, linked to parent when given.</summary>
    Private Shared Function Store(ByVal component As String, Optional ByVal parent As DataRow = Nothing) As DataRow
        Dim row As DataRow = NewDataSet(component).Tables(component).NewRow()
        If parent IsNot Nothing AndAlso row.Table.Columns.Contains(KeyOf(parent).ColumnName) Then row(KeyOf(parent).ColumnName) = parent(KeyOf(parent))
        row.Table.Rows.Add(row)
        CallByName(Adapter(component), "Update", CallType.Method, row.Table.DataSet)
        Return row
    End Function

    ''' <summary>The stored record of component with that key (Nothing when there is none).</summary>
    Private Shared Function Stored(ByVal component As String, ByVal key As Object) As DataRow
        Dim data As DataSet = NewDataSet(component)
        CallByName(Adapter(component), "Fill", CallType.Method, data, key)
        Return data.Tables(component).Rows.Cast(Of DataRow)().FirstOrDefault()
    End Function

    ''' <summary>Deletes stored rows, children first.</summary>
    Private Shared Sub Remove(ByVal ParamArray rows As DataRow())
        For Each row As DataRow In rows
            row.Delete()
            CallByName(Adapter(row.Table.TableName), "Update", CallType.Method, row.Table.DataSet)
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
        Dim key As String = KeyOf(parent).ColumnName
        Dim record As DataRow = Nothing
        Dim viewed As Object() = Nothing
        Try
            Dim list As Control = Open(component)
            Activate(list, parent)
            WhenDialog(Sub(form)
                           WhenDialog(Sub(childForm)
                                          record = CType(Descendants(Of Control)(childForm).First(Function(c) c.DataBindings.Count > 0).DataBindings(0).BindingManagerBase.Current, DataRowView).Row
                                          If record.Table.Columns.Contains(key) Then
                                              Assert.Equal(parent(key), record(key))
                                              Assert.DoesNotContain(Descendants(Of Control)(childForm), Function(c) c.Visible AndAlso c.DataBindings.Cast(Of Binding)().Any(Function(b) b.BindingMemberInfo.BindingField = key))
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
                ' as the relationship of the list: every record
                Assert.Equal(Keys(Open(child)), viewed)
            End If
        Finally
            If record IsNot Nothing AndAlso Not IsDBNull(record(KeyOf(record))) Then Remove(Stored(child, record(KeyOf(record))))
            Remove(parent)
        End Try
    End Sub

End Class
