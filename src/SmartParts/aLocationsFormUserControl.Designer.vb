Namespace SmartParts

Partial Class aLocationsFormUserControl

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

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aLocationsFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaLocations = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaLocations = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaLocations.SuspendLayout()
        Me.layoutManagerformaLocations.AutoSize = True
        Me.layoutManagerformaLocations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaLocations.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaLocations.AutoScroll = False
        Me.layoutManagerformaLocations.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaLocations.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaLocations.ColumnCount = 2
        Me.layoutManagerformaLocations.RowCount = 1
        Me.layoutManagerformaLocations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaLocations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaLocations.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1LocationDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textLocationDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textLocationDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaLocationsDataSet1 = New ValtatiaGeneric.aLocationsDataSet
        CType(Me.dsaLocationsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaLocationsDataSet1
        '
        Me.dsaLocationsDataSet1.DataSetName = "dsaLocations"
        Me.dsaLocationsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaLocations
        '
        Me.bindingSourceaLocations.DataSource = Me.dsaLocationsDataSet1
        Me.bindingSourceaLocations.DataMember = "aLocations"
        CType(Me.bindingSourceaLocations, System.ComponentModel.ISupportInitialize).EndInit()
        '
        'label1LocationDescription
        '
        Me.label1LocationDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1LocationDescription.Name = "label1LocationDescription"
        Me.label1LocationDescription.TabIndex = 1
        Me.label1LocationDescription.Tag = "labelLocationDescription"
        Me.label1LocationDescription.Text = "Location Description:"
        Me.label1LocationDescription.StyleSetName = "FieldUltraLabel"
        Me.label1LocationDescription.AutoSize = True
        Me.label1LocationDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1LocationDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Top
        Me.label1LocationDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1LocationDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaLocations.Controls.Add(Me.label1LocationDescription, 0, 0)
        Me.layoutManagerformaLocations.SetColumnSpan(Me.label1LocationDescription, 1)
        Me.layoutManagerformaLocations.SetRowSpan(Me.label1LocationDescription, 1)
        Me.label1LocationDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1LocationDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1LocationDescription.Size = New System.Drawing.Size(146, 23)
        '
        'textLocationDescription
        '
        Me.textLocationDescription.Location = New System.Drawing.Point(0, 0)
        Me.textLocationDescription.Name = "textLocationDescription"
        Me.textLocationDescription.Tag = "LocationDescription"
        Me.textLocationDescription.TabIndex = 0
        Me.textLocationDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textLocationDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textLocationDescription.ReadOnly = False
        Me.textLocationDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaLocations, "LocationDescription"))
        Me.textLocationDescription.Multiline = True
        Me.textLocationDescription.MaxLength = 250
        Me.layoutManagerformaLocations.Controls.Add(Me.textLocationDescription, 1, 0)
        Me.layoutManagerformaLocations.SetColumnSpan(Me.textLocationDescription, 1)
        Me.layoutManagerformaLocations.SetRowSpan(Me.textLocationDescription, 1)
        Me.textLocationDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textLocationDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textLocationDescription.Size = New System.Drawing.Size(576, 66)
        Me.textLocationDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaLocations)
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        '
        'contextMenu1
        '
        AddHandler contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourceaLocations
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aLocationsFormUserControl"
        Me.Text = "aLocations"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aLocationsFormUserControl_Load
        Me.layoutManagerformaLocations.ResumeLayout(False)
        Me.layoutManagerformaLocations.PerformLayout()
        CType(Me.bindingSourceaLocations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textLocationDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaLocationsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#Region "Layout"

    Private dsaLocationsDataSet1 As ValtatiaGeneric.aLocationsDataSet

    Private bindingSourceaLocations As System.Windows.Forms.BindingSource
    Protected layoutManagerformaLocations As System.Windows.Forms.TableLayoutPanel

#Region "Layout LocationDescription"

    Protected WithEvents label1LocationDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textLocationDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
#End Region

#End Region
End Class
End Namespace
