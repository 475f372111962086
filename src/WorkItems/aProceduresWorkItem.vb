' Builds the single-form work item for aProcedures records: CreateDataSet returns a new
' aProceduresDataSet on each call. OnInitialized registers one form definition under the key
' "aProcedures" and gives it the standard form commands plus two aEmployeeProcedures relation
' commands. RootForm and aProcedures both read that dictionary entry, so they resolve only after
' OnInitialized has run.
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
    Public Class aProceduresWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New ValtatiaGeneric.aProceduresDataSet
        End Function

        Protected Overrides Sub OnInitialized()
            ' The aProcedures property reads this key back, so this Add must run before the next
            ' line touches aProcedures.
            Me.m_FormDefinitionDictionary.Add("aProcedures", New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New NetAdvantage.SmartParts.aProceduresFormUserControl(), StringResources.aProceduresName, StringResources.aProceduresDescription, "NetAdvantage"))
            aProcedures.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aProcedures.Site))

            ' One variable is reused for both relation commands. Each New makes a separate
            ' definition, which is added right after its PermissionName is set.
            Dim tmpCommand As Deklarit.Practices.CompositeUI.UICommandDefinition = Nothing

            'New Relation Commands
            tmpCommand = New UICommandDefinition("NewaEmployeeProcedures", "aEmployeeProcedures", Me.aProcedures.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            ' Opening a new related aEmployeeProcedures record is gated by that table's Insert
            ' permission, while the View variant below needs Select.
            tmpCommand.PermissionName = "aEmployeeProcedures.Insert"
            Me.aProcedures.UICommandDefinitionContainer.Add(tmpCommand)

            'View Relation Commands
            tmpCommand = New UICommandDefinition("ViewaEmployeeProcedures", "aEmployeeProcedures", Me.aProcedures.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            tmpCommand.PermissionName = "aEmployeeProcedures.Select"
            Me.aProcedures.UICommandDefinitionContainer.Add(tmpCommand)
            ' Base initialization runs last, after the form definition and all of its commands are
            ' registered.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.aProcedures
            End Get
        End Property

        Public ReadOnly Property aProcedures() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.m_FormDefinitionDictionary("aProcedures")
            End Get
        End Property
    End Class
End Namespace
