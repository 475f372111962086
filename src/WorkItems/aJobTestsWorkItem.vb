' Supplies the aJobTests form work item: it creates the matching typed DataSet and, during
' initialization, registers one form definition under the key "aJobTests" and attaches the
' standard form commands to it.
Imports Deklarit.Practices.CompositeUI

Imports DeKlarit.Resources.Resources
Imports NetAdvantage.SmartParts
Imports ValtatiaGeneric

Namespace WorkItems
    Public Class aJobTestsWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New aJobTestsDataSet
        End Function

        Protected Overrides Sub OnInitialized()

            ' The entry must be added before the aJobTests property is read on the next line,
            ' because that property and RootForm only look this key up in
            ' m_FormDefinitionDictionary.
            Me.m_FormDefinitionDictionary.Add("aJobTests", _
            New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New aJobTestsFormUserControl, StringResources.aJobTestsName, StringResources.aJobTestsDescription, "NetAdvantage"))

            Me.aJobTests.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.aJobTests.Site))
            ' Base initialization runs last, once the form definition and its commands are in
            ' place.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.aJobTests
            End Get
        End Property

        Public ReadOnly Property aJobTests() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.m_FormDefinitionDictionary("aJobTests")
            End Get
        End Property
   End Class
End Namespace
