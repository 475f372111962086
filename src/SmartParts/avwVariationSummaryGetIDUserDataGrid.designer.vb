Option Strict On
Option Explicit On 

Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared.Serialization

Imports DeKlarit.Win.Helper

Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinPrintPreviewDialog

Imports DeKlarit.Resources

Namespace SmartParts
    Partial Public Class avwVariationSummaryGetIDUserDataGrid
        Inherits System.Windows.Forms.UserControl

#Region "Variables"

        Private userControlDataGridavwVariationSummaryGetID As NetAdvantage.Controls.avwVariationSummaryGetIDDataGrid

#End Region

#Region "Component Designer generated code"
        'UserControl overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Private Sub InitializeComponent()
            userControlDataGridavwVariationSummaryGetID = New NetAdvantage.Controls.avwVariationSummaryGetIDDataGrid
            CType(Me.userControlDataGridavwVariationSummaryGetID, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aVariationsSummary", -1)
            Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim Appearance4 As Infragistics.Win.Appearance
            Dim Appearance5 As Infragistics.Win.Appearance
            Dim Appearance6 As Infragistics.Win.Appearance
            Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryID")
            UltraGridColumn4 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryCharge")
            Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryNumber")
            Me.SuspendLayout()
            '
            'userControlDataGridavwVariationSummaryGetID
            '
            Appearance6 = New Infragistics.Win.Appearance
            UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn2.Header.Caption = StringResources.avwVariationSummaryGetIDVariationSummaryIDDescription
            UltraGridColumn2.Width = 153
            Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn2.Format = ""
            UltraGridColumn2.CellAppearance = Appearance6
            Appearance5 = New Infragistics.Win.Appearance
            UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn4.Header.Caption = StringResources.avwVariationSummaryGetIDVariationSummaryChargeDescription
            UltraGridColumn4.Width = 183
            Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn4.MaskInput = "{LOC}-nnnnnnnn.nn"
            UltraGridColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn4.Format = "F2"
            UltraGridColumn4.CellAppearance = Appearance5
            Appearance4 = New Infragistics.Win.Appearance
            UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn5.Header.Caption = StringResources.avwVariationSummaryGetIDVariationSummaryNumberDescription
            UltraGridColumn5.Width = 180
            Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn5.MaskInput = "{LOC}-nnnnn"
            UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn5.Format = ""
            UltraGridColumn5.CellAppearance = Appearance4
            UltraGridBand1.Columns.Add(UltraGridColumn2)
            UltraGridColumn2.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(UltraGridColumn4)
            UltraGridColumn4.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(UltraGridColumn5)
            UltraGridColumn5.Header.VisiblePosition = 2
            Me.userControlDataGridavwVariationSummaryGetID.Visible = True
            Me.userControlDataGridavwVariationSummaryGetID.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwVariationSummaryGetID.Name = "userControlDataGridavwVariationSummaryGetID"
            Me.userControlDataGridavwVariationSummaryGetID.Tag = "aVariationsSummary"
            Me.userControlDataGridavwVariationSummaryGetID.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwVariationSummaryGetID.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwVariationSummaryGetID.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwVariationSummaryGetID.FillAtStartup = False
            Me.userControlDataGridavwVariationSummaryGetID.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwVariationSummaryGetID.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.avwVariationSummaryGetIDUserDataGrid_InitializeRow)
            Me.userControlDataGridavwVariationSummaryGetID.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            '
            'avwVariationSummaryGetIDUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwVariationSummaryGetID})
            Me.Name = "avwVariationSummaryGetIDUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwVariationSummaryGetIDUserDataGrid_Load)
            CType(Me.userControlDataGridavwVariationSummaryGetID, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
#End Region

    End Class
End Namespace
