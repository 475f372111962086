Namespace SmartParts
Partial Class vwAddressUserControl
    Inherits System.Windows.Forms.UserControl

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NetAdvantage.SmartParts.vwAddressUserControl))
        Me.layoutManagerformxAddresses = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxAddresses.SuspendLayout()
        CType(Me.layoutManagerformxAddresses, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformxAddresses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxAddresses.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxAddresses.AutoScroll = False
        Me.layoutManagerformxAddresses.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxAddresses.Size = New System.Drawing.Size(0, 0)
        '
        'layoutManagerformxAddresses
        '
        Me.layoutManagerformxAddresses.ColumnCount = 2
        Me.layoutManagerformxAddresses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxAddresses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxAddresses.RowCount = 2
        Me.layoutManagerformxAddresses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxAddresses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1intCompanyID = New Infragistics.Win.Misc.UltraLabel
        Me.textintCompanyID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridvwAddress = New NetAdvantage.SmartParts.vwAddressUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textintCompanyID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1intCompanyID
        '
        Me.label1intCompanyID.Name = "label1intCompanyID"
        Me.label1intCompanyID.TabIndex = 1
        Me.label1intCompanyID.Tag = "labelintCompanyID"
        Me.label1intCompanyID.AutoSize = True
        Me.label1intCompanyID.StyleSetName = "FieldUltraLabel"
        Me.label1intCompanyID.Text = "int Company ID    :"
        Me.label1intCompanyID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1intCompanyID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1intCompanyID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxAddresses.Controls.Add(Me.label1intCompanyID, 0, 0)
        Me.layoutManagerformxAddresses.SetColumnSpan(Me.label1intCompanyID, 1)
        Me.layoutManagerformxAddresses.SetRowSpan(Me.label1intCompanyID, 1)
        Me.label1intCompanyID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1intCompanyID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textintCompanyID
        '
        Me.textintCompanyID.Location = New System.Drawing.Point(0, 0)
        Me.textintCompanyID.Name = "textintCompanyID"
        Me.textintCompanyID.Tag = "intCompanyID"
        Me.textintCompanyID.TabIndex = 0
        Me.textintCompanyID.Size = New System.Drawing.Size(51, 22)
        Me.textintCompanyID.PromptChar = ChrW(32)
        AddHandler Me.textintCompanyID.Enter, AddressOf Me.numericEditor_Enter
        Me.textintCompanyID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textintCompanyID.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformxAddresses.Controls.Add(Me.textintCompanyID, 1, 0)
        Me.layoutManagerformxAddresses.SetColumnSpan(Me.textintCompanyID, 1)
        Me.layoutManagerformxAddresses.SetRowSpan(Me.textintCompanyID, 1)
        Me.textintCompanyID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textintCompanyID.MinimumSize = New System.Drawing.Size(51, 22)
        '
        'userControlDataGridvwAddress
        '
        Me.layoutManagerformxAddresses.Controls.Add(Me.userControlDataGridvwAddress, 0, 1)
        Me.layoutManagerformxAddresses.SetColumnSpan(Me.userControlDataGridvwAddress, 2)
        Me.layoutManagerformxAddresses.SetRowSpan(Me.userControlDataGridvwAddress, 1)
        Me.userControlDataGridvwAddress.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwAddress.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwAddress.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'vwAddressUserControl
        '
        Me.Controls.Add(Me.layoutManagerformxAddresses)
        Me.userControlDataGridvwAddress.Name = "userControlDataGridvwAddress"
        Me.userControlDataGridvwAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwAddress.DockPadding.All = 5
        Me.userControlDataGridvwAddress.FillAtStartup = False
        Me.userControlDataGridvwAddress.TabIndex = 6
        Me.userControlDataGridvwAddress.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwAddress.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwAddress.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xAddressesWorkWith"
        Me.Text = "Work With xAddresses"
        AddHandler Me.Load, AddressOf Me.vwAddressUserControl_Load
        Me.layoutManagerformxAddresses.ResumeLayout(False)
        Me.layoutManagerformxAddresses.PerformLayout()
        CType(Me.textintCompanyID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformxAddresses As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1intCompanyID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textintCompanyID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridvwAddress As NetAdvantage.SmartParts.vwAddressUserDataGrid
End Class
End Namespace
