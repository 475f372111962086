Namespace SmartParts
Partial Class xAttachmentTypeFormUserControl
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As New System.Resources.ResourceManager(GetType(xAttachmentTypeFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourcexAttachmentType = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourcexAttachmentType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformxAttachmentType = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformxAttachmentType.SuspendLayout()
        Me.layoutManagerformxAttachmentType.AutoSize = True
        Me.layoutManagerformxAttachmentType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxAttachmentType.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxAttachmentType.AutoScroll = False
        Me.layoutManagerformxAttachmentType.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxAttachmentType.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxAttachmentType.ColumnCount = 2
        Me.layoutManagerformxAttachmentType.RowCount = 3
        Me.layoutManagerformxAttachmentType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxAttachmentType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxAttachmentType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxAttachmentType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxAttachmentType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1AttachmentTypeDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.textAttachmentTypeDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1AttachmentTypeIsActive = New Infragistics.Win.Misc.UltraLabel()
        Me.checkAttachmentTypeIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        CType(Me.textAttachmentTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsxAttachmentTypeDataSet1 = New ValtatiaGeneric.xAttachmentTypeDataSet()
        CType(Me.dsxAttachmentTypeDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsxAttachmentTypeDataSet1
        '
        Me.dsxAttachmentTypeDataSet1.DataSetName = "dsxAttachmentType"
        Me.dsxAttachmentTypeDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourcexAttachmentType
        '
        Me.bindingSourcexAttachmentType.DataSource = Me.dsxAttachmentTypeDataSet1
        Me.bindingSourcexAttachmentType.DataMember = "xAttachmentType"
        CType(Me.bindingSourcexAttachmentType, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1AttachmentTypeDescription
        '
        Me.label1AttachmentTypeDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1AttachmentTypeDescription.Name = "label1AttachmentTypeDescription"
        Me.label1AttachmentTypeDescription.TabIndex = 1
        Me.label1AttachmentTypeDescription.Tag = "labelAttachmentTypeDescription"
        Me.label1AttachmentTypeDescription.Text = "Attachment Type Description:"
        Me.label1AttachmentTypeDescription.StyleSetName = "FieldUltraLabel"
        Me.label1AttachmentTypeDescription.AutoSize = True
        Me.label1AttachmentTypeDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1AttachmentTypeDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1AttachmentTypeDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1AttachmentTypeDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxAttachmentType.Controls.Add(Me.label1AttachmentTypeDescription, 0, 0)
        Me.layoutManagerformxAttachmentType.SetColumnSpan(Me.label1AttachmentTypeDescription, 1)
        Me.layoutManagerformxAttachmentType.SetRowSpan(Me.label1AttachmentTypeDescription, 1)
        Me.label1AttachmentTypeDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1AttachmentTypeDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1AttachmentTypeDescription.Size = New System.Drawing.Size(200, 23)
        '
        'textAttachmentTypeDescription
        '
        Me.textAttachmentTypeDescription.Location = New System.Drawing.Point(0, 0)
        Me.textAttachmentTypeDescription.Name = "textAttachmentTypeDescription"
        Me.textAttachmentTypeDescription.Tag = "AttachmentTypeDescription"
        Me.textAttachmentTypeDescription.TabIndex = 0
        Me.textAttachmentTypeDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textAttachmentTypeDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textAttachmentTypeDescription.ReadOnly = False
        Me.textAttachmentTypeDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexAttachmentType, "AttachmentTypeDescription"))
        Me.textAttachmentTypeDescription.MaxLength = 50
        Me.layoutManagerformxAttachmentType.Controls.Add(Me.textAttachmentTypeDescription, 1, 0)
        Me.layoutManagerformxAttachmentType.SetColumnSpan(Me.textAttachmentTypeDescription, 1)
        Me.layoutManagerformxAttachmentType.SetRowSpan(Me.textAttachmentTypeDescription, 1)
        Me.textAttachmentTypeDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textAttachmentTypeDescription.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textAttachmentTypeDescription.Size = New System.Drawing.Size(366, 22)
        '
        'label1AttachmentTypeIsActive
        '
        Me.label1AttachmentTypeIsActive.Location = New System.Drawing.Point(0, 0)
        Me.label1AttachmentTypeIsActive.Name = "label1AttachmentTypeIsActive"
        Me.label1AttachmentTypeIsActive.TabIndex = 1
        Me.label1AttachmentTypeIsActive.Tag = "labelAttachmentTypeIsActive"
        Me.label1AttachmentTypeIsActive.Text = "Attachment Type Is Active:"
        Me.label1AttachmentTypeIsActive.StyleSetName = "FieldUltraLabel"
        Me.label1AttachmentTypeIsActive.AutoSize = True
        Me.label1AttachmentTypeIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1AttachmentTypeIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1AttachmentTypeIsActive.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1AttachmentTypeIsActive.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxAttachmentType.Controls.Add(Me.label1AttachmentTypeIsActive, 0, 1)
        Me.layoutManagerformxAttachmentType.SetColumnSpan(Me.label1AttachmentTypeIsActive, 1)
        Me.layoutManagerformxAttachmentType.SetRowSpan(Me.label1AttachmentTypeIsActive, 1)
        Me.label1AttachmentTypeIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1AttachmentTypeIsActive.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1AttachmentTypeIsActive.Size = New System.Drawing.Size(183, 23)
        '
        'checkAttachmentTypeIsActive
        '
        Me.checkAttachmentTypeIsActive.Location = New System.Drawing.Point(0, 0)
        Me.checkAttachmentTypeIsActive.Name = "checkAttachmentTypeIsActive"
        Me.checkAttachmentTypeIsActive.Tag = "AttachmentTypeIsActive"
        Me.checkAttachmentTypeIsActive.TabIndex = 0
        Me.checkAttachmentTypeIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkAttachmentTypeIsActive.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkAttachmentTypeIsActive.Enabled = True
        Me.layoutManagerformxAttachmentType.Controls.Add(Me.checkAttachmentTypeIsActive, 1, 1)
        Me.layoutManagerformxAttachmentType.SetColumnSpan(Me.checkAttachmentTypeIsActive, 1)
        Me.layoutManagerformxAttachmentType.SetRowSpan(Me.checkAttachmentTypeIsActive, 1)
        Me.checkAttachmentTypeIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkAttachmentTypeIsActive.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkAttachmentTypeIsActive.Size = New System.Drawing.Size(13, 13)
        '
        'this
        '
        Me.Controls.Add(Me.layoutManagerformxAttachmentType)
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
        Me.errorProvider1.DataSource = Me.bindingSourcexAttachmentType
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'this
        '
        Me.Name = "xAttachmentTypeFormUserControl"
        Me.Text = "xAttachmentType"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.xAttachmentTypeFormUserControl_Load
        Me.layoutManagerformxAttachmentType.ResumeLayout(False)
        Me.layoutManagerformxAttachmentType.PerformLayout()
        CType(Me.bindingSourcexAttachmentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textAttachmentTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsxAttachmentTypeDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourcexAttachmentType As System.Windows.Forms.BindingSource

    Protected layoutManagerformxAttachmentType As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1AttachmentTypeDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textAttachmentTypeDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1AttachmentTypeIsActive As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkAttachmentTypeIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
End Namespace
