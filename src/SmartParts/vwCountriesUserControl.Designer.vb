Option Strict On
Option Explicit On

Namespace SmartParts
Partial Public Class vwCountriesUserControl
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
    Private components As System.ComponentModel.IContainer

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwCountriesUserControl))
        Me.layoutManagerformxCountries = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxCountries.SuspendLayout()
        CType(Me.layoutManagerformxCountries, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformxCountries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxCountries.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxCountries.AutoScroll = False
        Me.layoutManagerformxCountries.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxCountries.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxCountries.ColumnCount = 2
        Me.layoutManagerformxCountries.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxCountries.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxCountries.RowCount = 3
        Me.layoutManagerformxCountries.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxCountries.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxCountries.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1strCode = New Infragistics.Win.Misc.UltraLabel
        Me.textstrCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1strName = New Infragistics.Win.Misc.UltraLabel
        Me.textstrName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridvwCountries = New vwCountriesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strCode
        '
        Me.label1strCode.Name = "label1strCode"
        Me.label1strCode.TabIndex = 1
        Me.label1strCode.Tag = "labelstrCode"
        Me.label1strCode.AutoSize = True
        Me.label1strCode.StyleSetName = "FieldUltraLabel"
        Me.label1strCode.Text = "str Code :"
        Me.label1strCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1strCode.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxCountries.Controls.Add(Me.label1strCode, 0, 0)
        Me.layoutManagerformxCountries.SetColumnSpan(Me.label1strCode, 1)
        Me.layoutManagerformxCountries.SetRowSpan(Me.label1strCode, 1)
        Me.label1strCode.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strCode.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrCode
        '
        Me.textstrCode.Location = New System.Drawing.Point(0, 0)
        Me.textstrCode.Name = "textstrCode"
        Me.textstrCode.Tag = "strCode"
        Me.textstrCode.TabIndex = 0
        Me.textstrCode.Size = New System.Drawing.Size(366, 22)
        Me.textstrCode.MaxLength = 50
        Me.layoutManagerformxCountries.Controls.Add(Me.textstrCode, 1, 0)
        Me.layoutManagerformxCountries.SetColumnSpan(Me.textstrCode, 1)
        Me.layoutManagerformxCountries.SetRowSpan(Me.textstrCode, 1)
        Me.textstrCode.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrCode.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'label1strName
        '
        Me.label1strName.Name = "label1strName"
        Me.label1strName.TabIndex = 1
        Me.label1strName.Tag = "labelstrName"
        Me.label1strName.AutoSize = True
        Me.label1strName.StyleSetName = "FieldUltraLabel"
        Me.label1strName.Text = "str Name :"
        Me.label1strName.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1strName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxCountries.Controls.Add(Me.label1strName, 0, 1)
        Me.layoutManagerformxCountries.SetColumnSpan(Me.label1strName, 1)
        Me.layoutManagerformxCountries.SetRowSpan(Me.label1strName, 1)
        Me.label1strName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strName.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrName
        '
        Me.textstrName.Location = New System.Drawing.Point(0, 0)
        Me.textstrName.Name = "textstrName"
        Me.textstrName.Tag = "strName"
        Me.textstrName.TabIndex = 1
        Me.textstrName.Size = New System.Drawing.Size(366, 22)
        Me.textstrName.MaxLength = 50
        Me.layoutManagerformxCountries.Controls.Add(Me.textstrName, 1, 1)
        Me.layoutManagerformxCountries.SetColumnSpan(Me.textstrName, 1)
        Me.layoutManagerformxCountries.SetRowSpan(Me.textstrName, 1)
        Me.textstrName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrName.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'userControlDataGridvwCountries
        '
        Me.layoutManagerformxCountries.Controls.Add(Me.userControlDataGridvwCountries, 0, 2)
        Me.layoutManagerformxCountries.SetColumnSpan(Me.userControlDataGridvwCountries, 2)
        Me.layoutManagerformxCountries.SetRowSpan(Me.userControlDataGridvwCountries, 1)
        Me.userControlDataGridvwCountries.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwCountries.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwCountries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformxCountries)
        Me.userControlDataGridvwCountries.Name = "userControlDataGridvwCountries"
        Me.userControlDataGridvwCountries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwCountries.DockPadding.All = 5
        Me.userControlDataGridvwCountries.FillAtStartup = False
        Me.userControlDataGridvwCountries.TabIndex = 6
        Me.userControlDataGridvwCountries.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwCountries.Size = New System.Drawing.Size(645, 350)

        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwCountries.DataGrid


        '
        'xCountriesWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xCountriesWorkWith"
        Me.Text = "Work With xCountries"
        AddHandler Me.Load, AddressOf Me.vwCountriesUserControl_Load

        Me.layoutManagerformxCountries.ResumeLayout(False)
        Me.layoutManagerformxCountries.PerformLayout()
        CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private layoutManagerformxCountries As System.Windows.Forms.TableLayoutPanel

    Protected WithEvents label1strCode As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridvwCountries As vwCountriesUserDataGrid


End Class
End Namespace
