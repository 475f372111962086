' Stands in for the Deklarit run-time library: data set helpers and the service that gives the
' rows selected in a list's grid.
Imports System.Collections.Generic
Imports System.Data
Imports System.Windows.Forms

Namespace Deklarit.Practices.CompositeUI

    Public NotInheritable Class DataSetUtil

        Private Sub New()
        End Sub

        ''' <summary>The data set's first table that is no child of another (the record's level).</summary>
        Public Shared Function GetRootTable(ByVal dataSet As DataSet) As DataTable
            For Each table As DataTable In dataSet.Tables
                If table.ParentRelations.Count = 0 Then Return table
            Next
            Return dataSet.Tables(0)
        End Function

        ''' <summary>The table's primary key columns (all its columns when it has no key).</summary>
        Friend Shared Function KeyColumns(ByVal table As DataTable) As IEnumerable(Of DataColumn)
            If table.PrimaryKey.Length = 0 Then Return table.Columns.Cast(Of DataColumn)()
            Return table.PrimaryKey
        End Function

        ''' <summary>
        ''' Adds a new row (with its default and auto-numbered values) to the root table; the data set
        ''' then enforces no constraints, so a key the user types may stay empty until it is typed.
        ''' </summary>
        Public Shared Function AddEmptyRow(ByVal dataSet As DataSet) As DataRow
            Dim table As DataTable = GetRootTable(dataSet)
            Dim row As DataRow = table.NewRow()
            dataSet.EnforceConstraints = False
            table.Rows.Add(row)
            Return row
        End Function

        ''' <summary>
        ''' Copies into row the key values of foreignKeys (a row of the parent the record is made
        ''' for) under the same column names; returns the names of the columns it filled.
        ''' </summary>
        Public Shared Function CopyForeignKeyValues(ByVal row As DataRow, ByVal foreignKeys As DataRow) As List(Of String)
            Dim filled As New List(Of String)
            If row Is Nothing OrElse foreignKeys Is Nothing Then Return filled
            For Each key As DataColumn In KeyColumns(foreignKeys.Table)
                Dim column As DataColumn = row.Table.Columns(key.ColumnName)
                If column Is Nothing OrElse column.AutoIncrement OrElse column.ReadOnly OrElse foreignKeys.IsNull(key) Then Continue For
                row(column) = foreignKeys(key)
                filled.Add(column.ColumnName)
            Next
            Return filled
        End Function

        ''' <summary>Turns the root table's first row into a new row with the same values and new auto numbers.</summary>
        Friend Shared Sub MakeCopy(ByVal dataSet As DataSet)
            Dim table As DataTable = GetRootTable(dataSet)
            If table.Rows.Count = 0 Then Return
            Dim source As DataRow = table.Rows(0)
            Dim copy As DataRow = table.NewRow()
            For Each column As DataColumn In table.Columns
                If Not column.AutoIncrement AndAlso Not column.ReadOnly Then copy(column) = source(column)
            Next
            table.Rows.Remove(source)
            table.Rows.InsertAt(copy, 0)
        End Sub

    End Class

End Namespace

Namespace Deklarit.Practices.CompositeUI.Services

    ''' <summary>Gives the rows selected in a list (registered by the list in its work item).</summary>
    Public Interface ISelectedRowsProviderService
        ReadOnly Property SelectedRows() As DataRow()
    End Interface

End Namespace

Namespace Deklarit.Practices.CompositeUI.NetAdvantage.Services

    ''' <summary>The selected rows of a grid bound to a view of a TDataSet (else its active row).</summary>
    Public Class UltraGridSelectedRowsProviderService(Of TDataSet As DataSet)
        Implements Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService

        Private ReadOnly m_Grid As DataGridView

        Public Sub New(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid)
            m_Grid = grid
        End Sub

        Public ReadOnly Property SelectedRows() As DataRow() Implements Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService.SelectedRows
            Get
                Dim rows As New List(Of DataRow)
                For Each gridRow As DataGridViewRow In m_Grid.SelectedRows
                    Dim view As DataRowView = TryCast(gridRow.DataBoundItem, DataRowView)
                    If view IsNot Nothing Then rows.Add(view.Row)
                Next
                If rows.Count = 0 AndAlso m_Grid.CurrentRow IsNot Nothing AndAlso TypeOf m_Grid.CurrentRow.DataBoundItem Is DataRowView Then
                    rows.Add(CType(m_Grid.CurrentRow.DataBoundItem, DataRowView).Row)
                End If
                Return rows.ToArray()
            End Get
        End Property

    End Class

End Namespace
