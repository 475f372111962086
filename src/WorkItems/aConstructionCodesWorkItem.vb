' Defines the form work item for construction codes. It supplies the typed data set, registers one
' form under the key aConstructionCodes, and attaches the standard form commands plus two commands
' that open related aJobs forms. RootForm and the aConstructionCodes property both read that
' registered definition back by the same key, so they rely on OnInitialized having added it first.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
Public Class aConstructionCodesWorkItem
    Inherits FormWorkItemBase


    ''' <summary>
    ''' Returns a new ValtatiaGeneric.aConstructionCodesDataSet on every call, not a shared
    ''' instance.
    ''' </summary>
    Public Overrides Function CreateDataSet() As System.Data.DataSet

        Return (New ValtatiaGeneric.aConstructionCodesDataSet)

    End Function


#Region " OnInitialized "

    Protected Overrides Sub OnInitialized()
        m_FormDefinitionDictionary.Add("aConstructionCodes", _
        New FormDefinition(Me, _
                New NetAdvantage.SmartParts.aConstructionCodesFormUserControl, _
                StringResources.aConstructionCodesName, _
                StringResources.aConstructionCodesDescription, "NetAdvantage"))
        ' The standard command set is built from the form's own Site, so those commands share its
        ' path prefix with the nested commands below.
        Me.aConstructionCodes.UICommandDefinitionContainer.Add( _
            Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.aConstructionCodes.Site))
        'Nested (related) Forms

        Dim fromCommandDefinition As UICommandDefinition = Nothing

        ' NewaJobs sits under the form's .New path and is gated by aJobs.Insert, and
        ' DeklaritMode.EnableInDisplay selects the mode in which it is enabled. The same variable
        ' is reused for ViewaJobs once this entry has been added.
        fromCommandDefinition = New UICommandDefinition("NewaJobs", "aJobs", _
               Me.aConstructionCodes.Site & ".New", _
               Resources.toolRefresh, Nothing, DeklaritMode.EnableInDisplay)

        fromCommandDefinition.PermissionName = "aJobs.Insert"
        Me.aConstructionCodes.UICommandDefinitionContainer.Add(fromCommandDefinition)


        fromCommandDefinition = New UICommandDefinition("ViewaJobs", "aJobs", _
            Me.aConstructionCodes.Site & ".View", _
            Resources.toolRefresh, Nothing, DeklaritMode.EnableInDisplay)

        fromCommandDefinition.PermissionName = "aJobs.Select"
        Me.aConstructionCodes.UICommandDefinitionContainer.Add(fromCommandDefinition)

        ' Base initialization runs last, after the form and all of its commands are registered.
        MyBase.OnInitialized()
    End Sub

#End Region

#Region " RootForm "
    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return Me.aConstructionCodes
        End Get
    End Property
#End Region


#Region " Forms "
    Public ReadOnly Property aConstructionCodes() As FormDefinition
        Get
            Return m_FormDefinitionDictionary("aConstructionCodes")
        End Get
    End Property
#End Region

End Class
End Namespace
