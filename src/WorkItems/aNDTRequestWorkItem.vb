' Sets up the edit form for aNDTRequest. OnInitialized stores one form definition under the key
' "aNDTRequest", adds the standard form commands to it, and then runs the base initialization.
' RootForm and the aNDTRequest property both read that entry. CreateDataSet supplies a typed
' aNDTRequestDataSet. Unlike the aMeasureUnits form, this one adds no child-view commands.
Option Explicit On 
Option Strict On

Imports System.Data
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports NetAdvantage.SmartParts
Namespace WorkItems


    Public Class aNDTRequestWorkItem
        Inherits FormWorkItemBase

#Region " Other Methods and Functions "
        ''' <summary>Creates the DataSet associated with the form/parts.</summary>
        Public Overrides Function CreateDataSet() As DataSet
            ' Each call creates a new DataSet.
            Return New ValtatiaGeneric.aNDTRequestDataSet
        End Function
#End Region

#Region " Event Handlers "

        Protected Overrides Sub OnInitialized()
            ' Has to come before the next line, which reads this entry through the aNDTRequest
            ' property.
            m_FormDefinitionDictionary.Add("aNDTRequest", New FormDefinition(Me, New aNDTRequestFormUserControl(), StringResources.aNDTRequestName, StringResources.aNDTRequestDescription, "NetAdvantage"))
            aNDTRequest.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aNDTRequest.Site))

            ' Called only after the form and its commands have been registered.
            MyBase.OnInitialized()
        End Sub

#End Region

#Region " Properties "
        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aNDTRequest
            End Get
        End Property

        Public ReadOnly Property aNDTRequest() As FormDefinition
            Get
                ' Only works after OnInitialized has added the "aNDTRequest" key.
                Return Me.m_FormDefinitionDictionary("aNDTRequest")
            End Get
        End Property

#End Region

    End Class
End Namespace
