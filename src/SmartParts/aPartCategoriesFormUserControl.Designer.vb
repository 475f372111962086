Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing

Imports System.Collections.Generic


Namespace SmartParts
Partial Class aPartCategoriesFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    ' UserControl overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim resources As New System.Resources.ResourceManager(GetType(aPartCategoriesFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaPartCategories = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaPartCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaPartCategories = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaPartCategories.SuspendLayout()
        Me.layoutManagerformaPartCategories.AutoSize = True
        Me.layoutManagerformaPartCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaPartCategories.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaPartCategories.AutoScroll = False
        Me.layoutManagerformaPartCategories.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaPartCategories.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaPartCategories.ColumnCount = 2
        Me.layoutManagerformaPartCategories.RowCount = 1
        Me.layoutManagerformaPartCategories.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaPartCategories.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaPartCategories.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1PartCategoryDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textPartCategoryDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textPartCategoryDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaPartCategoriesDataSet1 = New ValtatiaGeneric.aPartCategoriesDataSet
        CType(Me.dsaPartCategoriesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaPartCategoriesDataSet1
        '
        Me.dsaPartCategoriesDataSet1.DataSetName = "dsaPartCategories"
        Me.dsaPartCategoriesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaPartCategories
        '
        Me.bindingSourceaPartCategories.DataSource = Me.dsaPartCategoriesDataSet1
        Me.bindingSourceaPartCategories.DataMember = "aPartCategories"
        CType(Me.bindingSourceaPartCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1PartCategoryDescription
        '
        Me.label1PartCategoryDescription.Location = New System.Drawing.Point(0, 0)

        Me.label1PartCategoryDescription.Name = "label1PartCategoryDescription"
        Me.label1PartCategoryDescription.TabIndex = 1
        Me.label1PartCategoryDescription.Tag = "labelPartCategoryDescription"
        Me.label1PartCategoryDescription.Text = "Part Category Description:"
        Me.label1PartCategoryDescription.StyleSetName = "FieldUltraLabel"
        Me.label1PartCategoryDescription.AutoSize = True
        Me.label1PartCategoryDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartCategoryDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartCategoryDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartCategoryDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaPartCategories.Controls.Add(Me.label1PartCategoryDescription, 0, 0)
        Me.layoutManagerformaPartCategories.SetColumnSpan(Me.label1PartCategoryDescription, 1)
        Me.layoutManagerformaPartCategories.SetRowSpan(Me.label1PartCategoryDescription, 1)
        Me.label1PartCategoryDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartCategoryDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartCategoryDescription.Size = New System.Drawing.Size(179, 23)
        '
        'textPartCategoryDescription
        '
        Me.textPartCategoryDescription.Location = New System.Drawing.Point(0, 0)
        Me.textPartCategoryDescription.Name = "textPartCategoryDescription"
        Me.textPartCategoryDescription.Tag = "PartCategoryDescription"
        Me.textPartCategoryDescription.TabIndex = 0
        Me.textPartCategoryDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartCategoryDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartCategoryDescription.ReadOnly = False
        Me.textPartCategoryDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaPartCategories, "PartCategoryDescription"))
        Me.textPartCategoryDescription.Multiline = True
        Me.textPartCategoryDescription.MaxLength = 250
        Me.layoutManagerformaPartCategories.Controls.Add(Me.textPartCategoryDescription, 1, 0)
        Me.layoutManagerformaPartCategories.SetColumnSpan(Me.textPartCategoryDescription, 1)
        Me.layoutManagerformaPartCategories.SetRowSpan(Me.textPartCategoryDescription, 1)
        Me.textPartCategoryDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartCategoryDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartCategoryDescription.Size = New System.Drawing.Size(576, 66)
        Me.textPartCategoryDescription.Dock = System.Windows.Forms.DockStyle.Fill

        Me.Controls.Add(Me.layoutManagerformaPartCategories)


        '
        'contextMenu1
        '
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaPartCategories
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aPartCategoriesFormUserControl
        '
        Me.Name = "aPartCategoriesFormUserControl"
        Me.Text = "aPartCategories"

        Me.AutoSize = True
        Me.AutoScroll = True

        '
        ' Event Handlers
        '
        AddHandler Me.Load, AddressOf Me.aPartCategoriesFormUserControl_Load

        '
        ' Layout
        '
        Me.layoutManagerformaPartCategories.ResumeLayout(False)
        Me.layoutManagerformaPartCategories.PerformLayout()
        CType(Me.bindingSourceaPartCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartCategoryDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaPartCategoriesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


#End Region

    Protected WithEvents label1PartCategoryDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartCategoryDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaPartCategories As System.Windows.Forms.BindingSource
    Private dsaPartCategoriesDataSet1 As ValtatiaGeneric.aPartCategoriesDataSet

    Protected layoutManagerformaPartCategories As System.Windows.Forms.TableLayoutPanel

End Class
End Namespace 'NetAdvantage.SmartParts
