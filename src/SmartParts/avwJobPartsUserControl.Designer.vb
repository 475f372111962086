Option Strict Off
Option Explicit On
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Namespace SmartParts
Partial Class avwJobPartsUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformaJobParts As System.Windows.Forms.TableLayoutPanel
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwJobPartsUserControl))
        Me.layoutManagerformaJobParts = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaJobParts.SuspendLayout()
        CType(Me.layoutManagerformaJobParts, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaJobParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaJobParts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaJobParts.AutoScroll = False
        Me.layoutManagerformaJobParts.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaJobParts.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaJobParts.ColumnCount = 2
        Me.layoutManagerformaJobParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaJobParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaJobParts.RowCount = 3
        Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel()
        Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1lngPartID = New Infragistics.Win.Misc.UltraLabel()
        Me.textlngPartID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.userControlDataGridavwJobParts = New avwJobPartsUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textlngPartID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngJobID
        '
        Me.label1lngJobID.Name = "label1lngJobID"
        Me.label1lngJobID.TabIndex = 1
        Me.label1lngJobID.Tag = "labellngJobID"
        CType(Me.label1lngJobID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
        Me.label1lngJobID.Text = "lng Job ID      :"
        Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaJobParts.Controls.Add(Me.label1lngJobID, 0, 0)
        Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1lngJobID, 1)
        Me.layoutManagerformaJobParts.SetRowSpan(Me.label1lngJobID, 1)
        Me.label1lngJobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngJobID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngJobID
        '
        Me.textlngJobID.Location = New System.Drawing.Point(0, 0)
        Me.textlngJobID.Name = "textlngJobID"
        Me.textlngJobID.Tag = "lngJobID"
        Me.textlngJobID.TabIndex = 0
        Me.textlngJobID.Size = New System.Drawing.Size(99, 22)
        Me.textlngJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textlngJobID.MaxValue = 79228162514264337593543950335D
        Me.textlngJobID.MinValue = -79228162514264337593543950335D
        Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaJobParts.Controls.Add(Me.textlngJobID, 1, 0)
        Me.layoutManagerformaJobParts.SetColumnSpan(Me.textlngJobID, 1)
        Me.layoutManagerformaJobParts.SetRowSpan(Me.textlngJobID, 1)
        Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'label1lngPartID
        '
        Me.label1lngPartID.Name = "label1lngPartID"
        Me.label1lngPartID.TabIndex = 1
        Me.label1lngPartID.Tag = "labellngPartID"
        CType(Me.label1lngPartID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1lngPartID.StyleSetName = "FieldUltraLabel"
        Me.label1lngPartID.Text = "lng Part ID      :"
        Me.label1lngPartID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngPartID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngPartID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaJobParts.Controls.Add(Me.label1lngPartID, 0, 1)
        Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1lngPartID, 1)
        Me.layoutManagerformaJobParts.SetRowSpan(Me.label1lngPartID, 1)
        Me.label1lngPartID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngPartID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngPartID
        '
        Me.textlngPartID.Location = New System.Drawing.Point(0, 0)
        Me.textlngPartID.Name = "textlngPartID"
        Me.textlngPartID.Tag = "lngPartID"
        Me.textlngPartID.TabIndex = 1
        Me.textlngPartID.Size = New System.Drawing.Size(99, 22)
        Me.textlngPartID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngPartID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngPartID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textlngPartID.MaxValue = 79228162514264337593543950335D
        Me.textlngPartID.MinValue = -79228162514264337593543950335D
        Me.textlngPartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaJobParts.Controls.Add(Me.textlngPartID, 1, 1)
        Me.layoutManagerformaJobParts.SetColumnSpan(Me.textlngPartID, 1)
        Me.layoutManagerformaJobParts.SetRowSpan(Me.textlngPartID, 1)
        Me.textlngPartID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngPartID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwJobParts
        '
        Me.layoutManagerformaJobParts.Controls.Add(Me.userControlDataGridavwJobParts, 0, 2)
        Me.layoutManagerformaJobParts.SetColumnSpan(Me.userControlDataGridavwJobParts, 2)
        Me.layoutManagerformaJobParts.SetRowSpan(Me.userControlDataGridavwJobParts, 1)
        Me.userControlDataGridavwJobParts.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwJobParts.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwJobParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaJobParts)
        Me.userControlDataGridavwJobParts.Name = "userControlDataGridavwJobParts"
        Me.userControlDataGridavwJobParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwJobParts.DockPadding.All = 5
        Me.userControlDataGridavwJobParts.FillAtStartup = False
        Me.userControlDataGridavwJobParts.TabIndex = 6
        Me.userControlDataGridavwJobParts.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwJobParts.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwJobParts.DataGrid
        '
        'aJobPartsWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aJobPartsWorkWith"
        Me.Text = "Work With aJobParts"
        AddHandler Me.Load, AddressOf Me.avwJobPartsUserControl_Load
        Me.layoutManagerformaJobParts.ResumeLayout(False)
        Me.layoutManagerformaJobParts.PerformLayout()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textlngPartID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngPartID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngPartID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwJobParts As avwJobPartsUserDataGrid


End Class
End Namespace
