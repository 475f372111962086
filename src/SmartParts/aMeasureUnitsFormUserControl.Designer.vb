Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aMeasureUnitsFormUserControl
    Inherits System.Windows.Forms.UserControl


    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaMeasureUnits As BindingSource

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Main form
    Protected layoutManagerformaMeasureUnits As System.Windows.Forms.TableLayoutPanel


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container

        'defined here because it is better to keep it as a field
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aMeasureUnitsFormUserControl))

        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaMeasureUnits = New System.Windows.Forms.BindingSource(Me.components)

        'Begin EndInit for bindingSource
        CType(Me.bindingSourceaMeasureUnits, System.ComponentModel.ISupportInitialize).BeginInit()


        ' 
        ' layoutManagerformaMeasureUnits
        ' 
        Me.layoutManagerformaMeasureUnits = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaMeasureUnits.SuspendLayout()
        Me.layoutManagerformaMeasureUnits.AutoSize = True
        Me.layoutManagerformaMeasureUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaMeasureUnits.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaMeasureUnits.AutoScroll = False
        Me.layoutManagerformaMeasureUnits.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaMeasureUnits.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaMeasureUnits.ColumnCount = 2
        Me.layoutManagerformaMeasureUnits.RowCount = 1
        Me.layoutManagerformaMeasureUnits.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaMeasureUnits.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaMeasureUnits.RowStyles.Add(New System.Windows.Forms.RowStyle)

        Me.label1MeasureUnitDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textMeasureUnitDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor


        ' 
        ' textMeasureUnitDescription
        ' 
        CType(Me.textMeasureUnitDescription, System.ComponentModel.ISupportInitialize).BeginInit()

        Me.dsaMeasureUnitsDataSet1 = New ValtatiaGeneric.aMeasureUnitsDataSet
        CType(Me.dsaMeasureUnitsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        'Assign the parameters to the dsaMeasureUnits DataSet of the form
        Me.dsaMeasureUnitsDataSet1.DataSetName = "dsaMeasureUnits"
        Me.dsaMeasureUnitsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")

        'Data bind the binding sources
        Me.bindingSourceaMeasureUnits.DataSource = Me.dsaMeasureUnitsDataSet1
        'Set the associated DataMember of the bindingSources
        Me.bindingSourceaMeasureUnits.DataMember = "aMeasureUnits"

        'BeginInit for bindingSource
        CType(Me.bindingSourceaMeasureUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        ' 
        ' label1MeasureUnitDescription
        ' 
        Me.label1MeasureUnitDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1MeasureUnitDescription.Name = "label1MeasureUnitDescription"
        Me.label1MeasureUnitDescription.TabIndex = 1
        Me.label1MeasureUnitDescription.Tag = "labelMeasureUnitDescription"
        Me.label1MeasureUnitDescription.Text = "Measure Unit Description:"
        Me.label1MeasureUnitDescription.StyleSetName = "FieldUltraLabel"
        Me.label1MeasureUnitDescription.AutoSize = True
        Me.label1MeasureUnitDescription.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.label1MeasureUnitDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1MeasureUnitDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1MeasureUnitDescription.BackColor = System.Drawing.Color.Transparent

        Me.layoutManagerformaMeasureUnits.Controls.Add(Me.label1MeasureUnitDescription, 0, 0)
        layoutManagerformaMeasureUnits.SetColumnSpan(Me.label1MeasureUnitDescription, 1)
        layoutManagerformaMeasureUnits.SetRowSpan(Me.label1MeasureUnitDescription, 1)

        ' Specific main form Mesurements
        Me.label1MeasureUnitDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1MeasureUnitDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1MeasureUnitDescription.Size = New System.Drawing.Size(176, 23)

        ' 
        ' textMeasureUnitDescription
        ' 
        Me.textMeasureUnitDescription.Location = New System.Drawing.Point(0, 0)
        Me.textMeasureUnitDescription.Name = "textMeasureUnitDescription"
        Me.textMeasureUnitDescription.Tag = "MeasureUnitDescription"
        Me.textMeasureUnitDescription.TabIndex = 0
        Me.textMeasureUnitDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textMeasureUnitDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textMeasureUnitDescription.ReadOnly = False
        Me.textMeasureUnitDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaMeasureUnits, "MeasureUnitDescription"))
        Me.textMeasureUnitDescription.Multiline = True

        'Global Control Props
        Me.textMeasureUnitDescription.MaxLength = 250

        ' Sets the position of the control
        Me.layoutManagerformaMeasureUnits.Controls.Add(Me.textMeasureUnitDescription, 1, 0)
        layoutManagerformaMeasureUnits.SetColumnSpan(Me.textMeasureUnitDescription, 1)
        layoutManagerformaMeasureUnits.SetRowSpan(Me.textMeasureUnitDescription, 1)
        ' Specific main form Measurements
        Me.textMeasureUnitDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)

        Me.textMeasureUnitDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textMeasureUnitDescription.Size = New System.Drawing.Size(576, 66)
        Me.textMeasureUnitDescription.Dock = System.Windows.Forms.DockStyle.Fill

        ' 
        ' aMeasureUnitsFormUserControl
        ' 
        Me.Controls.Add(Me.layoutManagerformaMeasureUnits)

        ' 
        ' SetNullItem
        ' 
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        ' 
        ' contextMenu1
        ' 
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        ' 
        ' errorProvider1
        ' 
        Me.errorProvider1.DataSource = Me.bindingSourceaMeasureUnits
        ' 
        ' errorProviderValidator1
        ' 
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        ' 
        ' aMeasureUnitsFormUserControl
        ' 
        Me.Name = "aMeasureUnitsFormUserControl"
        Me.Text = "aMeasureUnits"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aMeasureUnitsFormUserControl_Load

        Me.layoutManagerformaMeasureUnits.ResumeLayout(False)
        Me.layoutManagerformaMeasureUnits.PerformLayout()
        ' End EndInit for bindingSource
        CType(Me.bindingSourceaMeasureUnits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textMeasureUnitDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaMeasureUnitsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Protected WithEvents label1MeasureUnitDescription As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents textMeasureUnitDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
End Namespace
