Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports SteelManufacturingSystemBusinessFramework.Resources
Imports Deklarit.DeKlaritException
Imports NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports System.Windows.Forms
Imports DeKlarit.Win.Helper
Imports ValtatiaGeneric

Namespace SmartParts
Partial Class avwPartCheckNumberUserControl
     Inherits System.Windows.Forms.UserControl

    Protected WithEvents label1strNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwPartCheckNumber As NetAdvantage.SmartParts.avwPartCheckNumberUserDataGrid
    Private layoutManagerformaParts As System.Windows.Forms.TableLayoutPanel
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog


    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
        Me.components = New System.ComponentModel.Container
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwPartCheckNumberUserControl))

Me.layoutManagerformaParts = New System.Windows.Forms.TableLayoutPanel()
me.layoutManagerformaParts.SuspendLayout()
Me.layoutManagerformaParts.AutoSize = true
Me.layoutManagerformaParts.Dock = System.Windows.Forms.DockStyle.Fill
Me.layoutManagerformaParts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.layoutManagerformaParts.AutoScroll = false
Me.layoutManagerformaParts.Location = New System.Drawing.Point(0,0)
Me.layoutManagerformaParts.Size = New System.Drawing.Size(0,0)
Me.layoutManagerformaParts.ColumnCount = 2
Me.layoutManagerformaParts.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle)
Me.layoutManagerformaParts.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle)
Me.layoutManagerformaParts.RowCount = 2
Me.layoutManagerformaParts.RowStyles.Add(new System.Windows.Forms.RowStyle)
Me.layoutManagerformaParts.RowStyles.Add(new System.Windows.Forms.RowStyle)

Me.label1strNumber = New Infragistics.Win.Misc.UltraLabel()
Me.textstrNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
Me.userControlDataGridavwPartCheckNumber = New NetAdvantage.SmartParts.avwPartCheckNumberUserDataGrid()
Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
CType(Me.textstrNumber, System.ComponentModel.ISupportInitialize).BeginInit
Me.SuspendLayout


'
'label1strNumber
'
me.label1strNumber.Name = "label1strNumber"
Me.label1strNumber.TabIndex = 1
me.label1strNumber.Tag = "labelstrNumber"
me.label1strNumber.AutoSize = true
me.label1strNumber.StyleSetName = "FieldUltraLabel"
me.label1strNumber.Text = "str Number :"
me.label1strNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
me.label1strNumber.Anchor = System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Left
me.label1strNumber.Appearance.ForeColor = System.Drawing.Color.Black
me.layoutManagerformaParts.Controls.Add(me.label1strNumber,0,0)
me.layoutManagerformaParts.SetColumnSpan(me.label1strNumber,1)
me.layoutManagerformaParts.SetRowSpan(me.label1strNumber,1)
me.label1strNumber.Margin = new System.Windows.Forms.Padding(3,1,5,2)
me.label1strNumber.MinimumSize = New System.Drawing.Size(0, 0)
'
'textstrNumber
'
me.textstrNumber.Location = New System.Drawing.Point(0,0)
Me.textstrNumber.Name = "textstrNumber"
Me.textstrNumber.Tag = "strNumber"
Me.textstrNumber.TabIndex = 0
Me.textstrNumber.Size = New System.Drawing.Size(576,66)
Me.textstrNumber.MaxLength = 250
Me.textstrNumber.Multiline = True
me.layoutManagerformaParts.Controls.Add(me.textstrNumber,1,0)
me.layoutManagerformaParts.SetColumnSpan(me.textstrNumber,1)
me.layoutManagerformaParts.SetRowSpan(me.textstrNumber,1)
me.textstrNumber.Margin = new System.Windows.Forms.Padding(0,1,3,2)
me.textstrNumber.MinimumSize = New System.Drawing.Size(576, 66)
Me.textstrNumber.Dock = System.Windows.Forms.DockStyle.Fill




'
'UserControlDataGridavwPartCheckNumber
'
Me.layoutManagerformaParts.Controls.Add(userControlDataGridavwPartCheckNumber,0,1)
me.layoutManagerformaParts.SetColumnSpan(me.userControlDataGridavwPartCheckNumber,2)
me.layoutManagerformaParts.SetRowSpan(me.userControlDataGridavwPartCheckNumber,1)

Me.userControlDataGridavwPartCheckNumber.Margin = new System.Windows.Forms.Padding(5,10,5,10)
Me.userControlDataGridavwPartCheckNumber.MinimumSize = New System.Drawing.Size(100, 100)
Me.userControlDataGridavwPartCheckNumber.Dock = DockStyle.Fill
Me.Controls.Add(Me.layoutManagerformaParts)
Me.UserControlDataGridavwPartCheckNumber.Name = "userControlDataGridavwPartCheckNumber"
Me.userControlDataGridavwPartCheckNumber.Dock = DockStyle.Fill
Me.userControlDataGridavwPartCheckNumber.DockPadding.All = 5
Me.userControlDataGridavwPartCheckNumber.FillAtStartup = false
Me.UserControlDataGridavwPartCheckNumber.TabIndex = 6
Me.UserControlDataGridavwPartCheckNumber.Location = New System.Drawing.Point(0, 0)
Me.UserControlDataGridavwPartCheckNumber.Size = New System.Drawing.Size(645, 350)
Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwPartCheckNumber.DataGrid


Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.DockPadding.All = 5
Me.Name = "aPartsWorkWith"
Me.Text = "Work With aParts"
AddHandler Me.Load, AddressOf Me.avwPartCheckNumberUserControl_Load

me.layoutManagerformaParts.ResumeLayout(false)
me.layoutManagerformaParts.PerformLayout()
CType(Me.textstrNumber, System.ComponentModel.ISupportInitialize).EndInit
Me.ResumeLayout(false)
    End Sub

End Class
End Namespace
