Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xAddressesController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Typed view of the "InstanceDataSet" entry in State; the getter converts the stored object,
    ''' and the setter replaces it.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.xAddressesDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xAddressesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    ''' <summary>
    ''' The base WorkItem converted to xAddressesWorkItem; xAddressesFormDefinition reads the form
    ''' definition through it.
    ''' </summary>
    Public ReadOnly Property xAddressesWorkItem() As xAddressesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Saves the stored data set's changes through the xAddresses adapter, which is fetched anew
    ''' from the factory on each call.
    ''' </summary>
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetxAddressesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xAddressesFormDefinition() As FormDefinition
        Get
            Return xAddressesWorkItem.xAddresses
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectxAddressTypesAddressTypeID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xAddressTypesSelectionListWorkItem = WorkItem.Items.AddNew(Of xAddressTypesSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        ' Terminate then Activate: the selection list is torn down first, and then this work item
        ' becomes the active one again.
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowxAddressTypesAddressTypeID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xAddressTypesWorkItem = WorkItem.Items.AddNew(Of xAddressTypesWorkItem)()
        ' Loads only the address type whose AddressTypeID the caller's row holds; a row without
        ' that column makes the DataRow indexer throw.
        ValtatiaGeneric.DataAdapterFactory.GetxAddressTypesDataAdapter().Fill(wit.DataSet, fillByRow("AddressTypeID"))
        Dim row As DataRow = Nothing
        ' The row given back is Rows(0) of the root table, which holds the record the Fill above
        ' loaded.
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' Company selection takes the same steps as the address type pair, using the company selection
    ''' list; the chosen row or Nothing is returned.
    ''' </summary>
    Public Function SelectxCompaniesCompanyID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xCompaniesSelectionListWorkItem = WorkItem.Items.AddNew(Of xCompaniesSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowxCompaniesCompanyID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xCompaniesWorkItem = WorkItem.Items.AddNew(Of xCompaniesWorkItem)()
        ' Looks the company up by the CompanyID column of the caller's row before the view dialog
        ' opens.
        ValtatiaGeneric.DataAdapterFactory.GetxCompaniesDataAdapter().Fill(wit.DataSet, fillByRow("CompanyID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' Country selection follows the same create, show modal, terminate, activate order as the
    ''' other Select functions.
    ''' </summary>
    Public Function SelectxCountriesCountryID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xCountriesSelectionListWorkItem = WorkItem.Items.AddNew(Of xCountriesSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowxCountriesCountryID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xCountriesWorkItem = WorkItem.Items.AddNew(Of xCountriesWorkItem)()
        ' The country record is read by CountryID from fillByRow, so the dialog opens on the
        ' country that row refers to.
        ValtatiaGeneric.DataAdapterFactory.GetxCountriesDataAdapter().Fill(wit.DataSet, fillByRow("CountryID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' Postcode selection; fillMethod is handed to the list unchanged, so the caller decides how
    ''' the postcodes are filtered.
    ''' </summary>
    Public Function SelectxPostcodesPostcodeID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xPostcodesSelectionListWorkItem = WorkItem.Items.AddNew(Of xPostcodesSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowxPostcodesPostcodeID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xPostcodesWorkItem = WorkItem.Items.AddNew(Of xPostcodesWorkItem)()
        ' Reads the postcode by PostcodeID; if the dialog closes with anything but OK, row stays
        ' Nothing.
        ValtatiaGeneric.DataAdapterFactory.GetxPostcodesDataAdapter().Fill(wit.DataSet, fillByRow("PostcodeID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' State selection is built the same way; the returned row comes from the list before its work
    ''' item is terminated.
    ''' </summary>
    Public Function SelectxStatesStateID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xStatesSelectionListWorkItem = WorkItem.Items.AddNew(Of xStatesSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowxStatesStateID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xStatesWorkItem = WorkItem.Items.AddNew(Of xStatesWorkItem)()
        ' Reads the state by the StateID the caller's row holds.
        ValtatiaGeneric.DataAdapterFactory.GetxStatesDataAdapter().Fill(wit.DataSet, fillByRow("StateID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' Suburb selection is the last of the six Select functions, each of which adds, shows and
    ''' terminates its own list work item on every call.
    ''' </summary>
    Public Function SelectxSuburbsSuburbID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As xSuburbsSelectionListWorkItem = WorkItem.Items.AddNew(Of xSuburbsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowxSuburbsSuburbID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xSuburbsWorkItem = WorkItem.Items.AddNew(Of xSuburbsWorkItem)()
        ' Reads the suburb by SuburbID; the OK result decides whether the root table's first row
        ' is returned.
        ValtatiaGeneric.DataAdapterFactory.GetxSuburbsDataAdapter().Fill(wit.DataSet, fillByRow("SuburbID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        ' Each Show function terminates its dialog's work item after reading the row, so the
        ' returned DataRow outlives the work item that loaded it.
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function
#End Region

End Class
End Namespace
