Namespace SmartParts
Partial Class xSuburbsFormUserControl
    Inherits System.Windows.Forms.UserControl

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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xSuburbsFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourcexSuburbs = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourcexSuburbs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformxSuburbs = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxSuburbs.SuspendLayout()
        Me.layoutManagerformxSuburbs.AutoSize = True
        Me.layoutManagerformxSuburbs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxSuburbs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxSuburbs.AutoScroll = False
        Me.layoutManagerformxSuburbs.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxSuburbs.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxSuburbs.ColumnCount = 2
        Me.layoutManagerformxSuburbs.RowCount = 2
        Me.layoutManagerformxSuburbs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxSuburbs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxSuburbs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxSuburbs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1SuburbName = New Infragistics.Win.Misc.UltraLabel
        Me.textSuburbName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textSuburbName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsxSuburbsDataSet1 = New ValtatiaGeneric.xSuburbsDataSet
        CType(Me.dsxSuburbsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsxSuburbsDataSet1
        '
        Me.dsxSuburbsDataSet1.DataSetName = "dsxSuburbs"
        Me.dsxSuburbsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourcexSuburbs
        '
        Me.bindingSourcexSuburbs.DataSource = Me.dsxSuburbsDataSet1
        Me.bindingSourcexSuburbs.DataMember = "xSuburbs"
        CType(Me.bindingSourcexSuburbs, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1SuburbName
        '
        Me.label1SuburbName.Location = New System.Drawing.Point(0, 0)
        Me.label1SuburbName.Name = "label1SuburbName"
        Me.label1SuburbName.TabIndex = 1
        Me.label1SuburbName.Tag = "labelSuburbName"
        Me.label1SuburbName.Text = "Suburb Name:"
        Me.label1SuburbName.StyleSetName = "FieldUltraLabel"
        Me.label1SuburbName.AutoSize = True
        Me.label1SuburbName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SuburbName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SuburbName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SuburbName.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxSuburbs.Controls.Add(Me.label1SuburbName, 0, 0)
        Me.layoutManagerformxSuburbs.SetColumnSpan(Me.label1SuburbName, 1)
        Me.layoutManagerformxSuburbs.SetRowSpan(Me.label1SuburbName, 1)
        Me.label1SuburbName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SuburbName.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SuburbName.Size = New System.Drawing.Size(103, 23)
        '
        'textSuburbName
        '
        Me.textSuburbName.Location = New System.Drawing.Point(0, 0)
        Me.textSuburbName.Name = "textSuburbName"
        Me.textSuburbName.Tag = "SuburbName"
        Me.textSuburbName.TabIndex = 0
        Me.textSuburbName.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textSuburbName.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSuburbName.ReadOnly = False
        Me.textSuburbName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexSuburbs, "SuburbName"))
        Me.textSuburbName.MaxLength = 50
        Me.layoutManagerformxSuburbs.Controls.Add(Me.textSuburbName, 1, 0)
        Me.layoutManagerformxSuburbs.SetColumnSpan(Me.textSuburbName, 1)
        Me.layoutManagerformxSuburbs.SetRowSpan(Me.textSuburbName, 1)
        Me.textSuburbName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSuburbName.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textSuburbName.Size = New System.Drawing.Size(366, 22)
        Me.Controls.Add(Me.layoutManagerformxSuburbs)
        '
        'contextMenu1
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})

        Me.errorProvider1.DataSource = Me.bindingSourcexSuburbs
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "xSuburbsFormUserControl"
        Me.Text = "xSuburbs"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.xSuburbsFormUserControl_Load
        Me.layoutManagerformxSuburbs.ResumeLayout(False)
        Me.layoutManagerformxSuburbs.PerformLayout()
        CType(Me.bindingSourcexSuburbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSuburbName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsxSuburbsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourcexSuburbs As System.Windows.Forms.BindingSource

    Protected layoutManagerformxSuburbs As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1SuburbName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSuburbName As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
End Namespace
