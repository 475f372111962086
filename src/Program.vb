Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.WinForms

''' <summary>
''' The program's start: the shell (root work item, main window with the navigation and the
''' workspace "main", the adapters MainWorkItem asks for as services), then MainWorkItem, which
''' fills the navigation and creates MainController to answer its commands.
''' </summary>
Public Module Program

    <STAThread()> _
    Sub Main()
        Application.EnableVisualStyles()
        ' As on the .NET Framework, an error a command leaves unhandled is shown and the program goes
        ' on unless the user quits (Mono's Application.Run would end the program).
        AddHandler Application.ThreadException, Sub(sender, e) If New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort Then Application.Exit()
        Application.Run(CreateShell(New WorkItem()))
    End Sub

    ''' <summary>Builds the main window around rootWorkItem and runs MainWorkItem in it.</summary>
    Public Function CreateShell(ByVal rootWorkItem As WorkItem) As Form
        Dim shell As New Form()
        shell.Text = "NetAdvantage"
        shell.Size = New Size(1100, 720)
        Dim navigation As New TreeView()
        navigation.Dock = DockStyle.Left
        navigation.Width = 260
        Dim workspace As New TabWorkspace()
        workspace.Dock = DockStyle.Fill
        Dim menu As New MenuStrip()
        shell.Controls.AddRange(New Control() {workspace, New Splitter(), navigation, menu})
        shell.MainMenuStrip = menu

        rootWorkItem.Workspaces.Add(workspace, "main")
        rootWorkItem.Services.Add(GetType(IUICommandDefinitionVerticalToolPanelAdapterService), New UICommandDefinitionVerticalToolPanelAdapterService(navigation))
        rootWorkItem.Services.Add(GetType(IUICommandDefinitionMenuAdapterService), New UICommandDefinitionMenuAdapterService(menu))
        rootWorkItem.Items.AddNew(Of MainWorkItem)().Run()
        Return shell
    End Function

End Module
