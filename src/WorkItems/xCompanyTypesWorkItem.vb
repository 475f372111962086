' Sets up the single-form editor for xCompanyTypes. OnInitialized registers one form definition
' under the key "xCompanyTypes", attaches the standard form commands plus two commands that open
' xCompanies data from this form, and then lets the base class finish. The xCompanyTypes and
' RootForm properties read that same dictionary entry, so they are only usable after OnInitialized
' has run, and the key strings must stay identical.
Imports System.Windows.Forms
Imports System.Data
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
Public Class xCompanyTypesWorkItem
    Inherits FormWorkItemBase

#Region " Methods "

    Public Overrides Function CreateDataSet() As DataSet
        ' Returns a new typed DataSet on every call rather than a shared one.
        Return New ValtatiaGeneric.xCompanyTypesDataSet
    End Function

    Protected Overrides Sub OnInitialized()

        Me.m_FormDefinitionDictionary.Add("xCompanyTypes", New FormDefinition(Me, New SmartParts.xCompanyTypesFormUserControl, StringResources.xCompanyTypesName, StringResources.xCompanyTypesDescription, "NetAdvantage"))

        Me.xCompanyTypes.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.xCompanyTypes.Site))

        Dim sourceUICommand As UICommandDefinition = Nothing
        Dim noShortcut As Global.System.Nullable(Of Keys) = Nothing
        ' The variable is reused for both commands, and each is added to the container before
        ' being replaced. The permission goes on PermissionName because this constructor overload
        ' takes a mode value in that position. NewxCompanies needs Insert, while ViewxCompanies
        ' needs Select.
        sourceUICommand = New UICommandDefinition("NewxCompanies", "xCompanies", Me.xCompanyTypes.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, noShortcut, CType(2, DeklaritMode))
        sourceUICommand.PermissionName = "xCompanies.Insert"
        Me.xCompanyTypes.UICommandDefinitionContainer.Add(sourceUICommand)

        sourceUICommand = New UICommandDefinition("ViewxCompanies", "xCompanies", Me.xCompanyTypes.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, noShortcut, CType(2, DeklaritMode))
        sourceUICommand.PermissionName = "xCompanies.Select"
        Me.xCompanyTypes.UICommandDefinitionContainer.Add(sourceUICommand)

        MyBase.OnInitialized()

    End Sub

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return Me.xCompanyTypes
        End Get
    End Property

    Public ReadOnly Property xCompanyTypes() As FormDefinition
        Get
            Return Me.m_FormDefinitionDictionary("xCompanyTypes")
        End Get
    End Property

#End Region

End Class
End Namespace
