Namespace SmartParts

    Partial Public Class aPassesFormUserControl
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        Protected layoutManagerformaPasses As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1PassDescription As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textPassDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        ''' <summary>
        ''' Clean up any resources being used.
        ''' </summary>
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container()
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aPassesFormUserControl))
      Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
      Me.SetNullItem = New System.Windows.Forms.MenuItem()
      Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
      Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
      Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
      Me.bindingSourceaPasses = New System.Windows.Forms.BindingSource(Me.components)
      CType(Me.bindingSourceaPasses, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.layoutManagerformaPasses = New System.Windows.Forms.TableLayoutPanel()
      Me.layoutManagerformaPasses.SuspendLayout()
      '
      'layoutMangerform
      '
      Me.layoutManagerformaPasses.AutoSize = True
      Me.layoutManagerformaPasses.Dock = System.Windows.Forms.DockStyle.Fill
      Me.layoutManagerformaPasses.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
      Me.layoutManagerformaPasses.AutoScroll = False
      Me.layoutManagerformaPasses.Location = New System.Drawing.Point(0, 0)
      Me.layoutManagerformaPasses.Size = New System.Drawing.Size(0, 0)
      Me.layoutManagerformaPasses.ColumnCount = 2
      Me.layoutManagerformaPasses.RowCount = 1
      Me.layoutManagerformaPasses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
      Me.layoutManagerformaPasses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
      Me.layoutManagerformaPasses.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.label1PassDescription = New Infragistics.Win.Misc.UltraLabel
      Me.textPassDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
      CType(Me.textPassDescription, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.dsaPassesDataSet1 = New ValtatiaGeneric.aPassesDataSet()
      CType(Me.dsaPassesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      Me.dsaPassesDataSet1.DataSetName = "dsaPasses"
      Me.dsaPassesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
      Me.bindingSourceaPasses.DataSource = Me.dsaPassesDataSet1
      Me.bindingSourceaPasses.DataMember = "aPasses"
      CType(Me.bindingSourceaPasses, System.ComponentModel.ISupportInitialize).BeginInit()
      '
      'label1PassDescription
      '
      Me.label1PassDescription.Location = New System.Drawing.Point(0, 0)
      Me.label1PassDescription.Name = "label1PassDescription"
      Me.label1PassDescription.TabIndex = 1
      Me.label1PassDescription.Tag = "labelPassDescription"
      Me.label1PassDescription.Text = "Pass Description:"
      Me.label1PassDescription.StyleSetName = "FieldUltraLabel"
      Me.label1PassDescription.AutoSize = True
      Me.label1PassDescription.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
      Me.label1PassDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1PassDescription.Appearance.ForeColor = Color.Black
      Me.label1PassDescription.BackColor = Color.Transparent
      Me.layoutManagerformaPasses.Controls.Add(Me.label1PassDescription, 0, 0)
      Me.layoutManagerformaPasses.SetColumnSpan(Me.label1PassDescription, 1)
      Me.layoutManagerformaPasses.SetRowSpan(Me.label1PassDescription, 1)
      Me.label1PassDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1PassDescription.MinimumSize = New System.Drawing.Size(0, 0)
      Me.label1PassDescription.Size = New System.Drawing.Size(122, 23)
      '
      'textPassDescription
      '
      Me.textPassDescription.Location = New System.Drawing.Point(0, 0)
      Me.textPassDescription.Name = "textPassDescription"
      Me.textPassDescription.Tag = "PassDescription"
      Me.textPassDescription.TabIndex = 0
      Me.textPassDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
      AddHandler Me.textPassDescription.MouseEnter, AddressOf Me.mouseEnter_Text
      Me.textPassDescription.ReadOnly = False
      Me.textPassDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaPasses, "PassDescription"))
      Me.textPassDescription.Multiline = True
      Me.textPassDescription.MaxLength = 250
      Me.layoutManagerformaPasses.Controls.Add(Me.textPassDescription, 1, 0)
      Me.layoutManagerformaPasses.SetColumnSpan(Me.textPassDescription, 1)
      Me.layoutManagerformaPasses.SetRowSpan(Me.textPassDescription, 1)
      Me.textPassDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.textPassDescription.MinimumSize = New System.Drawing.Size(576, 66)
      Me.textPassDescription.Size = New System.Drawing.Size(576, 66)
      Me.textPassDescription.Dock = System.Windows.Forms.DockStyle.Fill
      Me.Controls.Add(Me.layoutManagerformaPasses)
      '
      'contextMenu1
      '
      Me.SetNullItem.Index = 0
      Me.SetNullItem.Text = "Set Null"
      AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
      AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
      Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
      '
      'errorProvider1
      '
      Me.errorProvider1.DataSource = Me.bindingSourceaPasses
      '
      'errorProviderValidator1
      '
      Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
      '
      'aPassesFormUserControl
      '
      Me.Name = "aPassesFormUserControl"
      Me.Text = "aPasses"
      Me.AutoSize = True
      Me.AutoScroll = True
      AddHandler Me.Load, AddressOf Me.aPassesFormUserControl_Load
      Me.layoutManagerformaPasses.ResumeLayout(False)
      Me.layoutManagerformaPasses.PerformLayout()
      CType(Me.bindingSourceaPasses, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.textPassDescription, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dsaPassesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

    End Sub

#End Region

    End Class

End Namespace
