Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class vwAddressTypesUserControl
    Inherits System.Windows.Forms.UserControl

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformxAddressTypes As System.Windows.Forms.TableLayoutPanel

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer

    Protected WithEvents label1strAddressType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrAddressType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1blnIsActive As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkblnIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents userControlDataGridvwAddressTypes As NetAdvantage.SmartParts.vwAddressTypesUserDataGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwAddressTypesUserControl))
        Me.layoutManagerformxAddressTypes = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformxAddressTypes.SuspendLayout()
        CType(Me.layoutManagerformxAddressTypes, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformxAddressTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxAddressTypes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxAddressTypes.AutoScroll = False
        Me.layoutManagerformxAddressTypes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxAddressTypes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxAddressTypes.ColumnCount = 2
        Me.layoutManagerformxAddressTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxAddressTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxAddressTypes.RowCount = 3
        Me.layoutManagerformxAddressTypes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxAddressTypes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxAddressTypes.RowStyles.Add(New System.Windows.Forms.RowStyle())

        Me.label1strAddressType = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrAddressType = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1blnIsActive = New Infragistics.Win.Misc.UltraLabel()
        Me.checkblnIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.userControlDataGridvwAddressTypes = New NetAdvantage.SmartParts.vwAddressTypesUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrAddressType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strAddressType
        '
        Me.label1strAddressType.Name = "label1strAddressType"
        Me.label1strAddressType.TabIndex = 1
        Me.label1strAddressType.Tag = "labelstrAddressType"
        Me.label1strAddressType.AutoSize = True
        Me.label1strAddressType.StyleSetName = "FieldUltraLabel"
        Me.label1strAddressType.Text = "str Address Type   :"
        Me.label1strAddressType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strAddressType.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strAddressType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxAddressTypes.Controls.Add(Me.label1strAddressType, 0, 0)
        Me.layoutManagerformxAddressTypes.SetColumnSpan(Me.label1strAddressType, 1)
        Me.layoutManagerformxAddressTypes.SetRowSpan(Me.label1strAddressType, 1)
        Me.label1strAddressType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strAddressType.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrAddressType
        '
        Me.textstrAddressType.Location = New System.Drawing.Point(0, 0)
        Me.textstrAddressType.Name = "textstrAddressType"
        Me.textstrAddressType.Tag = "strAddressType"
        Me.textstrAddressType.TabIndex = 0
        Me.textstrAddressType.Size = New System.Drawing.Size(366, 22)
        Me.textstrAddressType.MaxLength = 50
        Me.layoutManagerformxAddressTypes.Controls.Add(Me.textstrAddressType, 1, 0)
        Me.layoutManagerformxAddressTypes.SetColumnSpan(Me.textstrAddressType, 1)
        Me.layoutManagerformxAddressTypes.SetRowSpan(Me.textstrAddressType, 1)
        Me.textstrAddressType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrAddressType.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'label1blnIsActive
        '
        Me.label1blnIsActive.Name = "label1blnIsActive"
        Me.label1blnIsActive.TabIndex = 1
        Me.label1blnIsActive.Tag = "labelblnIsActive"
        Me.label1blnIsActive.AutoSize = True
        Me.label1blnIsActive.StyleSetName = "FieldUltraLabel"
        Me.label1blnIsActive.Text = "bln Is Active  :"
        Me.label1blnIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1blnIsActive.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1blnIsActive.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxAddressTypes.Controls.Add(Me.label1blnIsActive, 0, 1)
        Me.layoutManagerformxAddressTypes.SetColumnSpan(Me.label1blnIsActive, 1)
        Me.layoutManagerformxAddressTypes.SetRowSpan(Me.label1blnIsActive, 1)
        Me.label1blnIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1blnIsActive.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'checkblnIsActive
        '
        Me.checkblnIsActive.Location = New System.Drawing.Point(0, 0)
        Me.checkblnIsActive.Name = "checkblnIsActive"
        Me.checkblnIsActive.Tag = "blnIsActive"
        Me.checkblnIsActive.TabIndex = 1
        Me.checkblnIsActive.Size = New System.Drawing.Size(13, 13)
        Me.layoutManagerformxAddressTypes.Controls.Add(Me.checkblnIsActive, 1, 1)
        Me.layoutManagerformxAddressTypes.SetColumnSpan(Me.checkblnIsActive, 1)
        Me.layoutManagerformxAddressTypes.SetRowSpan(Me.checkblnIsActive, 1)
        Me.checkblnIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkblnIsActive.MinimumSize = New System.Drawing.Size(13, 13)
        '
        'userControlDataGridvwAddressTypes
        '
        Me.layoutManagerformxAddressTypes.Controls.Add(Me.userControlDataGridvwAddressTypes, 0, 2)
        Me.layoutManagerformxAddressTypes.SetColumnSpan(Me.userControlDataGridvwAddressTypes, 2)
        Me.layoutManagerformxAddressTypes.SetRowSpan(Me.userControlDataGridvwAddressTypes, 1)
        Me.userControlDataGridvwAddressTypes.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwAddressTypes.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwAddressTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformxAddressTypes)
        Me.userControlDataGridvwAddressTypes.Name = "userControlDataGridvwAddressTypes"
        Me.userControlDataGridvwAddressTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwAddressTypes.DockPadding.All = 5
        Me.userControlDataGridvwAddressTypes.FillAtStartup = False

        Me.userControlDataGridvwAddressTypes.TabIndex = 6
        Me.userControlDataGridvwAddressTypes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwAddressTypes.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwAddressTypes.DataGrid
        '
        'xAddressTypesWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xAddressTypesWorkWith"
        Me.Text = "Work With xAddressTypes"


        AddHandler Load, AddressOf vwAddressTypesUserControl_Load
        Me.layoutManagerformxAddressTypes.ResumeLayout(False)
        Me.layoutManagerformxAddressTypes.PerformLayout()
        CType(Me.textstrAddressType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
