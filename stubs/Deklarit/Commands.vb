' Stands in for the Deklarit run-time library: command definitions, their permissions, the
' commands a form always has, local command handlers and the tool bar that runs them.
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder

Namespace Deklarit.Practices.CompositeUI

    ''' <summary>
    ''' A command (or a folder of commands) of a menu or tool bar. Parent is the path of the folder
    ''' it belongs to: a folder's own path is its Parent and Name joined by a dot.
    ''' </summary>
    Public Class UICommandDefinition

        Private ReadOnly m_Name As String
        Private ReadOnly m_Caption As String
        Private ReadOnly m_Parent As String
        Private m_Image As Object
        Private m_Shortcut As Nullable(Of Keys)
        Private m_PermissionName As String
        Private m_Mode As DeklaritMode
        Private m_IsFolder As Boolean
        Private m_Expanded As Boolean

        ''' <summary>A folder, shown as a drop-down.</summary>
        Public Sub New(ByVal name As String, ByVal caption As String, ByVal parent As String)
            m_Name = name
            m_Caption = caption
            m_Parent = parent
            m_IsFolder = True
        End Sub

        ''' <summary>A folder; an expanded folder shows its commands in line.</summary>
        Public Sub New(ByVal name As String, ByVal caption As String, ByVal parent As String, ByVal expanded As Boolean, Optional ByVal isFolder As Boolean = True, Optional ByVal mode As DeklaritMode = DeklaritMode.None)
            Me.New(name, caption, parent)
            m_Expanded = expanded
            m_IsFolder = isFolder
            m_Mode = mode
        End Sub

        Public Sub New(ByVal name As String, ByVal caption As String, ByVal parent As String, ByVal image As Integer, ByVal expanded As Boolean, ByVal isFolder As Boolean)
            Me.New(name, caption, parent, expanded, isFolder)
            m_Image = image
        End Sub

        Public Sub New(ByVal name As String, ByVal caption As String, ByVal parent As String, ByVal image As Integer, Optional ByVal shortcut As Nullable(Of Keys) = Nothing, Optional ByVal permissionName As String = Nothing)
            Me.New(name, caption, parent)
            m_IsFolder = False
            m_Image = image
            m_Shortcut = shortcut
            m_PermissionName = permissionName
        End Sub

        Public Sub New(ByVal name As String, ByVal caption As String, ByVal parent As String, ByVal imageKey As String, ByVal shortcut As Nullable(Of Keys), ByVal permissionName As String)
            Me.New(name, caption, parent, 0, shortcut, permissionName)
            m_Image = imageKey
        End Sub

        ''' <summary>A command of a form, enabled in the modes that mode names.</summary>
        Public Sub New(ByVal name As String, ByVal caption As String, ByVal parent As String, ByVal image As Integer, ByVal shortcut As Nullable(Of Keys), ByVal mode As DeklaritMode)
            Me.New(name, caption, parent, image, shortcut)
            m_Mode = mode
        End Sub

        Public Sub New(ByVal name As String, ByVal caption As String, ByVal parent As String, ByVal imageKey As String, ByVal shortcut As Nullable(Of Keys), ByVal mode As DeklaritMode)
            Me.New(name, caption, parent, 0, shortcut, mode)
            m_Image = imageKey
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return m_Name
            End Get
        End Property

        Public ReadOnly Property Caption() As String
            Get
                Return m_Caption
            End Get
        End Property

        Public ReadOnly Property Parent() As String
            Get
                Return m_Parent
            End Get
        End Property

        ''' <summary>The image number (Integer) or image key (String).</summary>
        Public ReadOnly Property Image() As Object
            Get
                Return m_Image
            End Get
        End Property

        Public ReadOnly Property Shortcut() As Nullable(Of Keys)
            Get
                Return m_Shortcut
            End Get
        End Property

        ''' <summary>"A;!B": the user must hold A and must not hold B.</summary>
        Public Property PermissionName() As String
            Get
                Return m_PermissionName
            End Get
            Set(ByVal value As String)
                m_PermissionName = value
            End Set
        End Property

        Public ReadOnly Property Mode() As DeklaritMode
            Get
                Return m_Mode
            End Get
        End Property

        Public ReadOnly Property IsFolder() As Boolean
            Get
                Return m_IsFolder
            End Get
        End Property

        Public ReadOnly Property Expanded() As Boolean
            Get
                Return m_Expanded
            End Get
        End Property

        Public ReadOnly Property Path() As String
            Get
                Return m_Parent & "." & m_Name
            End Get
        End Property

        ''' <summary>Whether the user's permissions (the work item's IPermissionService) allow it.</summary>
        Public Function IsPermitted(ByVal workItem As WorkItem) As Boolean
            If String.IsNullOrEmpty(m_PermissionName) Then Return True
            Dim permissions As IPermissionService = Nothing
            If workItem IsNot Nothing Then permissions = CType(workItem.Services.Get(GetType(IPermissionService)), IPermissionService)
            If permissions Is Nothing Then permissions = New LocalUserPermissionService()
            For Each part As String In m_PermissionName.Split(";"c)
                Dim permission As String = part.Trim()
                If permission.Length = 0 Then Continue For
                Dim negated As Boolean = permission.StartsWith("!")
                If negated Then permission = permission.Substring(1).Trim()
                If permissions.IsGranted(permission) = negated Then Return False
            Next
            Return True
        End Function

        ''' <summary>Whether a command of a form applies to a form in formMode.</summary>
        Public Function IsEnabledIn(ByVal formMode As DeklaritMode) As Boolean
            Select Case m_Mode
                Case DeklaritMode.Update
                    Return FormModes.IsInsert(formMode) OrElse formMode = DeklaritMode.Update
                Case DeklaritMode.Delete
                    Return formMode = DeklaritMode.Delete
                Case DeklaritMode.EnableInDisplay
                    Return Not FormModes.IsInsert(formMode)
                Case Else
                    Return True
            End Select
        End Function

    End Class

    ''' <summary>The command definitions of a menu, a form or a list.</summary>
    Public Class UICommandDefinitionContainer
        Implements IEnumerable(Of UICommandDefinition)

        Private ReadOnly m_Definitions As New List(Of UICommandDefinition)
        Private ReadOnly m_WorkItem As WorkItem

        Public Sub New(ByVal workItem As WorkItem)
            m_WorkItem = workItem
        End Sub

        Public ReadOnly Property WorkItem() As WorkItem
            Get
                Return m_WorkItem
            End Get
        End Property

        Public Sub Add(ByVal ParamArray definitions As UICommandDefinition())
            m_Definitions.AddRange(definitions)
        End Sub

        ''' <summary>The definitions whose Parent is path, in the order they were added.</summary>
        Public Function ChildrenOf(ByVal path As String) As List(Of UICommandDefinition)
            Return m_Definitions.FindAll(Function(d) String.Equals(d.Parent, path, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function IsFolderPath(ByVal path As String) As Boolean
            Return m_Definitions.Exists(Function(d) d.IsFolder AndAlso String.Equals(d.Path, path, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetEnumerator() As IEnumerator(Of UICommandDefinition) Implements IEnumerable(Of UICommandDefinition).GetEnumerator
            Return m_Definitions.GetEnumerator()
        End Function

        Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Definitions.GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' The method runs (as sender, e) when the command of that name is clicked in a tool bar of
    ''' the work item the object was built in.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Method, AllowMultiple:=True)> _
    Public Class LocalCommandHandlerAttribute
        Inherits Attribute
        Implements IBuilderAttribute

        Private ReadOnly m_CommandName As String

        Public Sub New(ByVal commandName As String)
            m_CommandName = commandName
        End Sub

        Public ReadOnly Property CommandName() As String
            Get
                Return m_CommandName
            End Get
        End Property

        Public Sub OnBuiltUp(ByVal target As Object, ByVal method As MethodInfo, ByVal workItem As WorkItem) Implements IBuilderAttribute.OnBuiltUp
            LocalCommands.Handlers(workItem).Add(New KeyValuePair(Of String, Action(Of Object, EventArgs))( _
                m_CommandName, Sub(sender, e) method.Invoke(target, New Object() {sender, e})))
        End Sub

    End Class

    ''' <summary>The local command handlers of each work item, kept in its State.</summary>
    Public NotInheritable Class LocalCommands

        Private Const StateKey As String = "Deklarit.LocalCommandHandlers"

        Private Sub New()
        End Sub

        Friend Shared Function Handlers(ByVal workItem As WorkItem) As List(Of KeyValuePair(Of String, Action(Of Object, EventArgs)))
            Dim list As List(Of KeyValuePair(Of String, Action(Of Object, EventArgs))) = CType(workItem.State(StateKey), List(Of KeyValuePair(Of String, Action(Of Object, EventArgs))))
            If list Is Nothing Then
                list = New List(Of KeyValuePair(Of String, Action(Of Object, EventArgs)))
                workItem.State(StateKey) = list
            End If
            Return list
        End Function

        ''' <summary>Runs every handler of commandName built in workItem; False when there is none.</summary>
        Public Shared Function Execute(ByVal workItem As WorkItem, ByVal commandName As String, ByVal sender As Object) As Boolean
            Dim found As Boolean = False
            For Each handler As KeyValuePair(Of String, Action(Of Object, EventArgs)) In Handlers(workItem).ToArray()
                If String.Equals(handler.Key, commandName, StringComparison.OrdinalIgnoreCase) Then
                    found = True
                    Try
                        handler.Value.Invoke(sender, EventArgs.Empty)
                    Catch ex As TargetInvocationException
                        System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
                    End Try
                End If
            Next
            Return found
        End Function

    End Class

    ''' <summary>
    ''' A tool bar of a container's commands. Commands under site are buttons; an expanded folder
    ''' puts its commands in line, any other folder (or a parent path that is no folder) becomes a
    ''' drop-down. A click runs the work item's local handlers of that command.
    ''' </summary>
    Public Class CommandToolStrip
        Inherits ToolStrip

        Private ReadOnly m_WorkItem As WorkItem
        Private ReadOnly m_FormMode As Func(Of DeklaritMode)

        Public Sub New(ByVal workItem As WorkItem, ByVal container As UICommandDefinitionContainer, ByVal site As String, Optional ByVal formMode As Func(Of DeklaritMode) = Nothing)
            MyBase.New(New ToolStripItem() {})
            m_WorkItem = workItem
            m_FormMode = formMode
            GripStyle = ToolStripGripStyle.Hidden
            Dim shown As New List(Of String)
            For Each definition As UICommandDefinition In container.ChildrenOf(site)
                If Not definition.IsFolder Then
                    Items.Add(CreateItem(definition))
                ElseIf definition.Expanded Then
                    If Items.Count > 0 Then Items.Add(New ToolStripSeparator())
                    For Each child As UICommandDefinition In container.ChildrenOf(definition.Path)
                        Items.Add(CreateItem(child))
                    Next
                    If Items.Count > 0 Then Items.Add(New ToolStripSeparator())
                Else
                    Items.Add(CreateDropDown(definition.Caption, container.ChildrenOf(definition.Path)))
                End If
                shown.Add(definition.Path.ToLowerInvariant())
            Next
            For Each definition As UICommandDefinition In container
                Dim parent As String = definition.Parent
                If String.Equals(parent, site, StringComparison.OrdinalIgnoreCase) OrElse shown.Contains(parent.ToLowerInvariant()) OrElse container.IsFolderPath(parent) Then Continue For
                shown.Add(parent.ToLowerInvariant())
                Items.Add(CreateDropDown(parent.Substring(parent.LastIndexOf("."c) + 1), container.ChildrenOf(parent)))
            Next
            RefreshState()
        End Sub

        Private Function CreateItem(ByVal definition As UICommandDefinition) As ToolStripItem
            Dim button As New ToolStripButton(definition.Caption)
            Prepare(button, definition)
            Return button
        End Function

        Private Function CreateDropDown(ByVal caption As String, ByVal definitions As List(Of UICommandDefinition)) As ToolStripItem
            Dim dropDown As New ToolStripDropDownButton(caption)
            For Each definition As UICommandDefinition In definitions
                Dim item As New ToolStripMenuItem(definition.Caption)
                Prepare(item, definition)
                dropDown.DropDownItems.Add(item)
            Next
            Return dropDown
        End Function

        Private Sub Prepare(ByVal item As ToolStripItem, ByVal definition As UICommandDefinition)
            item.Name = definition.Name
            item.Tag = definition
            If definition.Shortcut.HasValue AndAlso definition.Shortcut.Value <> Keys.None Then item.ToolTipText = definition.Caption & " (" & definition.Shortcut.Value.ToString() & ")"
            AddHandler item.Click, Sub(sender, e) Run(definition, sender)
        End Sub

        ''' <summary>The command items, those in drop-downs included.</summary>
        Public Function CommandItems() As List(Of ToolStripItem)
            Dim result As New List(Of ToolStripItem)
            For Each item As ToolStripItem In Items
                If TypeOf item.Tag Is UICommandDefinition Then result.Add(item)
                Dim dropDown As ToolStripDropDownButton = TryCast(item, ToolStripDropDownButton)
                If dropDown IsNot Nothing Then
                    For Each child As ToolStripItem In dropDown.DropDownItems
                        result.Add(child)
                    Next
                End If
            Next
            Return result
        End Function

        ''' <summary>Enables each command by the user's permissions and the form's mode.</summary>
        Public Sub RefreshState()
            For Each item As ToolStripItem In CommandItems()
                Dim definition As UICommandDefinition = CType(item.Tag, UICommandDefinition)
                item.Enabled = definition.IsPermitted(m_WorkItem) AndAlso (m_FormMode Is Nothing OrElse definition.IsEnabledIn(m_FormMode()))
            Next
        End Sub

        ''' <summary>Runs the command once the edited control has given its value to its binding.</summary>
        Public Sub Run(ByVal definition As UICommandDefinition, ByVal sender As Object)
            Dim edited As Control = FindForm()
            While TypeOf edited Is ContainerControl AndAlso CType(edited, ContainerControl).ActiveControl IsNot Nothing
                edited = CType(edited, ContainerControl).ActiveControl
            End While
            If edited IsNot Nothing Then
                For Each binding As Binding In edited.DataBindings
                    binding.WriteValue()
                Next
            End If
            LocalCommands.Execute(m_WorkItem, definition.Name, sender)
            If Not IsDisposed Then RefreshState()
        End Sub

        ''' <summary>Runs the enabled command whose shortcut is keyData; True when there is one.</summary>
        Public Function RunShortcut(ByVal keyData As Keys) As Boolean
            For Each item As ToolStripItem In CommandItems()
                Dim definition As UICommandDefinition = CType(item.Tag, UICommandDefinition)
                If item.Enabled AndAlso definition.Shortcut.HasValue AndAlso definition.Shortcut.Value = keyData Then
                    Run(definition, item)
                    Return True
                End If
            Next
            Return False
        End Function

    End Class

    ''' <summary>Which kind of form mode a DeklaritMode is.</summary>
    Friend NotInheritable Class FormModes

        Private Sub New()
        End Sub

        Public Shared Function IsInsert(ByVal mode As DeklaritMode) As Boolean
            Return mode = DeklaritMode.Insert OrElse mode = DeklaritMode.AddDialog OrElse mode = DeklaritMode.AddNewLink
        End Function

        Public Shared Function IsView(ByVal mode As DeklaritMode) As Boolean
            Return mode = DeklaritMode.View OrElse mode = DeklaritMode.ViewDialog
        End Function

    End Class

End Namespace

Namespace Deklarit.Practices.CompositeUI.Constants

    Public NotInheritable Class StandardCommandDefinitions

        Private Sub New()
        End Sub

        ''' <summary>Save, SaveAndClose, SaveAndNew, DeleteInstance and Close of a form.</summary>
        Public Shared Function GetFormCommands(ByVal site As String) As UICommandDefinition()
            Return New UICommandDefinition() { _
                New UICommandDefinition("Save", Deklarit.Resources.Resources.toolSave, site, DeklaritCommands.Update, Keys.Control Or Keys.S, DeklaritMode.Update), _
                New UICommandDefinition("SaveAndClose", Deklarit.Resources.Resources.toolSaveAndClose, site, DeklaritCommands.Update, Nothing, DeklaritMode.Update), _
                New UICommandDefinition("SaveAndNew", Deklarit.Resources.Resources.toolSaveAndNew, site, DeklaritCommands.Insert, Nothing, DeklaritMode.Update), _
                New UICommandDefinition("DeleteInstance", Deklarit.Resources.Resources.toolDelete, site, DeklaritCommands.Delete, Nothing, DeklaritMode.Delete), _
                New UICommandDefinition("Close", Deklarit.Resources.Resources.toolClose, site, DeklaritCommands.View, Nothing, DeklaritMode.None)}
        End Function

    End Class

End Namespace

Namespace Deklarit.Practices.CompositeUI.Services

    ''' <summary>Answers whether the user holds a permission such as "aJobs.Update".</summary>
    Public Interface IPermissionService
        Function IsGranted(ByVal permission As String) As Boolean
    End Interface

    ''' <summary>The local user, who holds every permission (used when no other is registered).</summary>
    Public Class LocalUserPermissionService
        Implements IPermissionService

        Public Function IsGranted(ByVal permission As String) As Boolean Implements IPermissionService.IsGranted
            Return True
        End Function

    End Class

End Namespace
