Namespace WorkItems
Public Class aContactUserLnkWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

    Public Overrides Function CreateDataSet() As System.Data.DataSet

        Return (New ValtatiaGeneric.aContactUserLnkDataSet)

    End Function


#Region " OnInitialized "

    Protected Overrides Sub OnInitialized()
        m_FormDefinitionDictionary.Add("aContactUserLnk", _
        New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, _
                New NetAdvantage.SmartParts.aContactUserLnkFormUserControl, _
                StringResources.aContactUserLnkName, _
                StringResources.aContactUserLnkDescription, "NetAdvantage"))
        Me.aContactUserLnk.UICommandDefinitionContainer.Add( _
            Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.aContactUserLnk.Site))

        MyBase.OnInitialized()
    End Sub

#End Region

#Region " RootForm "
    Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return Me.aContactUserLnk
        End Get
    End Property
#End Region


#Region " Forms "
    Public ReadOnly Property aContactUserLnk() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return m_FormDefinitionDictionary("aContactUserLnk")
        End Get
    End Property
#End Region

End Class
End Namespace
