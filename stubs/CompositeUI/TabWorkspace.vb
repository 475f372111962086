' Stands in for the composite UI framework (Microsoft.Practices.CompositeUI.WinForms): a tab
' control that shows each smart part on its own page.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace Microsoft.Practices.CompositeUI.WinForms

    Public Class TabWorkspace
        Inherits TabControl
        Implements IWorkspace

        Private ReadOnly m_Pages As New Dictionary(Of Control, TabPage)

        Public ReadOnly Property SmartParts As ReadOnlyCollection(Of Object) Implements IWorkspace.SmartParts
            Get
                Return New List(Of Object)(m_Pages.Keys).AsReadOnly()
            End Get
        End Property

        Public ReadOnly Property ActiveSmartPart As Object Implements IWorkspace.ActiveSmartPart
            Get
                For Each pair As KeyValuePair(Of Control, TabPage) In m_Pages
                    If pair.Value Is SelectedTab Then Return pair.Key
                Next
                Return Nothing
            End Get
        End Property

        Public Overloads Sub Show(ByVal smartPart As Object) Implements IWorkspace.Show
            Show(smartPart, Nothing)
        End Sub

        ''' <summary>Shows the control on a new page titled from the info, or activates its page.</summary>
        Public Overloads Sub Show(ByVal smartPart As Object, ByVal smartPartInfo As ISmartPartInfo) Implements IWorkspace.Show
            Dim control As Control = CType(smartPart, Control)
            If Not m_Pages.ContainsKey(control) Then
                Dim page As New TabPage(TitleOf(control, smartPartInfo))
                control.Dock = DockStyle.Fill
                page.Controls.Add(control)
                m_Pages.Add(control, page)
                TabPages.Add(page)
            End If
            Activate(smartPart)
        End Sub

        Public Sub Activate(ByVal smartPart As Object) Implements IWorkspace.Activate
            Dim page As TabPage = Nothing
            If Not m_Pages.TryGetValue(CType(smartPart, Control), page) Then Return
            SelectedTab = page
            page.Controls(0).Show()
        End Sub

        ''' <summary>
        ''' A key the shown page's controls leave unhandled runs the command with that shortcut on
        ''' the page's command tool bar (its RunShortcut), as a command dialog does.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If SelectedTab IsNot Nothing Then
                For Each bar As Object In SelectedTab.Controls(0).Controls
                    If TypeOf bar Is ToolStrip AndAlso bar.RunShortcut(keyData) Then Return True
                Next
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Shared Function TitleOf(ByVal control As Control, ByVal info As ISmartPartInfo) As String
            If info Is Nothing AndAlso TypeOf control Is ISmartPartInfoProvider Then
                info = CType(control, ISmartPartInfoProvider).GetSmartPartInfo(GetType(SmartPartInfo))
            End If
            If info Is Nothing Then info = TryCast(control, ISmartPartInfo)
            Return If(info IsNot Nothing, info.Title, control.Text)
        End Function

    End Class

End Namespace
