Imports Deklarit.Resources
Namespace SmartParts


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class avwJobSectionsUserControl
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
    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraGridPrintDocument1 As Global.Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Global.Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Global.Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar mediante el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwJobSectionsUserControl))
        Me.layoutManagerformaJobSections = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaJobSections.SuspendLayout()
        Me.layoutManagerformaJobSections.AutoSize = True
        Me.layoutManagerformaJobSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaJobSections.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaJobSections.AutoScroll = False
        Me.layoutManagerformaJobSections.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaJobSections.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaJobSections.ColumnCount = 2
        Me.layoutManagerformaJobSections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaJobSections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaJobSections.RowCount = 2
        Me.layoutManagerformaJobSections.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobSections.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwJobSections = New avwJobSectionsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngJobID
        '
        Me.label1lngJobID.Name = "label1lngJobID"
        Me.label1lngJobID.TabIndex = 1
        Me.label1lngJobID.Tag = "labellngJobID"
        Me.label1lngJobID.AutoSize = True
        Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
        Me.label1lngJobID.Text = "lng Job ID :"
        Me.label1lngJobID.Appearance.TextVAlign = Global.Infragistics.Win.VAlign.Middle
        Me.label1lngJobID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaJobSections.Controls.Add(Me.label1lngJobID, 0, 0)
        Me.layoutManagerformaJobSections.SetColumnSpan(Me.label1lngJobID, 1)
        Me.layoutManagerformaJobSections.SetRowSpan(Me.label1lngJobID, 1)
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
        Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngJobID.MaxValue = CType(9.223372E+18, Long)
        Me.textlngJobID.MinValue = CType(-9.223372E+18, Long)
        Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaJobSections.Controls.Add(Me.textlngJobID, 1, 0)
        Me.layoutManagerformaJobSections.SetColumnSpan(Me.textlngJobID, 1)
        Me.layoutManagerformaJobSections.SetRowSpan(Me.textlngJobID, 1)
        Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwJobSections
        '
        Me.layoutManagerformaJobSections.Controls.Add(Me.userControlDataGridavwJobSections, 0, 1)
        Me.layoutManagerformaJobSections.SetColumnSpan(Me.userControlDataGridavwJobSections, 2)
        Me.layoutManagerformaJobSections.SetRowSpan(Me.userControlDataGridavwJobSections, 1)
        Me.userControlDataGridavwJobSections.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwJobSections.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwJobSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaJobSections)
        Me.userControlDataGridavwJobSections.Name = "userControlDataGridavwJobSections"
        Me.userControlDataGridavwJobSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwJobSections.DockPadding.All = 5
        Me.userControlDataGridavwJobSections.FillAtStartup = False
        Me.userControlDataGridavwJobSections.TabIndex = 6
        Me.userControlDataGridavwJobSections.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwJobSections.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwJobSections.DataGrid
        '
        'avwJobSectionsUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aJobSectionsWorkWith"
        Me.Text = "Work With aJobSections"
        AddHandler Me.Load, AddressOf Me.avwJobSectionsUserControl_Load
        Me.layoutManagerformaJobSections.ResumeLayout(False)
        Me.layoutManagerformaJobSections.PerformLayout()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwJobSections As avwJobSectionsUserDataGrid
    Private layoutManagerformaJobSections As System.Windows.Forms.TableLayoutPanel
End Class
End Namespace
