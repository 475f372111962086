Option Strict Off
Imports System.Resources
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Controls
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports ValtatiaGeneric


Namespace SmartParts
	Partial Class avwLocationsUserControl

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private smartPartInfo1 As SmartPartInfo
        Private layoutManagerformaLocations As System.Windows.Forms.TableLayoutPanel

        Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents userControlDataGridavwLocations As avwLocationsUserDataGrid


        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub
        Private components As System.ComponentModel.IContainer = Nothing

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwLocationsUserControl))
            Me.layoutManagerformaLocations = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaLocations.SuspendLayout()
            Me.layoutManagerformaLocations.AutoSize = True
            Me.layoutManagerformaLocations.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaLocations.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaLocations.AutoScroll = False
            Me.layoutManagerformaLocations.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaLocations.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaLocations.ColumnCount = 2
            Me.layoutManagerformaLocations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaLocations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaLocations.RowCount = 2
            Me.layoutManagerformaLocations.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaLocations.RowStyles.Add(New System.Windows.Forms.RowStyle())

            Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel()
            Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.userControlDataGridavwLocations = New avwLocationsUserDataGrid()

            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            ' 
            ' label1strDescription
            ' 
            Me.label1strDescription.Name = "label1strDescription"
            Me.label1strDescription.TabIndex = 1
            Me.label1strDescription.Tag = "labelstrDescription"
            Me.label1strDescription.AutoSize = True
            Me.label1strDescription.StyleSetName = "FieldUltraLabel"
            Me.label1strDescription.Text = "str Description :"
            Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1strDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaLocations.Controls.Add(Me.label1strDescription, 0, 0)
            Me.layoutManagerformaLocations.SetColumnSpan(Me.label1strDescription, 1)
            Me.layoutManagerformaLocations.SetRowSpan(Me.label1strDescription, 1)
            Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
            ' 
            ' textstrDescription
            ' 
            Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
            Me.textstrDescription.Name = "textstrDescription"
            Me.textstrDescription.Tag = "strDescription"
            Me.textstrDescription.TabIndex = 0
            Me.textstrDescription.Size = New System.Drawing.Size(576, 66)
            Me.textstrDescription.MaxLength = 250
            Me.textstrDescription.Multiline = True
            Me.layoutManagerformaLocations.Controls.Add(Me.textstrDescription, 1, 0)
            Me.layoutManagerformaLocations.SetColumnSpan(Me.textstrDescription, 1)
            Me.layoutManagerformaLocations.SetRowSpan(Me.textstrDescription, 1)
            Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
            ' 
            '
            ' userControlDataGridavwLocations
            '
            Me.layoutManagerformaLocations.Controls.Add(Me.userControlDataGridavwLocations, 0, 1)
            Me.layoutManagerformaLocations.SetColumnSpan(Me.userControlDataGridavwLocations, 2)
            Me.layoutManagerformaLocations.SetRowSpan(Me.userControlDataGridavwLocations, 1)
            Me.userControlDataGridavwLocations.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwLocations.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwLocations.Dock = System.Windows.Forms.DockStyle.Fill

            ' 
            ' avwLocationsUserControl
            ' 
            Me.Controls.Add(Me.layoutManagerformaLocations)
            Me.userControlDataGridavwLocations.Name = "userControlDataGridavwLocations"
            Me.userControlDataGridavwLocations.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwLocations.DockPadding.All = 5
            Me.userControlDataGridavwLocations.FillAtStartup = False
            Me.userControlDataGridavwLocations.TabIndex = 6
            Me.userControlDataGridavwLocations.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwLocations.Size = New System.Drawing.Size(645, 350)
            ' 
            ' ultraGridPrintDocument1
            ' 
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwLocations.DataGrid
            ' 
            ' avwLocationsUserControl
            ' 
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aLocationsWorkWith"
            Me.Text = "Work With aLocations"
            AddHandler Me.Load, AddressOf Me.avwLocationsUserControl_Load
            Me.layoutManagerformaLocations.ResumeLayout(False)
            Me.layoutManagerformaLocations.PerformLayout()
            CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
	End Class
End Namespace
