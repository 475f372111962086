Option Strict On
Imports System.ComponentModel

Namespace SmartParts
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class aMaterialsFormUserControl
        Inherits System.Windows.Forms.UserControl

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub
        Public Sub New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            Localize()
            ' Add any initialization after the InitializeComponent() call.
            SetSize()
        End Sub

        'Required by the Windows Form Designer
        Private components As IContainer = Nothing
        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        Private bindingSourceaMaterials As BindingSource
        Protected layoutManagerformaMaterials As TableLayoutPanel

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aMaterialsFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu
            Me.SetNullItem = New System.Windows.Forms.MenuItem
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourceaMaterials = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourceaMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformaMaterials = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaMaterials.SuspendLayout()
            Me.layoutManagerformaMaterials.AutoSize = True
            Me.layoutManagerformaMaterials.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaMaterials.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaMaterials.AutoScroll = False
            Me.layoutManagerformaMaterials.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaMaterials.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaMaterials.ColumnCount = 2
            Me.layoutManagerformaMaterials.RowCount = 2
            Me.layoutManagerformaMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1MaterialDescription = New Infragistics.Win.Misc.UltraLabel
            Me.textMaterialDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            CType(Me.textMaterialDescription, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsaMaterialsDataSet1 = New ValtatiaGeneric.aMaterialsDataSet
            CType(Me.dsaMaterialsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsaMaterialsDataSet1
            '
            Me.dsaMaterialsDataSet1.DataSetName = "dsaMaterials"
            Me.dsaMaterialsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourceaMaterials
            '
            Me.bindingSourceaMaterials.DataSource = Me.dsaMaterialsDataSet1
            Me.bindingSourceaMaterials.DataMember = "aMaterials"
            CType(Me.bindingSourceaMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'label1MaterialDescription
            '
            Me.label1MaterialDescription.Location = New System.Drawing.Point(0, 0)
            Me.label1MaterialDescription.Name = "label1MaterialDescription"
            Me.label1MaterialDescription.TabIndex = 1
            Me.label1MaterialDescription.Tag = "labelMaterialDescription"
            Me.label1MaterialDescription.Text = "Material Description:"
            Me.label1MaterialDescription.StyleSetName = "FieldUltraLabel"
            Me.label1MaterialDescription.AutoSize = True
            Me.label1MaterialDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1MaterialDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1MaterialDescription.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1MaterialDescription.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaMaterials.Controls.Add(Me.label1MaterialDescription, 0, 0)
            Me.layoutManagerformaMaterials.SetColumnSpan(Me.label1MaterialDescription, 1)
            Me.layoutManagerformaMaterials.SetRowSpan(Me.label1MaterialDescription, 1)
            Me.label1MaterialDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1MaterialDescription.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1MaterialDescription.Size = New System.Drawing.Size(145, 23)
            '
            'textMaterialDescription
            '
            Me.textMaterialDescription.Location = New System.Drawing.Point(0, 0)
            Me.textMaterialDescription.Name = "textMaterialDescription"
            Me.textMaterialDescription.Tag = "MaterialDescription"
            Me.textMaterialDescription.TabIndex = 0
            Me.textMaterialDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textMaterialDescription.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textMaterialDescription.ReadOnly = False
            Me.textMaterialDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaMaterials, "MaterialDescription"))
            Me.textMaterialDescription.MaxLength = 100
            Me.layoutManagerformaMaterials.Controls.Add(Me.textMaterialDescription, 1, 0)
            Me.layoutManagerformaMaterials.SetColumnSpan(Me.textMaterialDescription, 1)
            Me.layoutManagerformaMaterials.SetRowSpan(Me.textMaterialDescription, 1)
            Me.textMaterialDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textMaterialDescription.MinimumSize = New System.Drawing.Size(576, 22)
            Me.textMaterialDescription.Size = New System.Drawing.Size(576, 22)
            '
            'aMaterialsFormUserControl
            '
            Me.Controls.Add(Me.layoutManagerformaMaterials)
            '
            'SetNullItem
            '
            Me.SetNullItem.Index = 0
            Me.SetNullItem.Text = "Set Null"
            AddHandler Me.SetNullItem.Click, AddressOf SetNullItem_Click
            AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
            Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
            '
            'errorProvider1
            '
            Me.errorProvider1.DataSource = Me.bindingSourceaMaterials
            '
            'errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            '
            'aMaterialsFormUserControl
            '
            Me.Name = "aMaterialsFormUserControl"
            Me.Text = "aMaterials"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf Me.aMaterialsFormUserControl_Load
            Me.layoutManagerformaMaterials.ResumeLayout(False)
            Me.layoutManagerformaMaterials.PerformLayout()
            CType(Me.bindingSourceaMaterials, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textMaterialDescription, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsaMaterialsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Protected WithEvents label1MaterialDescription As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textMaterialDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    End Class
End Namespace
