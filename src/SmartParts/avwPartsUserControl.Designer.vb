Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Class avwPartsUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private layoutManagerformaParts As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strPartNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrPartNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1lngCategoryID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngCategoryID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwParts As avwPartsUserDataGrid

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwPartsUserControl))

        Me.layoutManagerformaParts = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaParts.SuspendLayout()
        Me.layoutManagerformaParts.AutoSize = True
        Me.layoutManagerformaParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaParts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaParts.AutoScroll = False
        Me.layoutManagerformaParts.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaParts.Size = New System.Drawing.Size(0, 0)

        Me.layoutManagerformaParts.ColumnCount = 2
        Me.layoutManagerformaParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())

        Me.layoutManagerformaParts.RowCount = 3
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())

        Me.label1strPartNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textstrPartNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1lngCategoryID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngCategoryID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwParts = New avwPartsUserDataGrid

        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrPartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textlngCategoryID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        Me.label1strPartNumber.Name = "label1strPartNumber"
        Me.label1strPartNumber.TabIndex = 1
        Me.label1strPartNumber.Tag = "labelstrPartNumber"
        Me.label1strPartNumber.AutoSize = True
        Me.label1strPartNumber.StyleSetName = "FieldUltraLabel"
        Me.label1strPartNumber.Text = "str Description         :"
        Me.label1strPartNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strPartNumber.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
        Me.label1strPartNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaParts.Controls.Add(Me.label1strPartNumber, 0, 0)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1strPartNumber, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1strPartNumber, 1)
        Me.label1strPartNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strPartNumber.MinimumSize = New System.Drawing.Size(0, 0)

        Me.textstrPartNumber.Location = New System.Drawing.Point(0, 0)
        Me.textstrPartNumber.Name = "textstrPartNumber"
        Me.textstrPartNumber.Tag = "strPartNumber"
        Me.textstrPartNumber.TabIndex = 0
        Me.textstrPartNumber.Size = New System.Drawing.Size(576, 66)

        Me.textstrPartNumber.MaxLength = 250
        Me.textstrPartNumber.Multiline = True

        Me.layoutManagerformaParts.Controls.Add(Me.textstrPartNumber, 1, 0)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textstrPartNumber, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textstrPartNumber, 1)
        Me.textstrPartNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrPartNumber.MinimumSize = New System.Drawing.Size(576, 66)

        Me.textstrPartNumber.Dock = System.Windows.Forms.DockStyle.Fill

        Me.label1lngCategoryID.Name = "label1lngCategoryID"
        Me.label1lngCategoryID.TabIndex = 1
        Me.label1lngCategoryID.Tag = "labellngCategoryID"
        Me.label1lngCategoryID.AutoSize = True
        Me.label1lngCategoryID.StyleSetName = "FieldUltraLabel"
        Me.label1lngCategoryID.Text = "int Category ID         :"
        Me.label1lngCategoryID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngCategoryID.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
        Me.label1lngCategoryID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaParts.Controls.Add(Me.label1lngCategoryID, 0, 1)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1lngCategoryID, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1lngCategoryID, 1)
        Me.label1lngCategoryID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngCategoryID.MinimumSize = New System.Drawing.Size(0, 0)

        Me.textlngCategoryID.Location = New System.Drawing.Point(0, 0)
        Me.textlngCategoryID.Name = "textlngCategoryID"
        Me.textlngCategoryID.Tag = "lngCategoryID"
        Me.textlngCategoryID.TabIndex = 1

        Me.textlngCategoryID.Size = New System.Drawing.Size(99, 22)

        Me.textlngCategoryID.PromptChar = " "
        AddHandler Me.textlngCategoryID.Enter, New System.EventHandler(AddressOf Me.numericEditor_Enter)
        Me.textlngCategoryID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngCategoryID.MaxValue = Decimal.MaxValue
        Me.textlngCategoryID.MinValue = Decimal.MinValue
        Me.textlngCategoryID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaParts.Controls.Add(Me.textlngCategoryID, 1, 1)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textlngCategoryID, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textlngCategoryID, 1)
        Me.textlngCategoryID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngCategoryID.MinimumSize = New System.Drawing.Size(99, 22)

        Me.layoutManagerformaParts.Controls.Add(Me.userControlDataGridavwParts, 0, 2)
        Me.layoutManagerformaParts.SetColumnSpan(Me.userControlDataGridavwParts, 2)
        Me.layoutManagerformaParts.SetRowSpan(Me.userControlDataGridavwParts, 1)
        Me.userControlDataGridavwParts.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwParts.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaParts)

        Me.userControlDataGridavwParts.Name = "userControlDataGridavwParts"
        Me.userControlDataGridavwParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwParts.DockPadding.All = 5
        Me.userControlDataGridavwParts.FillAtStartup = False
        Me.userControlDataGridavwParts.TabIndex = 6
        Me.userControlDataGridavwParts.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwParts.Size = New System.Drawing.Size(645, 350)

        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwParts.DataGrid

        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5

        Me.Name = "aPartsWorkWith"
        Me.Text = "Work With aParts"
        AddHandler Me.Load, AddressOf Me.avwPartsUserControl_Load
        Me.layoutManagerformaParts.ResumeLayout(False)
        Me.layoutManagerformaParts.PerformLayout()
        CType(Me.textstrPartNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textlngCategoryID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
