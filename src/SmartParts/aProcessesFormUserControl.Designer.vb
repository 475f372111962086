Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports System.Windows.Forms
Imports NetAdvantage.Controllers
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports ValtatiaGeneric.aProcessesDataSet
Imports ValtatiaGeneric.aProcessesDataSetTableAdapters

Namespace SmartParts
Partial Class aProcessesFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaProcesses As System.Windows.Forms.BindingSource
    'Define properties for the top level layout manager and its total
    'column count and row count
    Protected layoutManagerformaProcesses As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1ProcessDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textProcessDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ProcessIsActive As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkProcessIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Filter Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Filter Form Designer
    'It can be modified using the Filter Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aProcessesFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaProcesses = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaProcesses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaProcesses = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaProcesses.SuspendLayout()
        Me.layoutManagerformaProcesses.AutoSize = True
        Me.layoutManagerformaProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaProcesses.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaProcesses.AutoScroll = False
        Me.layoutManagerformaProcesses.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaProcesses.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaProcesses.ColumnCount = 2
        Me.layoutManagerformaProcesses.RowCount = 3
        Me.layoutManagerformaProcesses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaProcesses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaProcesses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaProcesses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaProcesses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1ProcessDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textProcessDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ProcessIsActive = New Infragistics.Win.Misc.UltraLabel
        Me.checkProcessIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.textProcessDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaProcessesDataSet1 = New ValtatiaGeneric.aProcessesDataSet
        CType(Me.dsaProcessesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaProcessesDataSet1
        '
        Me.dsaProcessesDataSet1.DataSetName = "dsaProcesses"
        Me.dsaProcessesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaProcesses
        '
        Me.bindingSourceaProcesses.DataSource = Me.dsaProcessesDataSet1
        Me.bindingSourceaProcesses.DataMember = "aProcesses"
        CType(Me.bindingSourceaProcesses, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1ProcessDescription
        '
        Me.label1ProcessDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1ProcessDescription.Name = "label1ProcessDescription"
        Me.label1ProcessDescription.TabIndex = 1
        Me.label1ProcessDescription.Tag = "labelProcessDescription"
        Me.label1ProcessDescription.Text = "Process Description:"
        Me.label1ProcessDescription.StyleSetName = "FieldUltraLabel"
        Me.label1ProcessDescription.AutoSize = True
        Me.label1ProcessDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1ProcessDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ProcessDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ProcessDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaProcesses.Controls.Add(Me.label1ProcessDescription, 0, 0)
        Me.layoutManagerformaProcesses.SetColumnSpan(Me.label1ProcessDescription, 1)
        Me.layoutManagerformaProcesses.SetRowSpan(Me.label1ProcessDescription, 1)
        Me.label1ProcessDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ProcessDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ProcessDescription.Size = New System.Drawing.Size(141, 23)
        '
        'textProcessDescription
        '
        Me.textProcessDescription.Location = New System.Drawing.Point(0, 0)
        Me.textProcessDescription.Name = "textProcessDescription"
        Me.textProcessDescription.Tag = "ProcessDescription"
        Me.textProcessDescription.TabIndex = 0
        Me.textProcessDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textProcessDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textProcessDescription.ReadOnly = False
        Me.textProcessDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaProcesses, "ProcessDescription"))
        Me.textProcessDescription.Multiline = True
        Me.textProcessDescription.MaxLength = 250
        Me.layoutManagerformaProcesses.Controls.Add(Me.textProcessDescription, 1, 0)
        Me.layoutManagerformaProcesses.SetColumnSpan(Me.textProcessDescription, 1)
        Me.layoutManagerformaProcesses.SetRowSpan(Me.textProcessDescription, 1)
        Me.textProcessDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textProcessDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textProcessDescription.Size = New System.Drawing.Size(576, 66)
        Me.textProcessDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1ProcessIsActive
        '
        Me.label1ProcessIsActive.Location = New System.Drawing.Point(0, 0)
        Me.label1ProcessIsActive.Name = "label1ProcessIsActive"
        Me.label1ProcessIsActive.TabIndex = 1
        Me.label1ProcessIsActive.Tag = "labelProcessIsActive"
        Me.label1ProcessIsActive.Text = "Process Is Active:"
        Me.label1ProcessIsActive.StyleSetName = "FieldUltraLabel"
        Me.label1ProcessIsActive.AutoSize = True
        Me.label1ProcessIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ProcessIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ProcessIsActive.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ProcessIsActive.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaProcesses.Controls.Add(Me.label1ProcessIsActive, 0, 1)
        Me.layoutManagerformaProcesses.SetColumnSpan(Me.label1ProcessIsActive, 1)
        Me.layoutManagerformaProcesses.SetRowSpan(Me.label1ProcessIsActive, 1)
        Me.label1ProcessIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ProcessIsActive.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ProcessIsActive.Size = New System.Drawing.Size(125, 23)
        '
        'checkProcessIsActive
        '
        Me.checkProcessIsActive.Location = New System.Drawing.Point(0, 0)
        Me.checkProcessIsActive.Name = "checkProcessIsActive"
        Me.checkProcessIsActive.Tag = "ProcessIsActive"
        Me.checkProcessIsActive.TabIndex = 0
        Me.checkProcessIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkProcessIsActive.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkProcessIsActive.Enabled = True
        Me.layoutManagerformaProcesses.Controls.Add(Me.checkProcessIsActive, 1, 1)
        Me.layoutManagerformaProcesses.SetColumnSpan(Me.checkProcessIsActive, 1)
        Me.layoutManagerformaProcesses.SetRowSpan(Me.checkProcessIsActive, 1)
        Me.checkProcessIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkProcessIsActive.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkProcessIsActive.Size = New System.Drawing.Size(13, 13)
        Me.Controls.Add(Me.layoutManagerformaProcesses)


        'Initialize control objects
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
        Me.errorProvider1.DataSource = Me.bindingSourceaProcesses
        'Form top level
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aProcessesForm
        '
        Me.Name = "aProcessesFormUserControl"
        Me.Text = "aProcesses"
        Me.AutoSize = True
        '
        ' other Controls
        '
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aProcessesFormUserControl_Load
        Me.layoutManagerformaProcesses.ResumeLayout(False)
        Me.layoutManagerformaProcesses.PerformLayout()
        CType(Me.bindingSourceaProcesses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textProcessDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaProcessesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
