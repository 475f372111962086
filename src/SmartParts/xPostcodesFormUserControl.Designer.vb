Namespace SmartParts

Partial Class xPostcodesFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region "Declarations/Attributes"
    Private components As System.ComponentModel.IContainer = Nothing

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

    Private bindingSourcexPostcodes As System.Windows.Forms.BindingSource

    Protected layoutManagerformxPostcodes As TableLayoutPanel
    Protected WithEvents label1PostcodeNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPostcodeNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor

#End Region

#Region "Dispose"
    ''' <summary> 
    ''' Clean up any resources being used. 
    ''' </summary> 
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region "Designer Generated Code"
    ''' <summary> 
    ''' Required method for Designer support - do not modify 
    ''' the contents of this method with the code editor. 
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xPostcodesFormUserControl))

        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)

        Me.bindingSourcexPostcodes = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourcexPostcodes, System.ComponentModel.ISupportInitialize).BeginInit()

        'Main Panel 
        Me.layoutManagerformxPostcodes = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxPostcodes.SuspendLayout()
        CType(Me.layoutManagerformxPostcodes, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformxPostcodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxPostcodes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxPostcodes.AutoScroll = False
        Me.layoutManagerformxPostcodes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxPostcodes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxPostcodes.ColumnCount = 2
        Me.layoutManagerformxPostcodes.RowCount = 2
        Me.layoutManagerformxPostcodes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxPostcodes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxPostcodes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxPostcodes.RowStyles.Add(New System.Windows.Forms.RowStyle())

        'Label Control 
        Me.label1PostcodeNumber = New Infragistics.Win.Misc.UltraLabel

        'Text Control 
        Me.textPostcodeNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textPostcodeNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsxPostcodesDataSet1 = New ValtatiaGeneric.xPostcodesDataSet
        CType(Me.dsxPostcodesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        'Me.dsxPostcodesDataSet1 
        Me.dsxPostcodesDataSet1.DataSetName = "dsxPostcodes"
        Me.dsxPostcodesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")

        'This BindingSource is always present 
        Me.bindingSourcexPostcodes.DataSource = dsxPostcodesDataSet1
        Me.bindingSourcexPostcodes.DataMember = "xPostcodes"
        CType(Me.bindingSourcexPostcodes, System.ComponentModel.ISupportInitialize).BeginInit()

        'Label Control
        Me.label1PostcodeNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1PostcodeNumber.Name = "label1PostcodeNumber"
        Me.label1PostcodeNumber.TabIndex = 1
        Me.label1PostcodeNumber.Tag = "labelPostcodeNumber"
        Me.label1PostcodeNumber.Text = "Postcode Number:"
        Me.label1PostcodeNumber.StyleSetName = "FieldUltraLabel"
        Me.label1PostcodeNumber.AutoSize = True
        Me.label1PostcodeNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PostcodeNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PostcodeNumber.Appearance.ForeColor = Color.Black
        Me.label1PostcodeNumber.BackColor = System.Drawing.Color.Transparent

        'Add the Label Control to the main panel
        Me.layoutManagerformxPostcodes.Controls.Add(Me.label1PostcodeNumber, 0, 0)
        Me.layoutManagerformxPostcodes.SetColumnSpan(Me.label1PostcodeNumber, 1)
        Me.layoutManagerformxPostcodes.SetRowSpan(Me.label1PostcodeNumber, 1)
        Me.label1PostcodeNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PostcodeNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PostcodeNumber.Size = New System.Drawing.Size(129, 23)

        ' Text Control 
        Me.textPostcodeNumber.Location = New System.Drawing.Point(0, 0)
        Me.textPostcodeNumber.Name = "textPostcodeNumber"
        Me.textPostcodeNumber.Tag = "PostcodeNumber"
        Me.textPostcodeNumber.TabIndex = 0
        Me.textPostcodeNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPostcodeNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPostcodeNumber.ReadOnly = False
        'binding 
        Me.textPostcodeNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexPostcodes, "PostcodeNumber"))
        Me.textPostcodeNumber.MaxLength = 50


        'Add the Text Control to the main panel
        Me.layoutManagerformxPostcodes.Controls.Add(Me.textPostcodeNumber, 1, 0)
        Me.layoutManagerformxPostcodes.SetColumnSpan(Me.textPostcodeNumber, 1)
        Me.layoutManagerformxPostcodes.SetRowSpan(Me.textPostcodeNumber, 1)
        Me.textPostcodeNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPostcodeNumber.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textPostcodeNumber.Size = New System.Drawing.Size(366, 22)

        'Add the Main panel to the UserControl
        Me.Controls.Add(Me.layoutManagerformxPostcodes)

        'contextMenu config
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})

        '-- Initialize the ErrorProvider Control 
        Me.errorProvider1.DataSource = Me.bindingSourcexPostcodes

        '-- Initialize the ErrorProviderValidator Control 
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1

        '-- Initialize the Control 
        Me.Name = "xPostcodesFormUserControl"
        Me.Text = "xPostcodes"
        Me.AutoSize = True
        Me.AutoScroll = True

        AddHandler MyBase.Load, AddressOf Me.xPostcodesFormUserControl_Load

        Me.layoutManagerformxPostcodes.ResumeLayout(False)
        Me.layoutManagerformxPostcodes.PerformLayout()
        CType(Me.bindingSourcexPostcodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPostcodeNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsxPostcodesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()


    End Sub
#End Region

End Class

End Namespace
