Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.Utility

Namespace SmartParts

    Partial Class vwcSuburbsUserDataGrid
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' La implementación de dispose por default finaliza los componentes del
        ''' control y llama a dispose de la clase base.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not Me.components Is Nothing Then
                    Me.components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        Private userControlDataGridvwcSuburbs As NetAdvantage.Controls.vwcSuburbsDataGrid

        'NOTE: The following procedure is required by the Windows Form Designer
        'May be modified using the Windows Form Designer.   
        'Do not modify using the code editor.
        Private Sub InitializeComponent()
            Me.userControlDataGridvwcSuburbs = New NetAdvantage.Controls.vwcSuburbsDataGrid
            CType(Me.userControlDataGridvwcSuburbs, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xSuburbs", -1)
            Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SuburbID")
            Me.SuspendLayout()
            '
            'userControlDataGridvwcSuburbs
            '
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn1.Header.Caption = StringResources.vwcSuburbsSuburbIDDescription
            UltraGridColumn1.Width = 99
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn1.PromptChar = " "c
            UltraGridColumn1.Format = ""
            UltraGridColumn1.CellAppearance = Appearance1
            UltraGridBand3.Columns.Add(UltraGridColumn1)
            UltraGridColumn1.Header.VisiblePosition = 0
            Me.userControlDataGridvwcSuburbs.Visible = True
            Me.userControlDataGridvwcSuburbs.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridvwcSuburbs.Name = "userControlDataGridvwcSuburbs"
            Me.userControlDataGridvwcSuburbs.Tag = "xSuburbs"
            Me.userControlDataGridvwcSuburbs.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridvwcSuburbs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridvwcSuburbs.Dock = DockStyle.Fill
            Me.userControlDataGridvwcSuburbs.FillAtStartup = False
            Me.userControlDataGridvwcSuburbs.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler userControlDataGridvwcSuburbs.InitializeRow, AddressOf vwcSuburbsUserDataGrid_InitializeRow
            Me.userControlDataGridvwcSuburbs.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
            '
            'vwcSuburbsUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwcSuburbs})
            Me.Name = "vwcSuburbsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf vwcSuburbsUserDataGrid_Load
            CType(Me.userControlDataGridvwcSuburbs, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
