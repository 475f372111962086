' Sets up the single-form work item for aOrders and hangs related-record commands off that form.
' OnInitialized first registers the form under the key "aOrders" and adds the standard form
' commands. It then adds a New and a View command for each of four related records, aOrderJobs,
' aOrderParts, aOrderSuppliers and aReceivedOrder. Only after that does it call the base
' initialization. The aOrders property and RootForm both read the registered entry back by that
' key.
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aOrdersWorkItem
        Inherits FormWorkItemBase

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            ' Each call returns a new, separate typed dataset instance.
            Return New aOrdersDataSet
        End Function

        Protected Overrides Sub OnInitialized()
            Me.m_FormDefinitionDictionary.Add("aOrders", New FormDefinition(Me, New SmartParts.aOrdersFormUserControl(), StringResources.aOrdersName, _
                     StringResources.aOrdersDescription, "NetAdvantage"))
            ' The aOrders property reads the dictionary entry added just above, so this line must
            ' stay after that Add.
            aOrders.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aOrders.Site))
            ' One variable is reused for every related command. Each object is added to the
            ' container before the variable is reassigned, so the container ends up with eight
            ' separate definitions.
            Dim o_UICommandDefinition As UICommandDefinition = Nothing

            ' Every pair follows one pattern, shown here for aOrderJobs. The New command goes
            ' under aOrders.Site & ".New" with permission "aOrderJobs.Insert", and the View
            ' command goes under aOrders.Site & ".View" with "aOrderJobs.Select". Both use
            ' NewRelatedDataUserControl with no shortcut and DeklaritMode.Update.
            o_UICommandDefinition = New UICommandDefinition("NewaOrderJobs", "aOrderJobs", aOrders.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            o_UICommandDefinition.PermissionName = "aOrderJobs.Insert"
            aOrders.UICommandDefinitionContainer.Add(o_UICommandDefinition)
            o_UICommandDefinition = New UICommandDefinition("ViewaOrderJobs", "aOrderJobs", aOrders.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            o_UICommandDefinition.PermissionName = "aOrderJobs.Select"
            aOrders.UICommandDefinitionContainer.Add(o_UICommandDefinition)

            o_UICommandDefinition = New UICommandDefinition("NewaOrderParts", "aOrderParts", aOrders.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            o_UICommandDefinition.PermissionName = "aOrderParts.Insert"
            aOrders.UICommandDefinitionContainer.Add(o_UICommandDefinition)
            o_UICommandDefinition = New UICommandDefinition("ViewaOrderParts", "aOrderParts", aOrders.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            o_UICommandDefinition.PermissionName = "aOrderParts.Select"
            aOrders.UICommandDefinitionContainer.Add(o_UICommandDefinition)

            o_UICommandDefinition = New UICommandDefinition("NewaOrderSuppliers", "aOrderSuppliers", aOrders.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            o_UICommandDefinition.PermissionName = "aOrderSuppliers.Insert"
            aOrders.UICommandDefinitionContainer.Add(o_UICommandDefinition)
            o_UICommandDefinition = New UICommandDefinition("ViewaOrderSuppliers", "aOrderSuppliers", aOrders.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            o_UICommandDefinition.PermissionName = "aOrderSuppliers.Select"
            aOrders.UICommandDefinitionContainer.Add(o_UICommandDefinition)

            ' A further related record would need the same three lines for New and View, with its
            ' name in the command name, text and permission.
            o_UICommandDefinition = New UICommandDefinition("NewaReceivedOrder", "aReceivedOrder", aOrders.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            o_UICommandDefinition.PermissionName = "aReceivedOrder.Insert"
            aOrders.UICommandDefinitionContainer.Add(o_UICommandDefinition)
            o_UICommandDefinition = New UICommandDefinition("ViewaReceivedOrder", "aReceivedOrder", aOrders.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            o_UICommandDefinition.PermissionName = "aReceivedOrder.Select"
            aOrders.UICommandDefinitionContainer.Add(o_UICommandDefinition)

            ' Runs only once all eight related commands are in place on the form's container.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aOrders
            End Get
        End Property

        Public ReadOnly Property aOrders() As FormDefinition
            Get
                ' Depends on OnInitialized having added the "aOrders" entry, so the key strings
                ' must match.
                Return Me.m_FormDefinitionDictionary("aOrders")
            End Get
        End Property
    End Class
End Namespace
