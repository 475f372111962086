' Stands in for the Deklarit run-time library: the adapters that put a container's folders and
' commands into the shell's navigation tree and menu.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI

Namespace Deklarit.Practices.CompositeUI.Services

    ''' <summary>Adds a container's folders and commands under parent (Nothing: at the top).</summary>
    Public Interface IUICommandDefinitionAdapterService
        Sub AddElements(ByVal workItem As WorkItem, ByVal container As UICommandDefinitionContainer, ByVal parent As Object)
    End Interface

    Public Interface IUICommandDefinitionVerticalToolPanelAdapterService
        Inherits IUICommandDefinitionAdapterService
    End Interface

    Public Interface IUICommandDefinitionMenuAdapterService
        Inherits IUICommandDefinitionAdapterService
    End Interface

    ''' <summary>
    ''' Folders and commands as nodes of a navigation tree; clicking a permitted command executes
    ''' workItem.Commands(name).
    ''' </summary>
    Public Class UICommandDefinitionVerticalToolPanelAdapterService
        Implements IUICommandDefinitionVerticalToolPanelAdapterService

        Private ReadOnly m_TreeView As TreeView

        Public Sub New(ByVal treeView As TreeView)
            m_TreeView = treeView
            AddHandler m_TreeView.NodeMouseClick, Sub(sender, e) Execute(e.Node)
            AddHandler m_TreeView.KeyDown, Sub(sender, e) If e.KeyCode = Keys.Enter Then Execute(m_TreeView.SelectedNode)
        End Sub

        Public Sub AddElements(ByVal workItem As WorkItem, ByVal container As UICommandDefinitionContainer, ByVal parent As Object) Implements IUICommandDefinitionAdapterService.AddElements
            Dim nodes As TreeNodeCollection = If(parent Is Nothing, m_TreeView.Nodes, CType(parent, TreeNode).Nodes)
            m_TreeView.BeginUpdate()
            For Each definition As UICommandDefinition In MenuTree.TopLevel(container)
                Add(nodes, workItem, container, definition)
            Next
            m_TreeView.EndUpdate()
        End Sub

        Private Sub Add(ByVal nodes As TreeNodeCollection, ByVal workItem As WorkItem, ByVal container As UICommandDefinitionContainer, ByVal definition As UICommandDefinition)
            Dim node As TreeNode = nodes.Add(definition.Name, definition.Caption)
            If definition.IsFolder Then
                For Each child As UICommandDefinition In container.ChildrenOf(definition.Path)
                    Add(node.Nodes, workItem, container, child)
                Next
            Else
                node.Tag = New MenuEntry(workItem, definition)
                If Not definition.IsPermitted(workItem) Then node.ForeColor = SystemColors.GrayText
            End If
        End Sub

        Private Sub Execute(ByVal node As TreeNode)
            If node IsNot Nothing AndAlso TypeOf node.Tag Is MenuEntry Then CType(node.Tag, MenuEntry).Execute()
        End Sub

    End Class

    ''' <summary>Folders and commands as items of a menu strip.</summary>
    Public Class UICommandDefinitionMenuAdapterService
        Implements IUICommandDefinitionMenuAdapterService

        Private ReadOnly m_MenuStrip As MenuStrip

        Public Sub New(ByVal menuStrip As MenuStrip)
            m_MenuStrip = menuStrip
        End Sub

        Public Sub AddElements(ByVal workItem As WorkItem, ByVal container As UICommandDefinitionContainer, ByVal parent As Object) Implements IUICommandDefinitionAdapterService.AddElements
            Dim items As ToolStripItemCollection = If(parent Is Nothing, m_MenuStrip.Items, CType(parent, ToolStripMenuItem).DropDownItems)
            For Each definition As UICommandDefinition In MenuTree.TopLevel(container)
                Add(items, workItem, container, definition)
            Next
        End Sub

        Private Sub Add(ByVal items As ToolStripItemCollection, ByVal workItem As WorkItem, ByVal container As UICommandDefinitionContainer, ByVal definition As UICommandDefinition)
            Dim item As New ToolStripMenuItem(definition.Caption)
            item.Name = definition.Name
            items.Add(item)
            If definition.IsFolder Then
                For Each child As UICommandDefinition In container.ChildrenOf(definition.Path)
                    Add(item.DropDownItems, workItem, container, child)
                Next
            Else
                Dim entry As New MenuEntry(workItem, definition)
                If definition.Shortcut.HasValue AndAlso definition.Shortcut.Value <> Keys.None Then item.ShortcutKeys = definition.Shortcut.Value
                item.Enabled = definition.IsPermitted(workItem)
                AddHandler item.Click, Sub(sender, e) entry.Execute()
            End If
        End Sub

    End Class

    ''' <summary>A command of a menu: executes the work item's command of that name when permitted.</summary>
    Friend Class MenuEntry

        Private ReadOnly m_WorkItem As WorkItem
        Private ReadOnly m_Definition As UICommandDefinition

        Public Sub New(ByVal workItem As WorkItem, ByVal definition As UICommandDefinition)
            m_WorkItem = workItem
            m_Definition = definition
        End Sub

        Public Sub Execute()
            If m_Definition.IsPermitted(m_WorkItem) Then m_WorkItem.Commands(m_Definition.Name).Execute()
        End Sub

    End Class

    Friend NotInheritable Class MenuTree

        Private Sub New()
        End Sub

        ''' <summary>The definitions that belong to no folder of the container.</summary>
        Public Shared Function TopLevel(ByVal container As UICommandDefinitionContainer) As List(Of UICommandDefinition)
            Dim result As New List(Of UICommandDefinition)
            For Each definition As UICommandDefinition In container
                If Not container.IsFolderPath(definition.Parent) Then result.Add(definition)
            Next
            Return result
        End Function

    End Class

End Namespace
