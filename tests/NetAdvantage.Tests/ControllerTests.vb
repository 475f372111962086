Imports System.Data
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.WinForms
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports ValtatiaGeneric
Imports Xunit

''' <summary>
''' The controllers as the screens use them, against the database of App.config: test types
''' (aTestTypes) and the tests (aTests) of each type.
''' </summary>
Public Class ControllerTests
    Implements IDisposable

    Private ReadOnly m_Root As New WorkItem()
    Private ReadOnly m_Shell As New Form
    Private ReadOnly m_Types As New aTestTypesDataSet()
    Private ReadOnly m_Tests As New aTestsDataSet()
    Private m_Inserted As Long
    Private m_Failure As Exception

    Public Sub New()
        Dim workspace As New TabWorkspace With {.Dock = DockStyle.Fill}
        m_Shell.Controls.Add(workspace)
        m_Root.Workspaces.Add(workspace, "main")
        m_Shell.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Types.Merge(Stored(m_Inserted))
        For Each data As DataSet In New DataSet() {m_Tests, m_Types}
            For Each row As DataRow In data.Tables(0).Rows
                If row.RowState <> DataRowState.Deleted Then row.Delete()
            Next
        Next
        DataAdapterFactory.GetaTestsDataAdapter().Update(m_Tests)
        DataAdapterFactory.GetaTestTypesDataAdapter().Update(m_Types)
        m_Shell.Dispose()
        If m_Failure IsNot Nothing Then Throw New Exception("In the dialog: " & m_Failure.ToString())
    End Sub

    ''' <summary>Stores a test type with the tests named.</summary>
    Private Function NewType(ByVal description As String, ByVal ParamArray tests As String()) As Long
        Dim type As DataRow = m_Types.aTestTypes.Rows.Add(Nothing, description)
        DataAdapterFactory.GetaTestTypesDataAdapter().Update(m_Types)
        For Each test As String In tests
            m_Tests.aTests.Rows.Add(Nothing, test, "", type("TestTypeID"))
        Next
        DataAdapterFactory.GetaTestsDataAdapter().Update(m_Tests)
        Return CLng(type("TestTypeID"))
    End Function

    ''' <summary>Runs action on the next dialog shown, and closes it if the action leaves it open.</summary>
    Private Sub WhenShown(ByVal action As Action(Of CommandDialog))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, _
            Sub()
                Dim dialog As CommandDialog = Application.OpenForms.OfType(Of CommandDialog)().FirstOrDefault(Function(f) f.Visible AndAlso Not f.InvokeRequired)
                If dialog Is Nothing Then Return
                timer.Dispose()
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

    Private Shared Sub Run(ByVal strip As CommandToolStrip, ByVal command As String)
        strip.CommandItems().Single(Function(item) item.Name = command).PerformClick()
    End Sub

    Private Shared Function Grid(ByVal parent As Control) As Deklarit.Controls.DeklaritDataGrid
        For Each child As Control In parent.Controls
            Dim found As Deklarit.Controls.DeklaritDataGrid = If(TryCast(child, Deklarit.Controls.DeklaritDataGrid), Grid(child))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Private Shared Function Column(ByVal list As Control, ByVal name As String) As Object()
        Return Grid(list).DataView.Cast(Of DataRowView)().Select(Function(row) row(name)).ToArray()
    End Function

    Private Shared Function Stored(ByVal testTypeID As Long) As aTestTypesDataSet
        Dim data As New aTestTypesDataSet()
        DataAdapterFactory.GetaTestTypesDataAdapter().Fill(data, testTypeID)
        Return data
    End Function

    <Fact>
    Public Sub WorkWithInsertUpdateAndDeleteReachTheDatabaseAndTheList()
        Dim list As aTestTypesWorkWithWorkItem = m_Root.Items.AddNew(Of aTestTypesWorkWithWorkItem)()
        list.Show(m_Root.Workspaces("main"))
        Dim controller As aTestTypesWorkWithController = list.View.Controller
        Dim description As Func(Of CommandDialog, Control) = Function(dialog) dialog.Controls.Find("textTestTypeDescription", True).Single()

        WhenShown(Sub(dialog)
                      description(dialog).Text = "Hydro test"
                      Run(dialog.ToolStrip, "SaveAndClose")
                  End Sub)
        Dim before As Object() = Column(list.View, "TestTypeID")
        controller.Insert(Nothing)
        Dim row As DataRow = Grid(list.View).DataView.Cast(Of DataRowView)().Single(Function(r) Not before.Contains(r("TestTypeID"))).Row
        Dim key As Long = CLng(row("TestTypeID"))
        m_Inserted = key
        Assert.Equal("Hydro test", row("TestTypeDescription"))
        Assert.Equal("Hydro test", Stored(key).aTestTypes(0)("TestTypeDescription"))

        WhenShown(Sub(dialog)
                      description(dialog).Text = "Hydrostatic test"
                      Run(dialog.ToolStrip, "SaveAndClose")
                  End Sub)
        controller.Update(row)
        Assert.Equal("Hydrostatic test", Stored(key).aTestTypes(0)("TestTypeDescription"))
        Assert.Contains("Hydrostatic test", Column(list.View, "TestTypeDescription"))

        row = Grid(list.View).DataView.Cast(Of DataRowView)().Single(Function(r) CLng(r("TestTypeID")) = key).Row
        WhenShown(Sub(dialog) Run(dialog.ToolStrip, "DeleteInstance"))
        controller.Delete(row)
        Assert.Equal(0, Stored(key).aTestTypes.Count)
        Assert.DoesNotContain(CObj(key), Column(list.View, "TestTypeID"))
    End Sub

    <Fact>
    Public Sub RelationshipOpensTheChildListFilteredByTheCurrentRow()
        Dim radiography As Long = NewType("Radiography", "RT 10%", "RT 100%")
        NewType("Ultrasonic", "UT")
        Dim list As aTestTypesWorkWithWorkItem = m_Root.Items.AddNew(Of aTestTypesWorkWithWorkItem)()
        list.Show(m_Root.Workspaces("main"))
        list.View.Controller.CurrentRow = Grid(list.View).DataView.Cast(Of DataRowView)().Single(Function(r) CLng(r("TestTypeID")) = radiography).Row

        Run(list.View.Controls.OfType(Of CommandToolStrip)().Single(), "aTests")

        Dim tests As aTestsWorkWithWorkItem = m_Root.Items.Get(Of aTestsWorkWithWorkItem)("ValtatiaGeneric.aTestsFillByTestTypeID")
        Assert.Same(tests.View, m_Root.Workspaces("main").ActiveSmartPart)
        Assert.Equal(New Object() {"RT 10%", "RT 100%"}, Column(tests.View, "TestDescription"))
    End Sub

    <Fact>
    Public Sub SelectForeignKeyReturnsTheRowChosenInTheSelectionList()
        NewType("Penetrant")
        Dim magnetic As Long = NewType("Magnetic particle")
        Dim controller As aTestsController = m_Root.Items.AddNew(Of aTestsWorkItem)().Items.AddNew(Of aTestsController)()
        WhenShown(Sub(dialog)
                      Dim types As Deklarit.Controls.DeklaritDataGrid = Grid(dialog)
                      Dim index As Integer = types.DataView.Cast(Of DataRowView)().ToList().FindIndex(Function(r) CLng(r("TestTypeID")) = magnetic)
                      types.Rows(index).Activate()
                      Run(dialog.ToolStrip, "Select")
                  End Sub)
        Dim chosen As DataRow = controller.SelectaTestTypesTestTypeID("", Nothing)
        Assert.Equal(magnetic, CLng(chosen("TestTypeID")))
    End Sub

End Class
