Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports NetAdvantage.Controls
Imports DeKlarit.Resources
Imports DeKlaritLibrary

Namespace SmartParts
Partial Public Class vwSuburbsUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    Private WithEvents userControlDataGridvwSuburbs As vwSuburbsDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.userControlDataGridvwSuburbs = New NetAdvantage.Controls.vwSuburbsDataGrid
        CType(Me.userControlDataGridvwSuburbs, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xSuburbs", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SuburbID")
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SuburbName")
        Me.SuspendLayout()
        '
        'userControlDataGridvwSuburbs
        '
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn1.Header.Caption = StringResources.vwSuburbsSuburbIDDescription
        UltraGridColumn1.Width = 99
        Appearance7 = New Infragistics.Win.Appearance()
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Center
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance7
        Dim Appearance8 As Infragistics.Win.Appearance
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn2.Header.Caption = StringResources.vwSuburbsSuburbNameDescription
        UltraGridColumn2.Width = 296
        Appearance8 = New Infragistics.Win.Appearance()
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance8
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 1
        Me.userControlDataGridvwSuburbs.Visible = True
        Me.userControlDataGridvwSuburbs.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwSuburbs.Name = "userControlDataGridvwSuburbs"
        Me.userControlDataGridvwSuburbs.Tag = "xSuburbs"
        Me.userControlDataGridvwSuburbs.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwSuburbs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.userControlDataGridvwSuburbs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwSuburbs.FillAtStartup = False
        Me.userControlDataGridvwSuburbs.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'vwSuburbsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwSuburbs})
        Me.Name = "vwSuburbsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwSuburbs.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        CType(Me.userControlDataGridvwSuburbs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
