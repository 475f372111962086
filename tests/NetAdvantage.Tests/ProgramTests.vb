Imports System.Linq
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Xunit

''' <summary>The program as Sub Main starts it: the shell, its navigation and the screens its entries open.</summary>
Public Class ProgramTests
    Implements IDisposable

    ''' <summary>
    ''' The root work item the shell is built on; the tests reach commands and workspaces through
    ''' it.
    ''' </summary>
    Private ReadOnly m_Root As New WorkItem()
    Private ReadOnly m_Shell As Form

    Public Sub New()
        m_Shell = NetAdvantage.Program.CreateShell(m_Root)
        m_Shell.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Shell.Dispose()
    End Sub

    ''' <summary>
    ''' Yields one theory case per non-folder command definition, its full name, read from a freshly
    ''' built MainWorkItem rather than the shell's.
    ''' </summary>
    Public Shared Iterator Function Entries() As IEnumerable(Of Object())
        For Each definition In New NetAdvantage.MainWorkItem().UICommandDefinitionContainer
            If Not definition.IsFolder Then Yield New Object() {definition.Name}
        Next
    End Function

    <Fact()>
    Public Sub StartPutsBothFoldersWithTheirEntriesIntoTheNavigation()
        ' The navigation is the one TreeView placed directly on the shell, and its top-level nodes
        ' are the folders.
        Dim folders As TreeNodeCollection = m_Shell.Controls.OfType(Of TreeView)().Single().Nodes
        Assert.Equal(New String() {"Business Components", "Data Providers"}, folders.Cast(Of TreeNode)().Select(Function(n) n.Text))
        Assert.Equal(69, folders(0).Nodes.Count)
        Assert.Equal(88, folders(1).Nodes.Count)
        Assert.Equal("Charge Type", folders(0).Nodes(0).Text)
        Assert.Equal("ValtatiaGeneric.vwUsersCommand", folders(1).Nodes(87).Name)
    End Sub

    <Theory(), MemberData(NameOf(Entries))>
    Public Sub EachEntryOpensItsScreenInMainOnce(ByVal command As String)
        Dim main As TabWorkspace = CType(m_Root.Workspaces("main"), TabWorkspace)
        ' Running the same command twice checks that the second run leaves a single screen in main
        ' rather than opening another.
        m_Root.Commands(command).Execute()
        m_Root.Commands(command).Execute()
        ' Pumps pending window messages so the screen is in the workspace before the assertions
        ' read it.
        Application.DoEvents()
        Assert.Equal(1, main.SmartParts.Count)
        Assert.NotEqual("", main.SelectedTab.Text)
    End Sub

End Class
