Namespace SmartParts
Partial Class avwOrdersUserControl
    Inherits System.Windows.Forms.UserControl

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
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()


      Me.components = New System.ComponentModel.Container()
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwOrdersUserControl))

      Me.layoutManagerformaOrders = New System.Windows.Forms.TableLayoutPanel
      Me.layoutManagerformaOrders.SuspendLayout()
      Me.layoutManagerformaOrders.AutoSize = True
      Me.layoutManagerformaOrders.Dock = System.Windows.Forms.DockStyle.Fill
      Me.layoutManagerformaOrders.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
      Me.layoutManagerformaOrders.AutoScroll = False
      Me.layoutManagerformaOrders.Location = New System.Drawing.Point(0, 0)
      Me.layoutManagerformaOrders.Size = New System.Drawing.Size(0, 0)
      Me.layoutManagerformaOrders.ColumnCount = 2
      Me.layoutManagerformaOrders.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
      Me.layoutManagerformaOrders.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
      Me.layoutManagerformaOrders.RowCount = 4
      Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
      Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
      Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
      Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
      Me.label1strNumber = New Infragistics.Win.Misc.UltraLabel
      Me.textstrNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
      Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
      Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
      Me.label1blnComplete = New Infragistics.Win.Misc.UltraLabel
      Me.checkblnComplete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
      Me.userControlDataGridavwOrders = New avwOrdersUserDataGrid
      Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
      Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
      CType(Me.textstrNumber, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'label1strNumber
      '
      Me.label1strNumber.Name = "label1strNumber"
      Me.label1strNumber.TabIndex = 1
      Me.label1strNumber.Tag = "labelstrNumber"
      Me.label1strNumber.AutoSize = True
      Me.label1strNumber.StyleSetName = "FieldUltraLabel"
      Me.label1strNumber.Text = "str Number     :"
      Me.label1strNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1strNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
      Me.label1strNumber.Appearance.ForeColor = System.Drawing.Color.Black
      Me.layoutManagerformaOrders.Controls.Add(Me.label1strNumber, 0, 0)
      Me.layoutManagerformaOrders.SetColumnSpan(Me.label1strNumber, 1)
      Me.layoutManagerformaOrders.SetRowSpan(Me.label1strNumber, 1)
      Me.label1strNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1strNumber.MinimumSize = New System.Drawing.Size(0, 0)
      '
      'textstrNumber
      '
      Me.textstrNumber.Location = New System.Drawing.Point(0, 0)
      Me.textstrNumber.Name = "textstrNumber"
      Me.textstrNumber.Tag = "strNumber"
      Me.textstrNumber.TabIndex = 0
      Me.textstrNumber.Size = New System.Drawing.Size(576, 66)
      Me.textstrNumber.MaxLength = 250
      Me.textstrNumber.Multiline = True
      Me.layoutManagerformaOrders.Controls.Add(Me.textstrNumber, 1, 0)
      Me.layoutManagerformaOrders.SetColumnSpan(Me.textstrNumber, 1)
      Me.layoutManagerformaOrders.SetRowSpan(Me.textstrNumber, 1)
      Me.textstrNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.textstrNumber.MinimumSize = New System.Drawing.Size(576, 66)
      Me.textstrNumber.Dock = System.Windows.Forms.DockStyle.Fill
      '
      'label1strDescription
      '
      Me.label1strDescription.Name = "label1strDescription"
      Me.label1strDescription.TabIndex = 1
      Me.label1strDescription.Tag = "labelstrDescription"
      Me.label1strDescription.AutoSize = True
      Me.label1strDescription.StyleSetName = "FieldUltraLabel"
      Me.label1strDescription.Text = "str Description     :"
      Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1strDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
      Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
      Me.layoutManagerformaOrders.Controls.Add(Me.label1strDescription, 0, 1)
      Me.layoutManagerformaOrders.SetColumnSpan(Me.label1strDescription, 1)
      Me.layoutManagerformaOrders.SetRowSpan(Me.label1strDescription, 1)
      Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
      '
      'textstrDescription
      '
      Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
      Me.textstrDescription.Name = "textstrDescription"
      Me.textstrDescription.Tag = "strDescription"
      Me.textstrDescription.TabIndex = 1
      Me.textstrDescription.Size = New System.Drawing.Size(576, 66)
      Me.textstrDescription.MaxLength = 250
      Me.textstrDescription.Multiline = True
      Me.layoutManagerformaOrders.Controls.Add(Me.textstrDescription, 1, 1)
      Me.layoutManagerformaOrders.SetColumnSpan(Me.textstrDescription, 1)
      Me.layoutManagerformaOrders.SetRowSpan(Me.textstrDescription, 1)
      Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
      Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
      '
      'label1blnComplete
      '
      Me.label1blnComplete.Name = "label1blnComplete"
      Me.label1blnComplete.TabIndex = 1
      Me.label1blnComplete.Tag = "labelblnComplete"
      Me.label1blnComplete.AutoSize = True
      Me.label1blnComplete.StyleSetName = "FieldUltraLabel"
      Me.label1blnComplete.Text = "bln Complete   :"
      Me.label1blnComplete.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1blnComplete.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
      Me.label1blnComplete.Appearance.ForeColor = System.Drawing.Color.Black
      Me.layoutManagerformaOrders.Controls.Add(Me.label1blnComplete, 0, 2)
      Me.layoutManagerformaOrders.SetColumnSpan(Me.label1blnComplete, 1)
      Me.layoutManagerformaOrders.SetRowSpan(Me.label1blnComplete, 1)
      Me.label1blnComplete.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1blnComplete.MinimumSize = New System.Drawing.Size(0, 0)
      '
      'checkblnComplete
      '
      Me.checkblnComplete.Location = New System.Drawing.Point(0, 0)
      Me.checkblnComplete.Name = "checkblnComplete"
      Me.checkblnComplete.Tag = "blnComplete"
      Me.checkblnComplete.TabIndex = 2
      Me.checkblnComplete.Size = New System.Drawing.Size(13, 13)
      Me.layoutManagerformaOrders.Controls.Add(Me.checkblnComplete, 1, 2)
      Me.layoutManagerformaOrders.SetColumnSpan(Me.checkblnComplete, 1)
      Me.layoutManagerformaOrders.SetRowSpan(Me.checkblnComplete, 1)
      Me.checkblnComplete.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.checkblnComplete.MinimumSize = New System.Drawing.Size(13, 13)
      '
      'userControlDataGridavwOrders
      '
      Me.layoutManagerformaOrders.Controls.Add(Me.userControlDataGridavwOrders, 0, 3)
      Me.layoutManagerformaOrders.SetColumnSpan(Me.userControlDataGridavwOrders, 2)
      Me.layoutManagerformaOrders.SetRowSpan(Me.userControlDataGridavwOrders, 1)
      Me.userControlDataGridavwOrders.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
      Me.userControlDataGridavwOrders.MinimumSize = New System.Drawing.Size(100, 100)
      Me.userControlDataGridavwOrders.Dock = System.Windows.Forms.DockStyle.Fill
      Me.Controls.Add(Me.layoutManagerformaOrders)
      Me.userControlDataGridavwOrders.Name = "userControlDataGridavwOrders"
      Me.userControlDataGridavwOrders.Dock = System.Windows.Forms.DockStyle.Fill
      Me.userControlDataGridavwOrders.DockPadding.All = 5
      Me.userControlDataGridavwOrders.FillAtStartup = False
      Me.userControlDataGridavwOrders.TabIndex = 6
      Me.userControlDataGridavwOrders.Location = New System.Drawing.Point(0, 0)
      Me.userControlDataGridavwOrders.Size = New System.Drawing.Size(645, 350)

      '
      ' ultraGridPrintDocument1
      '
      Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwOrders.DataGrid

      '
      'aOrdersWorkWith
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.DockPadding.All = 5
      Me.Name = "aOrdersWorkWith"
      Me.Text = "Work With aOrders"
      AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwOrdersUserControl_Load)
      Me.layoutManagerformaOrders.ResumeLayout(False)
      Me.layoutManagerformaOrders.PerformLayout()
      CType(Me.textstrNumber, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub
    Private layoutManagerformaOrders As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1blnComplete As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkblnComplete As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents userControlDataGridavwOrders As avwOrdersUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
End Class
End Namespace
