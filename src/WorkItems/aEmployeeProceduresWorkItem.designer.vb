Namespace WorkItems
Public Class aEmployeeProceduresWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

    Public Overrides Function CreateDataSet() As System.Data.DataSet

        Return (New ValtatiaGeneric.aEmployeeProceduresDataSet)

    End Function


#Region " OnInitialized "

    Protected Overrides Sub OnInitialized()
        m_FormDefinitionDictionary.Add("aEmployeeProcedures", _
        New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, _
                New NetAdvantage.SmartParts.aEmployeeProceduresFormUserControl, _
                StringResources.aEmployeeProceduresName, _
                StringResources.aEmployeeProceduresDescription, "NetAdvantage"))
        Me.aEmployeeProcedures.UICommandDefinitionContainer.Add( _
            Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.aEmployeeProcedures.Site))

        MyBase.OnInitialized()
    End Sub

#End Region

#Region " RootForm "
    Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return Me.aEmployeeProcedures
        End Get
    End Property
#End Region


#Region " Forms "
    Public ReadOnly Property aEmployeeProcedures() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return m_FormDefinitionDictionary("aEmployeeProcedures")
        End Get
    End Property
#End Region

End Class
End Namespace
