Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.Odbc
Imports NetAdvantage.Controllers
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI
Imports System.Collections.Generic
Imports System.Globalization

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid

Imports DeKlaritLibrary
Namespace SmartParts
    Partial Public Class aChargeTypeFormUserControl
        Inherits UserControl

#Region "Field User Controls Declarations"
        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        Private bindingSourceaChargeType As BindingSource
        Protected layoutManagerformaChargeType As TableLayoutPanel
        Protected WithEvents label1ChargeTypeDescription As UltraLabel
        Protected WithEvents textChargeTypeDescription As UltraTextEditor
        Protected WithEvents label1ChargeTypeRate As UltraLabel
        Protected WithEvents textChargeTypeRate As UltraNumericEditor
        Protected WithEvents label1ChargeTypeHyRate As UltraLabel
        Protected WithEvents textChargeTypeHyRate As UltraNumericEditor
        Protected WithEvents label1ChargeTypeGroup As UltraLabel
        Protected WithEvents textChargeTypeGroup As UltraTextEditor
        Protected WithEvents label1ChargeTypeOrder As UltraLabel
        Protected WithEvents textChargeTypeOrder As UltraNumericEditor
        Protected WithEvents label1ChargeTypeCategory As UltraLabel
        Protected WithEvents textChargeTypeCategory As UltraTextEditor
        Private components As System.ComponentModel.IContainer = Nothing
#End Region

#Region "Dispose method"
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso (Not components Is Nothing) Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
#End Region

#Region "Component Designer generated code"
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aChargeTypeFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu
            Me.SetNullItem = New System.Windows.Forms.MenuItem
            Me.toolTip1 = New System.Windows.Forms.ToolTip(components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(components)
            Me.bindingSourceaChargeType = New System.Windows.Forms.BindingSource(components)
            CType(Me.bindingSourceaChargeType, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformaChargeType = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaChargeType.SuspendLayout()
            Me.layoutManagerformaChargeType.AutoSize = True
            Me.layoutManagerformaChargeType.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaChargeType.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaChargeType.AutoScroll = False
            Me.layoutManagerformaChargeType.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaChargeType.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaChargeType.ColumnCount = 2
            Me.layoutManagerformaChargeType.RowCount = 6
            Me.layoutManagerformaChargeType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaChargeType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaChargeType.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaChargeType.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaChargeType.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaChargeType.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaChargeType.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaChargeType.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1ChargeTypeDescription = New UltraLabel
            Me.textChargeTypeDescription = New UltraTextEditor
            Me.label1ChargeTypeRate = New UltraLabel
            Me.textChargeTypeRate = New UltraNumericEditor
            Me.label1ChargeTypeHyRate = New UltraLabel
            Me.textChargeTypeHyRate = New UltraNumericEditor
            Me.label1ChargeTypeGroup = New UltraLabel
            Me.textChargeTypeGroup = New UltraTextEditor
            Me.label1ChargeTypeOrder = New UltraLabel
            Me.textChargeTypeOrder = New UltraNumericEditor
            Me.label1ChargeTypeCategory = New UltraLabel
            Me.textChargeTypeCategory = New UltraTextEditor
            CType(Me.textChargeTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textChargeTypeRate, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textChargeTypeHyRate, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textChargeTypeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textChargeTypeOrder, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textChargeTypeCategory, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsaChargeTypeDataSet1 = New ValtatiaGeneric.aChargeTypeDataSet
            CType(Me.dsaChargeTypeDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsaChargeTypeDataSet1
            '
            Me.dsaChargeTypeDataSet1.DataSetName = "dsaChargeType"
            Me.dsaChargeTypeDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourceaChargeType
            '
            Me.bindingSourceaChargeType.DataSource = Me.dsaChargeTypeDataSet1
            Me.bindingSourceaChargeType.DataMember = "aChargeType"
            CType(Me.bindingSourceaChargeType, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'label1ChargeTypeDescription
            '
            Me.label1ChargeTypeDescription.Location = New System.Drawing.Point(0, 0)
            Me.label1ChargeTypeDescription.Name = "label1ChargeTypeDescription"
            Me.label1ChargeTypeDescription.TabIndex = 1
            Me.label1ChargeTypeDescription.Tag = "labelChargeTypeDescription"
            Me.label1ChargeTypeDescription.Text = "Charge Type Description:"
            Me.label1ChargeTypeDescription.StyleSetName = "FieldUltraLabel"
            Me.label1ChargeTypeDescription.AutoSize = True
            Me.label1ChargeTypeDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1ChargeTypeDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ChargeTypeDescription.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ChargeTypeDescription.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaChargeType.Controls.Add(Me.label1ChargeTypeDescription, 0, 0)
            Me.layoutManagerformaChargeType.SetColumnSpan(label1ChargeTypeDescription, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(label1ChargeTypeDescription, 1)
            Me.label1ChargeTypeDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ChargeTypeDescription.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ChargeTypeDescription.Size = New System.Drawing.Size(171, 23)
            '
            'textChargeTypeDescription
            '
            Me.textChargeTypeDescription.Location = New System.Drawing.Point(0, 0)
            Me.textChargeTypeDescription.Name = "textChargeTypeDescription"
            Me.textChargeTypeDescription.Tag = "ChargeTypeDescription"
            Me.textChargeTypeDescription.TabIndex = 0
            Me.textChargeTypeDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler textChargeTypeDescription.MouseEnter, AddressOf mouseEnter_Text
            Me.textChargeTypeDescription.ReadOnly = False
            Me.textChargeTypeDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", bindingSourceaChargeType, "ChargeTypeDescription"))
            Me.textChargeTypeDescription.Multiline = True
            Me.textChargeTypeDescription.MaxLength = 250
            Me.layoutManagerformaChargeType.Controls.Add(Me.textChargeTypeDescription, 1, 0)
            Me.layoutManagerformaChargeType.SetColumnSpan(textChargeTypeDescription, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(textChargeTypeDescription, 1)
            Me.textChargeTypeDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textChargeTypeDescription.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textChargeTypeDescription.Size = New System.Drawing.Size(576, 66)
            Me.textChargeTypeDescription.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1ChargeTypeRate
            '
            Me.label1ChargeTypeRate.Location = New System.Drawing.Point(0, 0)
            Me.label1ChargeTypeRate.Name = "label1ChargeTypeRate"
            Me.label1ChargeTypeRate.TabIndex = 1
            Me.label1ChargeTypeRate.Tag = "labelChargeTypeRate"
            Me.label1ChargeTypeRate.Text = "Charge Type Rate:"
            Me.label1ChargeTypeRate.StyleSetName = "FieldUltraLabel"
            Me.label1ChargeTypeRate.AutoSize = True
            Me.label1ChargeTypeRate.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ChargeTypeRate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ChargeTypeRate.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ChargeTypeRate.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaChargeType.Controls.Add(Me.label1ChargeTypeRate, 0, 1)
            Me.layoutManagerformaChargeType.SetColumnSpan(label1ChargeTypeRate, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(label1ChargeTypeRate, 1)
            Me.label1ChargeTypeRate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ChargeTypeRate.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ChargeTypeRate.Size = New System.Drawing.Size(129, 23)
            '
            'textChargeTypeRate
            '
            Me.textChargeTypeRate.Location = New System.Drawing.Point(0, 0)
            Me.textChargeTypeRate.Name = "textChargeTypeRate"
            Me.textChargeTypeRate.Tag = "ChargeTypeRate"
            Me.textChargeTypeRate.TabIndex = 0
            Me.textChargeTypeRate.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler textChargeTypeRate.MouseEnter, AddressOf mouseEnter_Text
            Me.textChargeTypeRate.ReadOnly = False
            Me.textChargeTypeRate.PromptChar = " "c
            AddHandler textChargeTypeRate.Enter, AddressOf numericEditor_Enter
            Me.textChargeTypeRate.DataBindings.Add(New System.Windows.Forms.Binding("Value", bindingSourceaChargeType, "ChargeTypeRate"))
            Me.textChargeTypeRate.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textChargeTypeRate.MaxValue = Decimal.MaxValue
            Me.textChargeTypeRate.MinValue = Decimal.MinValue
            Me.textChargeTypeRate.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaChargeType.Controls.Add(Me.textChargeTypeRate, 1, 1)
            Me.layoutManagerformaChargeType.SetColumnSpan(textChargeTypeRate, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(textChargeTypeRate, 1)
            Me.textChargeTypeRate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textChargeTypeRate.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textChargeTypeRate.Size = New System.Drawing.Size(89, 22)
            '
            'label1ChargeTypeHyRate
            '
            Me.label1ChargeTypeHyRate.Location = New System.Drawing.Point(0, 0)
            Me.label1ChargeTypeHyRate.Name = "label1ChargeTypeHyRate"
            Me.label1ChargeTypeHyRate.TabIndex = 1
            Me.label1ChargeTypeHyRate.Tag = "labelChargeTypeHyRate"
            Me.label1ChargeTypeHyRate.Text = "Charge Type Hy Rate:"
            Me.label1ChargeTypeHyRate.StyleSetName = "FieldUltraLabel"
            Me.label1ChargeTypeHyRate.AutoSize = True
            Me.label1ChargeTypeHyRate.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ChargeTypeHyRate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ChargeTypeHyRate.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ChargeTypeHyRate.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaChargeType.Controls.Add(Me.label1ChargeTypeHyRate, 0, 2)
            Me.layoutManagerformaChargeType.SetColumnSpan(label1ChargeTypeHyRate, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(label1ChargeTypeHyRate, 1)
            Me.label1ChargeTypeHyRate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ChargeTypeHyRate.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ChargeTypeHyRate.Size = New System.Drawing.Size(149, 23)
            '
            'textChargeTypeHyRate
            '
            Me.textChargeTypeHyRate.Location = New System.Drawing.Point(0, 0)
            Me.textChargeTypeHyRate.Name = "textChargeTypeHyRate"
            Me.textChargeTypeHyRate.Tag = "ChargeTypeHyRate"
            Me.textChargeTypeHyRate.TabIndex = 0
            Me.textChargeTypeHyRate.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler textChargeTypeHyRate.MouseEnter, AddressOf mouseEnter_Text
            Me.textChargeTypeHyRate.ReadOnly = False
            Me.textChargeTypeHyRate.PromptChar = " "c
            AddHandler textChargeTypeHyRate.Enter, AddressOf numericEditor_Enter
            Me.textChargeTypeHyRate.DataBindings.Add(New System.Windows.Forms.Binding("Value", bindingSourceaChargeType, "ChargeTypeHyRate"))
            Me.textChargeTypeHyRate.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textChargeTypeHyRate.MaxValue = Decimal.MaxValue
            Me.textChargeTypeHyRate.MinValue = Decimal.MinValue
            Me.textChargeTypeHyRate.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaChargeType.Controls.Add(Me.textChargeTypeHyRate, 1, 2)
            Me.layoutManagerformaChargeType.SetColumnSpan(textChargeTypeHyRate, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(textChargeTypeHyRate, 1)
            Me.textChargeTypeHyRate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textChargeTypeHyRate.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textChargeTypeHyRate.Size = New System.Drawing.Size(89, 22)
            '
            'label1ChargeTypeGroup
            '
            Me.label1ChargeTypeGroup.Location = New System.Drawing.Point(0, 0)
            Me.label1ChargeTypeGroup.Name = "label1ChargeTypeGroup"
            Me.label1ChargeTypeGroup.TabIndex = 1
            Me.label1ChargeTypeGroup.Tag = "labelChargeTypeGroup"
            Me.label1ChargeTypeGroup.Text = "Charge Type Group:"
            Me.label1ChargeTypeGroup.StyleSetName = "FieldUltraLabel"
            Me.label1ChargeTypeGroup.AutoSize = True
            Me.label1ChargeTypeGroup.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1ChargeTypeGroup.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ChargeTypeGroup.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ChargeTypeGroup.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaChargeType.Controls.Add(Me.label1ChargeTypeGroup, 0, 3)
            Me.layoutManagerformaChargeType.SetColumnSpan(label1ChargeTypeGroup, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(label1ChargeTypeGroup, 1)
            Me.label1ChargeTypeGroup.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ChargeTypeGroup.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ChargeTypeGroup.Size = New System.Drawing.Size(138, 23)
            '
            'textChargeTypeGroup
            '
            Me.textChargeTypeGroup.Location = New System.Drawing.Point(0, 0)
            Me.textChargeTypeGroup.Name = "textChargeTypeGroup"
            Me.textChargeTypeGroup.Tag = "ChargeTypeGroup"
            Me.textChargeTypeGroup.TabIndex = 0
            Me.textChargeTypeGroup.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler textChargeTypeGroup.MouseEnter, AddressOf mouseEnter_Text
            Me.textChargeTypeGroup.ReadOnly = False
            Me.textChargeTypeGroup.DataBindings.Add(New System.Windows.Forms.Binding("Text", bindingSourceaChargeType, "ChargeTypeGroup"))
            Me.textChargeTypeGroup.Multiline = True
            Me.textChargeTypeGroup.MaxLength = 250
            Me.layoutManagerformaChargeType.Controls.Add(Me.textChargeTypeGroup, 1, 3)
            Me.layoutManagerformaChargeType.SetColumnSpan(textChargeTypeGroup, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(textChargeTypeGroup, 1)
            Me.textChargeTypeGroup.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textChargeTypeGroup.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textChargeTypeGroup.Size = New System.Drawing.Size(576, 66)
            Me.textChargeTypeGroup.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1ChargeTypeOrder
            '
            Me.label1ChargeTypeOrder.Location = New System.Drawing.Point(0, 0)
            Me.label1ChargeTypeOrder.Name = "label1ChargeTypeOrder"
            Me.label1ChargeTypeOrder.TabIndex = 1
            Me.label1ChargeTypeOrder.Tag = "labelChargeTypeOrder"
            Me.label1ChargeTypeOrder.Text = "Charge Type Order:"
            Me.label1ChargeTypeOrder.StyleSetName = "FieldUltraLabel"
            Me.label1ChargeTypeOrder.AutoSize = True
            Me.label1ChargeTypeOrder.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ChargeTypeOrder.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ChargeTypeOrder.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ChargeTypeOrder.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaChargeType.Controls.Add(Me.label1ChargeTypeOrder, 0, 4)
            Me.layoutManagerformaChargeType.SetColumnSpan(label1ChargeTypeOrder, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(label1ChargeTypeOrder, 1)
            Me.label1ChargeTypeOrder.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ChargeTypeOrder.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ChargeTypeOrder.Size = New System.Drawing.Size(135, 23)
            '
            'textChargeTypeOrder
            '
            Me.textChargeTypeOrder.Location = New System.Drawing.Point(0, 0)
            Me.textChargeTypeOrder.Name = "textChargeTypeOrder"
            Me.textChargeTypeOrder.Tag = "ChargeTypeOrder"
            Me.textChargeTypeOrder.TabIndex = 0
            Me.textChargeTypeOrder.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler textChargeTypeOrder.MouseEnter, AddressOf mouseEnter_Text
            Me.textChargeTypeOrder.ReadOnly = False
            Me.textChargeTypeOrder.PromptChar = " "c
            AddHandler textChargeTypeOrder.Enter, AddressOf numericEditor_Enter
            Me.textChargeTypeOrder.DataBindings.Add(New System.Windows.Forms.Binding("Value", bindingSourceaChargeType, "ChargeTypeOrder"))
            Me.textChargeTypeOrder.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textChargeTypeOrder.MaskInput = "{LOC}-nnnnn"
            Me.layoutManagerformaChargeType.Controls.Add(Me.textChargeTypeOrder, 1, 4)
            Me.layoutManagerformaChargeType.SetColumnSpan(textChargeTypeOrder, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(textChargeTypeOrder, 1)
            Me.textChargeTypeOrder.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textChargeTypeOrder.MinimumSize = New System.Drawing.Size(51, 22)
            Me.textChargeTypeOrder.Size = New System.Drawing.Size(51, 22)
            '
            'label1ChargeTypeCategory
            '
            Me.label1ChargeTypeCategory.Location = New System.Drawing.Point(0, 0)
            Me.label1ChargeTypeCategory.Name = "label1ChargeTypeCategory"
            Me.label1ChargeTypeCategory.TabIndex = 1
            Me.label1ChargeTypeCategory.Tag = "labelChargeTypeCategory"
            Me.label1ChargeTypeCategory.Text = "Charge Type Category:"
            Me.label1ChargeTypeCategory.StyleSetName = "FieldUltraLabel"
            Me.label1ChargeTypeCategory.AutoSize = True
            Me.label1ChargeTypeCategory.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1ChargeTypeCategory.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ChargeTypeCategory.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ChargeTypeCategory.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaChargeType.Controls.Add(Me.label1ChargeTypeCategory, 0, 5)
            Me.layoutManagerformaChargeType.SetColumnSpan(label1ChargeTypeCategory, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(label1ChargeTypeCategory, 1)
            Me.label1ChargeTypeCategory.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ChargeTypeCategory.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ChargeTypeCategory.Size = New System.Drawing.Size(156, 23)
            '
            'textChargeTypeCategory
            '
            Me.textChargeTypeCategory.Location = New System.Drawing.Point(0, 0)
            Me.textChargeTypeCategory.Name = "textChargeTypeCategory"
            Me.textChargeTypeCategory.Tag = "ChargeTypeCategory"
            Me.textChargeTypeCategory.TabIndex = 0
            Me.textChargeTypeCategory.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler textChargeTypeCategory.MouseEnter, AddressOf mouseEnter_Text
            Me.textChargeTypeCategory.ReadOnly = False
            Me.textChargeTypeCategory.DataBindings.Add(New System.Windows.Forms.Binding("Text", bindingSourceaChargeType, "ChargeTypeCategory"))
            Me.textChargeTypeCategory.Multiline = True
            Me.textChargeTypeCategory.MaxLength = 250
            Me.layoutManagerformaChargeType.Controls.Add(Me.textChargeTypeCategory, 1, 5)
            Me.layoutManagerformaChargeType.SetColumnSpan(textChargeTypeCategory, 1)
            Me.layoutManagerformaChargeType.SetRowSpan(textChargeTypeCategory, 1)
            Me.textChargeTypeCategory.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textChargeTypeCategory.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textChargeTypeCategory.Size = New System.Drawing.Size(576, 66)
            Me.textChargeTypeCategory.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(Me.layoutManagerformaChargeType)
            '
            'SetNullItem
            '
            Me.SetNullItem.Index = 0
            Me.SetNullItem.Text = "Set Null"
            '
            'SetNullItem.Click
            '
            AddHandler SetNullItem.Click, AddressOf SetNullItem_Click
            '
            'contextMenu1.Popup
            '
            AddHandler contextMenu1.Popup, AddressOf contextMenu1_Popup
            '
            'contextMenu1
            '
            Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
            '
            'errorProvider1
            '
            Me.errorProvider1.DataSource = Me.bindingSourceaChargeType
            '
            'errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            '
            'aChargeTypeFormUserControl
            '
            Me.Name = "aChargeTypeFormUserControl"
            Me.Text = "aChargeType"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Load, AddressOf aChargeTypeFormUserControl_Load
            Me.layoutManagerformaChargeType.ResumeLayout(False)
            Me.layoutManagerformaChargeType.PerformLayout()
            CType(Me.bindingSourceaChargeType, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textChargeTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textChargeTypeRate, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textChargeTypeHyRate, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textChargeTypeGroup, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textChargeTypeOrder, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textChargeTypeCategory, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsaChargeTypeDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
#End Region

    End Class
End Namespace
