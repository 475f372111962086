Namespace SmartParts
Partial Class aTestTypesFormUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.components Is Nothing) Then
                Me.components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaTestTypes As System.Windows.Forms.BindingSource

    Protected layoutManagerformaTestTypes As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1TestTypeDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTestTypeDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aTestTypesFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaTestTypes = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaTestTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaTestTypes = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaTestTypes.SuspendLayout()
        Me.layoutManagerformaTestTypes.AutoSize = True
        Me.layoutManagerformaTestTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaTestTypes.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaTestTypes.AutoScroll = False
        Me.layoutManagerformaTestTypes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaTestTypes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaTestTypes.ColumnCount = 2
        Me.layoutManagerformaTestTypes.RowCount = 2
        Me.layoutManagerformaTestTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaTestTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaTestTypes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTestTypes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1TestTypeDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textTestTypeDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textTestTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaTestTypesDataSet1 = New ValtatiaGeneric.aTestTypesDataSet
        CType(Me.dsaTestTypesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaTestTypesDataSet1
        '
        Me.dsaTestTypesDataSet1.DataSetName = "dsaTestTypes"
        Me.dsaTestTypesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaTestTypes
        '
        Me.bindingSourceaTestTypes.DataSource = Me.dsaTestTypesDataSet1
        Me.bindingSourceaTestTypes.DataMember = "aTestTypes"
        CType(Me.bindingSourceaTestTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1TestTypeDescription
        '
        Me.label1TestTypeDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1TestTypeDescription.Name = "label1TestTypeDescription"
        Me.label1TestTypeDescription.TabIndex = 1
        Me.label1TestTypeDescription.Tag = "labelTestTypeDescription"
        Me.label1TestTypeDescription.Text = "Test Type Description:"
        Me.label1TestTypeDescription.StyleSetName = "FieldUltraLabel"
        Me.label1TestTypeDescription.AutoSize = True
        Me.label1TestTypeDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1TestTypeDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TestTypeDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TestTypeDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTestTypes.Controls.Add(Me.label1TestTypeDescription, 0, 0)
        Me.layoutManagerformaTestTypes.SetColumnSpan(Me.label1TestTypeDescription, 1)
        Me.layoutManagerformaTestTypes.SetRowSpan(Me.label1TestTypeDescription, 1)
        Me.label1TestTypeDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TestTypeDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TestTypeDescription.Size = New System.Drawing.Size(153, 23)
        '
        'textTestTypeDescription
        '
        Me.textTestTypeDescription.Location = New System.Drawing.Point(0, 0)
        Me.textTestTypeDescription.Name = "textTestTypeDescription"
        Me.textTestTypeDescription.Tag = "TestTypeDescription"
        Me.textTestTypeDescription.TabIndex = 0
        Me.textTestTypeDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTestTypeDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTestTypeDescription.ReadOnly = False
        Me.textTestTypeDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTestTypes, "TestTypeDescription", True))
        Me.textTestTypeDescription.MaxLength = 50
        Me.layoutManagerformaTestTypes.Controls.Add(Me.textTestTypeDescription, 1, 0)
        Me.layoutManagerformaTestTypes.SetColumnSpan(Me.textTestTypeDescription, 1)
        Me.layoutManagerformaTestTypes.SetRowSpan(Me.textTestTypeDescription, 1)
        Me.textTestTypeDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTestTypeDescription.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textTestTypeDescription.Size = New System.Drawing.Size(366, 22)
        '
        'aTestTypesFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaTestTypes)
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
        Me.errorProvider1.DataSource = Me.bindingSourceaTestTypes
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aTestTypesFormUserControl
        '
        Me.Name = "aTestTypesFormUserControl"
        Me.Text = "aTestTypes"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aTestTypesFormUserControl_Load
        Me.layoutManagerformaTestTypes.ResumeLayout(False)
        Me.layoutManagerformaTestTypes.PerformLayout()
        CType(Me.bindingSourceaTestTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTestTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaTestTypesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub        

End Class
End Namespace
