Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Win

Namespace SmartParts
Partial Public Class aInvoicesFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem

    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaInvoices As System.Windows.Forms.BindingSource
    Protected layoutManagerformaInvoices As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1InvoiceDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textInvoiceDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor


    'Form overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aInvoicesFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaInvoices = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaInvoices = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaInvoices.SuspendLayout()
        Me.layoutManagerformaInvoices.AutoSize = True
        Me.layoutManagerformaInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaInvoices.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaInvoices.AutoScroll = False
        Me.layoutManagerformaInvoices.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaInvoices.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaInvoices.ColumnCount = 2
        Me.layoutManagerformaInvoices.RowCount = 1
        Me.layoutManagerformaInvoices.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaInvoices.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaInvoices.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1InvoiceDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textInvoiceDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textInvoiceDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaInvoicesDataSet1 = New ValtatiaGeneric.aInvoicesDataSet()
        CType(Me.dsaInvoicesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaInvoicesDataSet1
        '
        Me.dsaInvoicesDataSet1.DataSetName = "dsaInvoices"
        Me.dsaInvoicesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaInvoices
        '
        Me.bindingSourceaInvoices.DataSource = Me.dsaInvoicesDataSet1
        Me.bindingSourceaInvoices.DataMember = "aInvoices"
        CType(Me.bindingSourceaInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1InvoiceDescription
        '
        Me.label1InvoiceDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1InvoiceDescription.Name = "label1InvoiceDescription"
        Me.label1InvoiceDescription.TabIndex = 1
        Me.label1InvoiceDescription.Tag = "labelInvoiceDescription"
        Me.label1InvoiceDescription.Text = "Invoice Description:"
        Me.label1InvoiceDescription.StyleSetName = "FieldUltraLabel"
        Me.label1InvoiceDescription.AutoSize = True
        Me.label1InvoiceDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1InvoiceDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1InvoiceDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1InvoiceDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaInvoices.Controls.Add(Me.label1InvoiceDescription, 0, 0)
        Me.layoutManagerformaInvoices.SetColumnSpan(Me.label1InvoiceDescription, 1)
        Me.layoutManagerformaInvoices.SetRowSpan(Me.label1InvoiceDescription, 1)
        Me.label1InvoiceDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1InvoiceDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1InvoiceDescription.Size = New System.Drawing.Size(140, 23)
        '
        'textInvoiceDescription
        '
        Me.textInvoiceDescription.Location = New System.Drawing.Point(0, 0)
        Me.textInvoiceDescription.Name = "textInvoiceDescription"
        Me.textInvoiceDescription.Tag = "InvoiceDescription"
        Me.textInvoiceDescription.TabIndex = 0
        Me.textInvoiceDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textInvoiceDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textInvoiceDescription.ReadOnly = False
        Me.textInvoiceDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaInvoices, "InvoiceDescription"))
        Me.textInvoiceDescription.Multiline = True
        Me.textInvoiceDescription.MaxLength = 250
        Me.layoutManagerformaInvoices.Controls.Add(Me.textInvoiceDescription, 1, 0)
        Me.layoutManagerformaInvoices.SetColumnSpan(Me.textInvoiceDescription, 1)
        Me.layoutManagerformaInvoices.SetRowSpan(Me.textInvoiceDescription, 1)
        Me.textInvoiceDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textInvoiceDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textInvoiceDescription.Size = New System.Drawing.Size(576, 66)
        Me.textInvoiceDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'aInvoicesFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaInvoices)
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        '
        'contextMenu1
        '
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})

        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaInvoices
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aInvoicesFormUserControl
        '
        Me.Name = "aInvoicesFormUserControl"
        Me.Text = "aInvoices"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aInvoicesFormUserControl_Load
        Me.layoutManagerformaInvoices.ResumeLayout(False)
        Me.layoutManagerformaInvoices.PerformLayout()
        CType(Me.bindingSourceaInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textInvoiceDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaInvoicesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
