Namespace SmartParts
Partial Class xSalutationFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem

    Private WithEvents toolTip1 As ToolTip
    Private WithEvents errorProvider1 As ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As New System.Resources.ResourceManager(GetType(xSalutationFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New ToolTip(Me.components)
        Me.errorProvider1 = New ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourcexSalutation = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourcexSalutation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformxSalutation = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxSalutation.SuspendLayout()
        'Form Layout Panel
        Me.layoutManagerformxSalutation.AutoSize = True
        Me.layoutManagerformxSalutation.Dock = DockStyle.Fill
        Me.layoutManagerformxSalutation.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxSalutation.AutoScroll = False
        Me.layoutManagerformxSalutation.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxSalutation.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxSalutation.ColumnCount = 2
        Me.layoutManagerformxSalutation.RowCount = 2
        Me.layoutManagerformxSalutation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxSalutation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxSalutation.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxSalutation.RowStyles.Add(New System.Windows.Forms.RowStyle)


        Me.label1SalutationName = New Infragistics.Win.Misc.UltraLabel
        Me.textSalutationName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textSalutationName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsxSalutationDataSet1 = New ValtatiaGeneric.xSalutationDataSet
        CType(Me.dsxSalutationDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsxSalutationDataSet1
        '
        Me.dsxSalutationDataSet1.DataSetName = "dsxSalutation"
        Me.dsxSalutationDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourcexSalutation
        '
        Me.bindingSourcexSalutation.DataSource = Me.dsxSalutationDataSet1
        Me.bindingSourcexSalutation.DataMember = "xSalutation"
        CType(Me.bindingSourcexSalutation, System.ComponentModel.ISupportInitialize).BeginInit()



        '
        'label1SalutationName
        '
        Me.label1SalutationName.Location = New System.Drawing.Point(0, 0)
        Me.label1SalutationName.Name = "label1SalutationName"
        Me.label1SalutationName.TabIndex = 1
        Me.label1SalutationName.Tag = "labelSalutationName"
        Me.label1SalutationName.Text = "Salutation Name:"
        Me.label1SalutationName.StyleSetName = "FieldUltraLabel"
        Me.label1SalutationName.AutoSize = True
        Me.label1SalutationName.Anchor = AnchorStyles.Left

        Me.label1SalutationName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SalutationName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SalutationName.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxSalutation.Controls.Add(Me.label1SalutationName, 0, 0)
        Me.layoutManagerformxSalutation.SetColumnSpan(Me.label1SalutationName, 1)
        Me.layoutManagerformxSalutation.SetRowSpan(Me.label1SalutationName, 1)
        Me.label1SalutationName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SalutationName.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SalutationName.Size = New System.Drawing.Size(122, 23)

        '
        'textSalutationName
        '
        Me.textSalutationName.Location = New System.Drawing.Point(0, 0)
        Me.textSalutationName.Name = "textSalutationName"
        Me.textSalutationName.Tag = "SalutationName"
        Me.textSalutationName.TabIndex = 0
        Me.textSalutationName.Anchor = AnchorStyles.Left
        AddHandler textSalutationName.MouseEnter, AddressOf mouseEnter_Text
        Me.textSalutationName.ReadOnly = False
        Me.textSalutationName.DataBindings.Add( _
            New System.Windows.Forms.Binding("Text", Me.bindingSourcexSalutation, "SalutationName"))
        Me.textSalutationName.MaxLength = 50
        Me.layoutManagerformxSalutation.Controls.Add(Me.textSalutationName, 1, 0)
        Me.layoutManagerformxSalutation.SetColumnSpan(Me.textSalutationName, 1)
        Me.layoutManagerformxSalutation.SetRowSpan(Me.textSalutationName, 1)
        Me.textSalutationName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSalutationName.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textSalutationName.Size = New System.Drawing.Size(366, 22)


        Me.Controls.Add(Me.layoutManagerformxSalutation)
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
        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourcexSalutation
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'xSalutationFormUserControl
        '
        Me.Name = "xSalutationFormUserControl"
        Me.Text = "xSalutation"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.xSalutationFormUserControl_Load
        Me.layoutManagerformxSalutation.ResumeLayout(False)
        Me.layoutManagerformxSalutation.PerformLayout()
        CType(Me.bindingSourcexSalutation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSalutationName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsxSalutationDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private bindingSourcexSalutation As System.Windows.Forms.BindingSource
    Protected layoutManagerformxSalutation As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1SalutationName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSalutationName As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
End Namespace
