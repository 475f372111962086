' Stands in for the Deklarit run-time library: the grid every list of the program derives from.
Imports System.ComponentModel
Imports System.Data
Imports Deklarit.Practices.CompositeUI

Namespace Deklarit.Controls

    ''' <summary>
    ''' A grid that fills a new data set through its subclass (by FillMethod, a page of PageSize
    ''' rows when FillByPage) and shows its root table.
    ''' </summary>
    Public MustInherit Class DeklaritDataGrid
        Inherits Infragistics.Win.UltraWinGrid.UltraGrid

        Private m_FillMethod As String = "Fill"
        Private m_FillByPage As Boolean = True
        Private m_PageSize As Integer = 60
        Private m_FillAtStartup As Boolean
        Private m_DataView As DataView
        Private m_GridLoading As Boolean
        Private m_BindingStrategy As Integer
        Private m_UseOptimizedBinding As Boolean

        Protected MustOverride Function CreateDataSet() As DataSet

        ''' <summary>Fills dataSet from startRow with at most maxRows rows (-1: all).</summary>
        Protected MustOverride Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)

        <TypeConverter(GetType(FillMethodsConverter)), DefaultValue("Fill")> _
        Public Property FillMethod() As String
            Get
                Return m_FillMethod
            End Get
            Set(ByVal value As String)
                m_FillMethod = value
            End Set
        End Property

        <DefaultValue(True)> _
        Public Property FillByPage() As Boolean
            Get
                Return m_FillByPage
            End Get
            Set(ByVal value As Boolean)
                m_FillByPage = value
            End Set
        End Property

        <DefaultValue(60)> _
        Public Property PageSize() As Integer
            Get
                Return m_PageSize
            End Get
            Set(ByVal value As Integer)
                m_PageSize = value
            End Set
        End Property

        Public Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal value As Boolean)
                m_FillAtStartup = value
            End Set
        End Property

        ''' <summary>The grid lays out once per fill instead of while it binds.</summary>
        Public Property UseOptimizedBinding() As Boolean
            Get
                Return m_UseOptimizedBinding
            End Get
            Set(ByVal value As Boolean)
                m_UseOptimizedBinding = value
            End Set
        End Property

        ''' <summary>Deklarit.Win.Helper.VariableClass.BidingStrategyForOptimizedBinding: as UseOptimizedBinding.</summary>
        Public Property BindingStrategy() As Integer
            Get
                Return m_BindingStrategy
            End Get
            Set(ByVal value As Integer)
                m_BindingStrategy = value
            End Set
        End Property

        <Browsable(False)> _
        Public ReadOnly Property DataView() As DataView
            Get
                Return m_DataView
            End Get
        End Property

        ''' <summary>The DataView index of the active row; -1 when there is none.</summary>
        <Browsable(False)> _
        Public ReadOnly Property CurrentRowIndex() As Integer
            Get
                If ActiveRow Is Nothing Then Return -1
                Return ActiveRow.Index
            End Get
        End Property

        <Browsable(False)> _
        Public ReadOnly Property GridLoading() As Boolean
            Get
                Return m_GridLoading
            End Get
        End Property

        ''' <summary>Fills a new data set and shows its root table; a database error becomes a Deklarit.Exception.</summary>
        Public Sub Fill()
            m_GridLoading = True
            Dim optimized As Boolean = m_UseOptimizedBinding OrElse m_BindingStrategy = Deklarit.Win.Helper.VariableClass.BidingStrategyForOptimizedBinding
            If optimized Then SuspendLayout()
            Try
                Dim data As DataSet = CreateDataSet()
                FillDataSet(data, 0, If(m_FillByPage, m_PageSize, -1))
                m_DataView = DataSetUtil.GetRootTable(data).DefaultView
                DataSource = m_DataView
                If Rows.Count > 0 Then Rows(0).Activate()
            Catch ex As System.Data.Common.DbException
                Throw New Deklarit.Exception(ex.Message, ex)
            Finally
                If optimized Then ResumeLayout()
                m_GridLoading = False
            End Try
        End Sub

        ''' <summary>For the designer: offers "Fill" and the grid's current FillMethod.</summary>
        Public Class FillMethodsConverter
            Inherits StringConverter

            Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
                Return True
            End Function

            Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As StandardValuesCollection
                Dim values As New System.Collections.Generic.List(Of String) From {"Fill"}
                Dim current As PropertyDescriptor = If(context Is Nothing OrElse context.Instance Is Nothing, Nothing, TypeDescriptor.GetProperties(context.Instance)("FillMethod"))
                If current IsNot Nothing Then
                    Dim method As String = TryCast(current.GetValue(context.Instance), String)
                    If Not String.IsNullOrEmpty(method) AndAlso Not values.Contains(method) Then values.Add(method)
                End If
                Return New StandardValuesCollection(values)
            End Function

        End Class

    End Class

End Namespace
