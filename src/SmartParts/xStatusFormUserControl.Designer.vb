Option Explicit On 


Namespace SmartParts
Partial Public Class xStatusFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourcexStatus As System.Windows.Forms.BindingSource
    Protected layoutManagerformxStatus As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1StatusName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textStatusName As Infragistics.Win.UltraWinEditors.UltraTextEditor

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    'It can be modified using the Windows Form Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xStatusFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourcexStatus = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourcexStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformxStatus = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxStatus.SuspendLayout()
        Me.layoutManagerformxStatus.AutoSize = True
        Me.layoutManagerformxStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxStatus.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxStatus.AutoScroll = False
        Me.layoutManagerformxStatus.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxStatus.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxStatus.ColumnCount = 2
        Me.layoutManagerformxStatus.RowCount = 2
        Me.layoutManagerformxStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxStatus.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxStatus.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1StatusName = New Infragistics.Win.Misc.UltraLabel
        Me.textStatusName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textStatusName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsxStatusDataSet1 = New ValtatiaGeneric.xStatusDataSet
        CType(Me.dsxStatusDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsxStatusDataSet1
        '
        Me.dsxStatusDataSet1.DataSetName = "dsxStatus"
        Me.dsxStatusDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourcexStatus
        '
        Me.bindingSourcexStatus.DataSource = Me.dsxStatusDataSet1
        Me.bindingSourcexStatus.DataMember = "xStatus"
        CType(Me.bindingSourcexStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1StatusName
        '
        Me.label1StatusName.Location = New System.Drawing.Point(0, 0)
        Me.label1StatusName.Name = "label1StatusName"
        Me.label1StatusName.TabIndex = 1
        Me.label1StatusName.Tag = "labelStatusName"
        Me.label1StatusName.Text = "Status Name:"
        Me.label1StatusName.StyleSetName = "FieldUltraLabel"
        Me.label1StatusName.AutoSize = True
        Me.label1StatusName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1StatusName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1StatusName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1StatusName.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxStatus.Controls.Add(Me.label1StatusName, 0, 0)
        Me.layoutManagerformxStatus.SetColumnSpan(Me.label1StatusName, 1)
        Me.layoutManagerformxStatus.SetRowSpan(Me.label1StatusName, 1)
        Me.label1StatusName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1StatusName.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1StatusName.Size = New System.Drawing.Size(98, 23)
        '
        'textStatusName
        '
        Me.textStatusName.Location = New System.Drawing.Point(0, 0)
        Me.textStatusName.Name = "textStatusName"
        Me.textStatusName.Tag = "StatusName"
        Me.textStatusName.TabIndex = 0
        Me.textStatusName.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textStatusName.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textStatusName.ReadOnly = False
        Me.textStatusName.DataBindings.Add( _
        New System.Windows.Forms.Binding("Text", Me.bindingSourcexStatus, "StatusName"))
        Me.textStatusName.MaxLength = 50
        Me.layoutManagerformxStatus.Controls.Add(Me.textStatusName, 1, 0)
        Me.layoutManagerformxStatus.SetColumnSpan(Me.textStatusName, 1)
        Me.layoutManagerformxStatus.SetRowSpan(Me.textStatusName, 1)
        Me.textStatusName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textStatusName.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textStatusName.Size = New System.Drawing.Size(366, 22)
        '
        'xStatusFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformxStatus)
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
        Me.errorProvider1.DataSource = Me.bindingSourcexStatus
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'xStatusFormUserControl
        '
        Me.Name = "xStatusFormUserControl"
        Me.Text = "xStatus"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.xStatusFormUserControl_Load
        Me.layoutManagerformxStatus.ResumeLayout(False)
        Me.layoutManagerformxStatus.PerformLayout()
        CType(Me.bindingSourcexStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textStatusName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsxStatusDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
End Namespace
