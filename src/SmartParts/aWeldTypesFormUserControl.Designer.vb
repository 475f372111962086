Option Strict Off
Namespace SmartParts
Partial Class aWeldTypesFormUserControl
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aWeldTypesFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaWeldTypes = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaWeldTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaWeldTypes = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaWeldTypes.SuspendLayout()
        CType(Me.layoutManagerformaWeldTypes, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaWeldTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWeldTypes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWeldTypes.AutoScroll = False
        Me.layoutManagerformaWeldTypes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWeldTypes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWeldTypes.ColumnCount = 2
        Me.layoutManagerformaWeldTypes.RowCount = 1
        Me.layoutManagerformaWeldTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWeldTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWeldTypes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1WeldTypeDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.textWeldTypeDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaWeldTypesDataSet1 = New ValtatiaGeneric.aWeldTypesDataSet
        CType(Me.dsaWeldTypesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaWeldTypesDataSet1
        '
        Me.dsaWeldTypesDataSet1.DataSetName = "dsaWeldTypes"
        Me.dsaWeldTypesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaWeldTypes
        '
        Me.bindingSourceaWeldTypes.DataSource = Me.dsaWeldTypesDataSet1
        Me.bindingSourceaWeldTypes.DataMember = "aWeldTypes"
        CType(Me.bindingSourceaWeldTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1WeldTypeDescription
        '
        Me.label1WeldTypeDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldTypeDescription.Name = "label1WeldTypeDescription"
        Me.label1WeldTypeDescription.TabIndex = 1
        Me.label1WeldTypeDescription.Tag = "labelWeldTypeDescription"
        Me.label1WeldTypeDescription.Text = "Weld Type Description:"
        Me.label1WeldTypeDescription.StyleSetName = "FieldUltraLabel"
        Me.label1WeldTypeDescription.AutoSize = True
        Me.label1WeldTypeDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1WeldTypeDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WeldTypeDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldTypeDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWeldTypes.Controls.Add(Me.label1WeldTypeDescription, 0, 0)
        Me.layoutManagerformaWeldTypes.SetColumnSpan(Me.label1WeldTypeDescription, 1)
        Me.layoutManagerformaWeldTypes.SetRowSpan(Me.label1WeldTypeDescription, 1)
        Me.label1WeldTypeDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldTypeDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldTypeDescription.Size = New System.Drawing.Size(158, 23)
        '
        'textWeldTypeDescription
        '
        Me.textWeldTypeDescription.Location = New System.Drawing.Point(0, 0)
        Me.textWeldTypeDescription.Name = "textWeldTypeDescription"
        Me.textWeldTypeDescription.Tag = "WeldTypeDescription"
        Me.textWeldTypeDescription.TabIndex = 0
        Me.textWeldTypeDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textWeldTypeDescription.MouseEnter, AddressOf mouseEnter_Text
        Me.textWeldTypeDescription.ReadOnly = False
        Me.textWeldTypeDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaWeldTypes, "WeldTypeDescription"))
        Me.textWeldTypeDescription.Multiline = True
        Me.textWeldTypeDescription.MaxLength = 250
        Me.layoutManagerformaWeldTypes.Controls.Add(Me.textWeldTypeDescription, 1, 0)
        Me.layoutManagerformaWeldTypes.SetColumnSpan(Me.textWeldTypeDescription, 1)
        Me.layoutManagerformaWeldTypes.SetRowSpan(Me.textWeldTypeDescription, 1)
        Me.textWeldTypeDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldTypeDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldTypeDescription.Size = New System.Drawing.Size(576, 66)
        Me.textWeldTypeDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'aWeldTypesFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaWeldTypes)
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler SetNullItem.Click, AddressOf SetNullItem_Click
        '
        'contextMenu1
        '
        AddHandler contextMenu1.Popup, AddressOf contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaWeldTypes
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aWeldTypesFormUserControl
        '
        Me.Name = "aWeldTypesFormUserControl"
        Me.Text = "aWeldTypes"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Load, AddressOf Me.aWeldTypesFormUserControl_Load
        Me.layoutManagerformaWeldTypes.ResumeLayout(False)
        Me.layoutManagerformaWeldTypes.PerformLayout()
        CType(Me.bindingSourceaWeldTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWeldTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaWeldTypesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaWeldTypes As System.Windows.Forms.BindingSource
    Protected layoutManagerformaWeldTypes As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1WeldTypeDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWeldTypeDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
End Namespace
