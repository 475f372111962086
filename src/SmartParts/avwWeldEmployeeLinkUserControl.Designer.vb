Option Strict Off
Option Explicit On
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Namespace SmartParts
Partial Class avwWeldEmployeeLinkUserControl
    Inherits System.Windows.Forms.UserControl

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
    Private components As System.ComponentModel.IContainer

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformaWeldEmployeeLink As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngWeldID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngWeldID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwWeldEmployeeLink As avwWeldEmployeeLinkUserDataGrid
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWeldEmployeeLinkUserControl))
        Me.layoutManagerformaWeldEmployeeLink = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaWeldEmployeeLink.SuspendLayout()
        CType(Me.layoutManagerformaWeldEmployeeLink, Panel).AutoSize = True
        Me.layoutManagerformaWeldEmployeeLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWeldEmployeeLink.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWeldEmployeeLink.AutoScroll = False
        Me.layoutManagerformaWeldEmployeeLink.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWeldEmployeeLink.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWeldEmployeeLink.ColumnCount = 2
        Me.layoutManagerformaWeldEmployeeLink.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWeldEmployeeLink.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWeldEmployeeLink.RowCount = 2
        Me.layoutManagerformaWeldEmployeeLink.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWeldEmployeeLink.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngWeldID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngWeldID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwWeldEmployeeLink = New avwWeldEmployeeLinkUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngWeldID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngWeldID
        '
        Me.label1lngWeldID.Name = "label1lngWeldID"
        Me.label1lngWeldID.TabIndex = 1
        Me.label1lngWeldID.Tag = "labellngWeldID"
        CType(Me.label1lngWeldID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1lngWeldID, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1lngWeldID, Infragistics.Win.Misc.ControlBase).Text = "lng Weld ID   :"
        CType(Me.label1lngWeldID, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngWeldID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        CType(Me.label1lngWeldID, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.label1lngWeldID, 0, 0)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.label1lngWeldID, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.label1lngWeldID, 1)
        Me.label1lngWeldID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngWeldID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngWeldID
        '
        Me.textlngWeldID.Location = New System.Drawing.Point(0, 0)
        Me.textlngWeldID.Name = "textlngWeldID"
        Me.textlngWeldID.Tag = "lngWeldID"
        Me.textlngWeldID.TabIndex = 0
        Me.textlngWeldID.Size = New System.Drawing.Size(99, 22)
        CType(Me.textlngWeldID, Infragistics.Win.UltraWinEditors.UltraNumericEditorBase).PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngWeldID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngWeldID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngWeldID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textlngWeldID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textlngWeldID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.textlngWeldID, 1, 0)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.textlngWeldID, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.textlngWeldID, 1)
        Me.textlngWeldID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngWeldID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwWeldEmployeeLink
        '
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.userControlDataGridavwWeldEmployeeLink, 0, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.userControlDataGridavwWeldEmployeeLink, 2)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.userControlDataGridavwWeldEmployeeLink, 1)
        Me.userControlDataGridavwWeldEmployeeLink.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwWeldEmployeeLink.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwWeldEmployeeLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaWeldEmployeeLink)
        Me.userControlDataGridavwWeldEmployeeLink.Name = "userControlDataGridavwWeldEmployeeLink"
        Me.userControlDataGridavwWeldEmployeeLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWeldEmployeeLink.DockPadding.All = 5
        Me.userControlDataGridavwWeldEmployeeLink.FillAtStartup = False
        Me.userControlDataGridavwWeldEmployeeLink.TabIndex = 6
        Me.userControlDataGridavwWeldEmployeeLink.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWeldEmployeeLink.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwWeldEmployeeLink.DataGrid
        '
        'avwWeldEmployeeLinkUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWeldEmployeeLinkWorkWith"
        Me.Text = "Work With aWeldEmployeeLink"
        '
        'avwWeldEmployeeLinkUserControl_Load
        '
        AddHandler Me.Load, AddressOf Me.avwWeldEmployeeLinkUserControl_Load
        Me.layoutManagerformaWeldEmployeeLink.ResumeLayout(False)
        Me.layoutManagerformaWeldEmployeeLink.PerformLayout()
        CType(Me.textlngWeldID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
