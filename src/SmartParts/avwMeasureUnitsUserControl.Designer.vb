Namespace SmartParts

Partial Class avwMeasureUnitsUserControl
    Inherits  System.Windows.Forms.UserControl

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

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument

    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private layoutManagerformaMeasureUnits As System.Windows.Forms.TableLayoutPanel
    
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwMeasureUnitsUserControl))
        Me.layoutManagerformaMeasureUnits = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaMeasureUnits.SuspendLayout()
        Me.layoutManagerformaMeasureUnits.AutoSize = True
        Me.layoutManagerformaMeasureUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaMeasureUnits.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaMeasureUnits.AutoScroll = False
        Me.layoutManagerformaMeasureUnits.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaMeasureUnits.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaMeasureUnits.ColumnCount = 2
        Me.layoutManagerformaMeasureUnits.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaMeasureUnits.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaMeasureUnits.RowCount = 2
        Me.layoutManagerformaMeasureUnits.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaMeasureUnits.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwMeasureUnits = New NetAdvantage.SmartParts.avwMeasureUnitsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strDescription
        '
        Me.label1strDescription.Name = "label1strDescription"
        Me.label1strDescription.TabIndex = 1
        Me.label1strDescription.Tag = "labelstrDescription"
        Me.label1strDescription.AutoSize = True
        Me.label1strDescription.StyleSetName = "FieldUltraLabel"
        Me.label1strDescription.Text = "str Description  :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaMeasureUnits.Controls.Add(Me.label1strDescription, 0, 0)
        Me.layoutManagerformaMeasureUnits.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaMeasureUnits.SetRowSpan(Me.label1strDescription, 1)
        Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrDescription
        '
        Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
        Me.textstrDescription.Name = "textstrDescription"
        Me.textstrDescription.Tag = "strDescription"
        Me.textstrDescription.TabIndex = 0
        Me.textstrDescription.Size = New System.Drawing.Size(576, 66)
        Me.textstrDescription.MaxLength = 250
        Me.textstrDescription.Multiline = True
        Me.layoutManagerformaMeasureUnits.Controls.Add(Me.textstrDescription, 1, 0)
        Me.layoutManagerformaMeasureUnits.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaMeasureUnits.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'userControlDataGridavwMeasureUnits
        '
        Me.layoutManagerformaMeasureUnits.Controls.Add(Me.userControlDataGridavwMeasureUnits, 0, 1)
        Me.layoutManagerformaMeasureUnits.SetColumnSpan(Me.userControlDataGridavwMeasureUnits, 2)
        Me.layoutManagerformaMeasureUnits.SetRowSpan(Me.userControlDataGridavwMeasureUnits, 1)
        Me.userControlDataGridavwMeasureUnits.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwMeasureUnits.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwMeasureUnits.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'avwMeasureUnitsWorkWithUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaMeasureUnits)
        Me.userControlDataGridavwMeasureUnits.Name = "userControlDataGridavwMeasureUnits"
        Me.userControlDataGridavwMeasureUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwMeasureUnits.DockPadding.All = 5
        Me.userControlDataGridavwMeasureUnits.FillAtStartup = False
        Me.userControlDataGridavwMeasureUnits.TabIndex = 6
        Me.userControlDataGridavwMeasureUnits.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwMeasureUnits.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwMeasureUnits.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aMeasureUnitsWorkWith"
        Me.Text = "Work With aMeasureUnits"
        AddHandler Me.Load, AddressOf Me.avwMeasureUnitsUserControl_Load
        Me.layoutManagerformaMeasureUnits.ResumeLayout(False)
        Me.layoutManagerformaMeasureUnits.PerformLayout()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Protected WithEvents userControlDataGridavwMeasureUnits As NetAdvantage.SmartParts.avwMeasureUnitsUserDataGrid
End Class

End Namespace
