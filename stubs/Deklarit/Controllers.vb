' Stands in for the Deklarit run-time library: the controllers of a business component form and
' of its list.
Imports System.Collections.Generic
Imports System.Data
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker

Namespace Deklarit.Practices.CompositeUI.Controllers

    ''' <summary>The controller of a form: saves the record and tells the open lists.</summary>
    Public MustInherit Class FormControllerBase
        Inherits Controller

        ''' <summary>Writes the work item's data set to the database.</summary>
        Public MustOverride Sub DoUpdate()

        ''' <summary>
        ''' Ends the edit, saves through DoUpdate and publishes
        ''' topic://module/BusinessComponentUpdated/component; a database error is shown and gives False.
        ''' </summary>
        Public Function Update(ByVal form As Object) As Boolean
            Dim data As DataSet = CType(State("InstanceDataSet"), DataSet)
            Try
                For Each item As Object In WorkItem.Items
                    If TypeOf item Is BindingSource Then CType(item, BindingSource).EndEdit()
                Next
                DoUpdate()
            Catch ex As Deklarit.Exception
                Return ShowError(ex)
            Catch ex As System.Data.Common.DbException
                Return ShowError(ex)
            Catch ex As DataException
                Return ShowError(ex)
            End Try
            Dim businessComponent As IBusinessComponentUserControl = TryCast(form, IBusinessComponentUserControl)
            If businessComponent IsNot Nothing AndAlso data IsNot Nothing AndAlso DataSetUtil.GetRootTable(data).Rows.Count > 0 Then
                businessComponent.ResumeBindingPostUpdate()
            End If
            Dim formWorkItem As FormWorkItemBase = TryCast(WorkItem, FormWorkItemBase)
            If formWorkItem IsNot Nothing Then
                ' the business component is named by its record's table (the form's Name is a caption)
                Dim component As String = DataSetUtil.GetRootTable(formWorkItem.DataSet).TableName
                WorkItem.EventTopics("topic://" & formWorkItem.RootForm.ModuleName & "/BusinessComponentUpdated/" & component).Fire( _
                    Me, New ComponentEventArgs(component), WorkItem, PublicationScope.Global)
            End If
            Return True
        End Function

        Private Function ShowError(ByVal ex As System.Exception) As Boolean
            Dim caption As String = ""
            Dim formWorkItem As FormWorkItemBase = TryCast(WorkItem, FormWorkItemBase)
            If formWorkItem IsNot Nothing Then caption = formWorkItem.RootForm.Description
            MessageBox.Show(ex.Message, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Function

    End Class

    ''' <summary>
    ''' The controller of a list: opens the current row's record in its form work item
    ''' TWorkItem, as a dialog, in each mode.
    ''' </summary>
    Public Class WorkWithControllerBase(Of TWorkItem As FormWorkItemBase, TDataSet As DataSet)
        Inherits Controller

        Private m_CurrentRow As DataRow

        Public Property CurrentRow() As DataRow
            Get
                Return m_CurrentRow
            End Get
            Set(ByVal value As DataRow)
                m_CurrentRow = value
            End Set
        End Property

        ''' <summary>Fills dataSet with the record whose key values are keys.</summary>
        Public Overridable Sub Fill(ByVal dataSet As DataSet, ByVal keys As IDictionary(Of String, Object))
        End Sub

        Public Sub Insert(ByVal foreignKeysRow As DataRow)
            Open(DeklaritMode.Insert, Nothing, foreignKeysRow, False)
        End Sub

        Public Sub Update(ByVal row As DataRow)
            Open(DeklaritMode.Update, KeysOf(row), FillByRow(), False)
        End Sub

        Public Sub Delete(ByVal row As DataRow)
            Open(DeklaritMode.Delete, KeysOf(row), FillByRow(), False)
        End Sub

        Public Sub View(ByVal row As DataRow)
            Open(DeklaritMode.View, KeysOf(row), FillByRow(), False)
        End Sub

        Public Sub Copy(ByVal row As DataRow)
            Open(DeklaritMode.Insert, KeysOf(row), FillByRow(), True)
        End Sub

        Public Sub Show(ByVal mode As DeklaritMode, ByVal primaryKey As IDictionary(Of String, Object))
            Open(mode, primaryKey, Nothing, False)
        End Sub

        ''' <summary>
        ''' The row the list was filled by (Nothing for a list of all records): the foreign keys a
        ''' record opened from it takes, as Insert takes them.
        ''' </summary>
        Private Function FillByRow() As DataRow
            Return CType(State("FillByRow"), DataRow)
        End Function

        Private Sub Open(ByVal mode As DeklaritMode, ByVal keys As IDictionary(Of String, Object), ByVal row As DataRow, ByVal isCopy As Boolean)
            Dim formWorkItem As TWorkItem = WorkItem.Items.AddNew(Of TWorkItem)()
            If keys IsNot Nothing AndAlso (isCopy OrElse Not FormModes.IsInsert(mode)) Then Fill(formWorkItem.DataSet, keys)
            formWorkItem.RootForm.Show(mode, row, isCopy)
            formWorkItem.Terminate()
            WorkItem.Activate()
        End Sub

        ''' <summary>The row's primary key values (all its values when its table has no key).</summary>
        Private Shared Function KeysOf(ByVal row As DataRow) As IDictionary(Of String, Object)
            Dim keys As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each column As DataColumn In DataSetUtil.KeyColumns(row.Table)
                keys(column.ColumnName) = row(column)
            Next
            Return keys
        End Function

    End Class

End Namespace
