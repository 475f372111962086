Namespace SmartParts

    Partial Class avwc1EmployeeProceduresUserControl
        Inherits System.Windows.Forms.UserControl

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private layoutManagerformaEmployeeProcedures As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1lngID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents userControlDataGridavwc1EmployeeProcedures As avwc1EmployeeProceduresUserDataGrid

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwc1EmployeeProceduresUserControl))
            Me.layoutManagerformaEmployeeProcedures = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaEmployeeProcedures.SuspendLayout()
            CType(Me.layoutManagerformaEmployeeProcedures, System.Windows.Forms.Panel).AutoSize = True
            Me.layoutManagerformaEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaEmployeeProcedures.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaEmployeeProcedures.AutoScroll = False
            Me.layoutManagerformaEmployeeProcedures.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaEmployeeProcedures.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaEmployeeProcedures.ColumnCount = 2
            Me.layoutManagerformaEmployeeProcedures.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaEmployeeProcedures.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaEmployeeProcedures.RowCount = 2
            Me.layoutManagerformaEmployeeProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaEmployeeProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1lngID = New Infragistics.Win.Misc.UltraLabel
            Me.textlngID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.userControlDataGridavwc1EmployeeProcedures = New avwc1EmployeeProceduresUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textlngID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1lngID
            '
            Me.label1lngID.Name = "label1lngID"
            Me.label1lngID.TabIndex = 1
            Me.label1lngID.Tag = "labellngID"
            CType(Me.label1lngID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
            CType(Me.label1lngID, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
            Me.label1lngID.Text = "int ID   :"
            Me.label1lngID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.label1lngID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.label1lngID, 0, 0)
            Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.label1lngID, 1)
            Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.label1lngID, 1)
            Me.label1lngID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1lngID.MinimumSize = New System.Drawing.Size(0, 0)
            '
            'textlngID
            '
            Me.textlngID.Location = New System.Drawing.Point(0, 0)
            Me.textlngID.Name = "textlngID"
            Me.textlngID.Tag = "lngID"
            Me.textlngID.TabIndex = 0
            Me.textlngID.Size = New System.Drawing.Size(99, 22)
            Me.textlngID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textlngID.Enter, AddressOf Me.numericEditor_Enter
            Me.textlngID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textlngID.MaxValue = New Decimal(-1, -1, -1, False, CByte(0))
            Me.textlngID.MinValue = New Decimal(-1, -1, -1, True, CByte(0))
            Me.textlngID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.textlngID, 1, 0)
            Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.textlngID, 1)
            Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.textlngID, 1)
            Me.textlngID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngID.MinimumSize = New System.Drawing.Size(99, 22)
            '
            'userControlDataGridavwc1EmployeeProcedures
            '
            Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.userControlDataGridavwc1EmployeeProcedures, 0, 1)
            Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.userControlDataGridavwc1EmployeeProcedures, 2)
            Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.userControlDataGridavwc1EmployeeProcedures, 1)
            Me.userControlDataGridavwc1EmployeeProcedures.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwc1EmployeeProcedures.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwc1EmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(Me.layoutManagerformaEmployeeProcedures)
            Me.userControlDataGridavwc1EmployeeProcedures.Name = "userControlDataGridavwc1EmployeeProcedures"
            Me.userControlDataGridavwc1EmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwc1EmployeeProcedures.DockPadding.All = 5
            Me.userControlDataGridavwc1EmployeeProcedures.FillAtStartup = False
            Me.userControlDataGridavwc1EmployeeProcedures.TabIndex = 6
            Me.userControlDataGridavwc1EmployeeProcedures.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwc1EmployeeProcedures.Size = New System.Drawing.Size(645, 350)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwc1EmployeeProcedures.DataGrid
            '
            'avwc1EmployeeProceduresUserControl
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aEmployeeProceduresWorkWith"
            Me.Text = "Work With aEmployeeProcedures"
            AddHandler Load, AddressOf Me.avwc1EmployeeProceduresUserControl_Load
            Me.layoutManagerformaEmployeeProcedures.ResumeLayout(False)
            Me.layoutManagerformaEmployeeProcedures.PerformLayout()
            CType(Me.textlngID, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
