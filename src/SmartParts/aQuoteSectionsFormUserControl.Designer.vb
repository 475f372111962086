Imports Deklarit.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports NetAdvantage.StringResources
Imports DeKlarit
Imports System.Drawing


Namespace SmartParts

Partial Public Class aQuoteSectionsFormUserControl
  Inherits System.Windows.Forms.UserControl


#Region " Windows Form Designer generated code "

  Private components As System.ComponentModel.IContainer = Nothing
  Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
  Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
  Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
  Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
  Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
  Private bindingSourceaQuoteSections As System.Windows.Forms.BindingSource
  Protected layoutManagerformaQuoteSections As System.Windows.Forms.TableLayoutPanel

  Protected WithEvents label1QuoteSectionDescription As Infragistics.Win.Misc.UltraLabel
  Protected WithEvents textQuoteSectionDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Protected WithEvents label1QuoteSectionCode As Infragistics.Win.Misc.UltraLabel
  Protected WithEvents textQuoteSectionCode As Infragistics.Win.UltraWinEditors.UltraTextEditor

  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuoteSectionsFormUserControl))
    Me.contextMenu1 = New System.Windows.Forms.ContextMenu
    Me.SetNullItem = New System.Windows.Forms.MenuItem
    Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
    Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
    Me.bindingSourceaQuoteSections = New System.Windows.Forms.BindingSource(Me.components)
    CType(Me.bindingSourceaQuoteSections, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.layoutManagerformaQuoteSections = New System.Windows.Forms.TableLayoutPanel
    Me.layoutManagerformaQuoteSections.SuspendLayout()
    Me.layoutManagerformaQuoteSections.AutoSize = True
    Me.layoutManagerformaQuoteSections.Dock = DockStyle.Fill
    Me.layoutManagerformaQuoteSections.AutoSizeMode = AutoSizeMode.GrowAndShrink
    Me.layoutManagerformaQuoteSections.AutoScroll = False
    Me.layoutManagerformaQuoteSections.Location = New System.Drawing.Point(0, 0)
    Me.layoutManagerformaQuoteSections.Size = New System.Drawing.Size(0, 0)
    Me.layoutManagerformaQuoteSections.ColumnCount = 2
    Me.layoutManagerformaQuoteSections.RowCount = 2
    Me.layoutManagerformaQuoteSections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
    Me.layoutManagerformaQuoteSections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
    Me.layoutManagerformaQuoteSections.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.layoutManagerformaQuoteSections.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.label1QuoteSectionDescription = New Infragistics.Win.Misc.UltraLabel
    Me.textQuoteSectionDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
    Me.label1QuoteSectionCode = New Infragistics.Win.Misc.UltraLabel
    Me.textQuoteSectionCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
    CType(Me.textQuoteSectionDescription, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.textQuoteSectionCode, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.dsaQuoteSectionsDataSet1 = New ValtatiaGeneric.aQuoteSectionsDataSet
    CType(Me.dsaQuoteSectionsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'dsaQuoteSectionsDataSet1
    '
    Me.dsaQuoteSectionsDataSet1.DataSetName = "dsaQuoteSections"
    Me.dsaQuoteSectionsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
    '
    'bindingSourceaQuoteSections
    '
    Me.bindingSourceaQuoteSections.DataSource = Me.dsaQuoteSectionsDataSet1
    Me.bindingSourceaQuoteSections.DataMember = "aQuoteSections"
    '
    'layoutManagerformaQuoteSections
    '
    CType(Me.bindingSourceaQuoteSections, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'label1QuoteSectionDescription
    '
    Me.label1QuoteSectionDescription.Location = New System.Drawing.Point(0, 0)
    Me.label1QuoteSectionDescription.Name = "label1QuoteSectionDescription"
    Me.label1QuoteSectionDescription.TabIndex = 1
    Me.label1QuoteSectionDescription.Tag = "labelQuoteSectionDescription"
    Me.label1QuoteSectionDescription.Text = "Quote Section Description:"
    Me.label1QuoteSectionDescription.StyleSetName = "FieldUltraLabel"
    Me.label1QuoteSectionDescription.AutoSize = True
    Me.label1QuoteSectionDescription.Anchor = AnchorStyles.Top Or AnchorStyles.Left
    Me.label1QuoteSectionDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
    Me.label1QuoteSectionDescription.Appearance.ForeColor = Color.Black
    Me.label1QuoteSectionDescription.BackColor = Color.Transparent
    Me.layoutManagerformaQuoteSections.Controls.Add(Me.label1QuoteSectionDescription, 0, 0)
    Me.layoutManagerformaQuoteSections.SetColumnSpan(Me.label1QuoteSectionDescription, 1)
    Me.layoutManagerformaQuoteSections.SetRowSpan(Me.label1QuoteSectionDescription, 1)
    Me.label1QuoteSectionDescription.Margin = New System.Windows.Forms.Padding((3), (1), (5), (2))
    Me.label1QuoteSectionDescription.MinimumSize = New System.Drawing.Size(0, 0)
    Me.label1QuoteSectionDescription.Size = New System.Drawing.Size(181, 23)

    '
    'textQuoteSectionDescription
    '
    Me.textQuoteSectionDescription.Location = New System.Drawing.Point(0, 0)
    Me.textQuoteSectionDescription.Name = "textQuoteSectionDescription"
    Me.textQuoteSectionDescription.Tag = "QuoteSectionDescription"
    Me.textQuoteSectionDescription.TabIndex = 0
    Me.textQuoteSectionDescription.Anchor = AnchorStyles.Left
    Me.textQuoteSectionDescription.ReadOnly = False
    Me.textQuoteSectionDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaQuoteSections, "QuoteSectionDescription"))
    Me.textQuoteSectionDescription.Multiline = True
    Me.textQuoteSectionDescription.MaxLength = 250
    Me.layoutManagerformaQuoteSections.Controls.Add(Me.textQuoteSectionDescription, 1, 0)
    Me.layoutManagerformaQuoteSections.SetColumnSpan(Me.textQuoteSectionDescription, 1)
    Me.layoutManagerformaQuoteSections.SetRowSpan(Me.textQuoteSectionDescription, 1)
    Me.textQuoteSectionDescription.Margin = New System.Windows.Forms.Padding((0), (1), (3), (2))
    Me.textQuoteSectionDescription.MinimumSize = New System.Drawing.Size(576, 66)
    Me.textQuoteSectionDescription.Size = New System.Drawing.Size(576, 66)
    Me.textQuoteSectionDescription.Dock = DockStyle.Fill

    '
    'label1QuoteSectionCode
    '
    Me.label1QuoteSectionCode.Location = New System.Drawing.Point(0, 0)
    Me.label1QuoteSectionCode.Name = "label1QuoteSectionCode"
    Me.label1QuoteSectionCode.TabIndex = 1
    Me.label1QuoteSectionCode.Tag = "labelQuoteSectionCode"
    Me.label1QuoteSectionCode.Text = "Quote Section Order:"
    Me.label1QuoteSectionCode.StyleSetName = "FieldUltraLabel"
    Me.label1QuoteSectionCode.AutoSize = True
    Me.label1QuoteSectionCode.Anchor = AnchorStyles.Top Or AnchorStyles.Left
    Me.label1QuoteSectionCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
    Me.label1QuoteSectionCode.Appearance.ForeColor = Color.Black
    Me.label1QuoteSectionCode.BackColor = Color.Transparent
    Me.layoutManagerformaQuoteSections.Controls.Add(Me.label1QuoteSectionCode, 0, 1)
    Me.layoutManagerformaQuoteSections.SetColumnSpan(Me.label1QuoteSectionCode, 1)
    Me.layoutManagerformaQuoteSections.SetRowSpan(Me.label1QuoteSectionCode, 1)
    Me.label1QuoteSectionCode.Margin = New System.Windows.Forms.Padding((3), (1), (5), (2))
    Me.label1QuoteSectionCode.MinimumSize = New System.Drawing.Size(0, 0)
    Me.label1QuoteSectionCode.Size = New System.Drawing.Size(145, 23)
    '
    'textQuoteSectionCode
    '
    Me.textQuoteSectionCode.Location = New System.Drawing.Point(0, 0)
    Me.textQuoteSectionCode.Name = "textQuoteSectionCode"
    Me.textQuoteSectionCode.Tag = "QuoteSectionCode"
    Me.textQuoteSectionCode.TabIndex = 0
    Me.textQuoteSectionCode.Anchor = AnchorStyles.Left
    Me.textQuoteSectionCode.ReadOnly = False
    Me.textQuoteSectionCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaQuoteSections, "QuoteSectionCode"))
    Me.textQuoteSectionCode.Multiline = True
    Me.textQuoteSectionCode.MaxLength = 250
    Me.layoutManagerformaQuoteSections.Controls.Add(Me.textQuoteSectionCode, 1, 1)
    Me.layoutManagerformaQuoteSections.SetColumnSpan(Me.textQuoteSectionCode, 1)
    Me.layoutManagerformaQuoteSections.SetRowSpan(Me.textQuoteSectionCode, 1)
    Me.textQuoteSectionCode.Margin = New System.Windows.Forms.Padding((0), (1), (3), (2))
    Me.textQuoteSectionCode.MinimumSize = New System.Drawing.Size(576, 66)
    Me.textQuoteSectionCode.Size = New System.Drawing.Size(576, 66)
    Me.textQuoteSectionCode.Dock = DockStyle.Fill
    '
    'layoutManagerformaQuoteSections
    '
    Me.Controls.Add(Me.layoutManagerformaQuoteSections)

    '
    'SetNullItem
    '
    Me.SetNullItem.Index = 0
    Me.SetNullItem.Text = "Set Null"
    '
    'contextMenu1
    '
    Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
    '
    'errorProvider1
    '
    Me.errorProvider1.DataSource = Me.bindingSourceaQuoteSections
    '
    'errorProviderValidator1
    '
    Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
    '
    'aQuoteSectionsFormUserControl
    '
    Me.Name = "aQuoteSectionsFormUserControl"
    Me.Text = "aQuoteSections"
    Me.AutoSize = True
    Me.AutoScroll = True
    Me.layoutManagerformaQuoteSections.ResumeLayout(False)
    Me.layoutManagerformaQuoteSections.PerformLayout()
    CType(Me.bindingSourceaQuoteSections, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.textQuoteSectionDescription, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.textQuoteSectionCode, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dsaQuoteSectionsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

#End Region

End Class

End Namespace
