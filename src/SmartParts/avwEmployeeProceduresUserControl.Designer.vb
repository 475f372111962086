Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Class avwEmployeeProceduresUserControl
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

    Protected WithEvents label1intContactID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textintContactID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwEmployeeProcedures As avwEmployeeProceduresUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaEmployeeProcedures As System.Windows.Forms.TableLayoutPanel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwEmployeeProceduresUserControl))
        Me.layoutManagerformaEmployeeProcedures = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaEmployeeProcedures.SuspendLayout()
        Me.layoutManagerformaEmployeeProcedures.AutoSize = True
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
        Me.label1intContactID = New Infragistics.Win.Misc.UltraLabel
        Me.textintContactID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwEmployeeProcedures = New avwEmployeeProceduresUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textintContactID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1intContactID
        '
        Me.label1intContactID.Name = "label1intContactID"
        Me.label1intContactID.TabIndex = 1
        Me.label1intContactID.Tag = "labelintContactID"
        Me.label1intContactID.AutoSize = True
        Me.label1intContactID.StyleSetName = "FieldUltraLabel"
        Me.label1intContactID.Text = "int Contact ID      :"
        Me.label1intContactID.Appearance.TextVAlign = VAlign.Middle
        Me.label1intContactID.Anchor = CType(System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top, System.Windows.Forms.AnchorStyles)
        Me.label1intContactID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.label1intContactID, 0, 0)
        Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.label1intContactID, 1)
        Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.label1intContactID, 1)
        Me.label1intContactID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1intContactID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textintContactID
        '
        Me.textintContactID.Location = New System.Drawing.Point(0, 0)
        Me.textintContactID.Name = "textintContactID"
        Me.textintContactID.Tag = "intContactID"
        Me.textintContactID.TabIndex = 0
        Me.textintContactID.Size = New System.Drawing.Size(51, 22)
        Me.textintContactID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textintContactID.Enter, AddressOf Me.numericEditor_Enter
        Me.textintContactID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textintContactID.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.textintContactID, 1, 0)
        Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.textintContactID, 1)
        Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.textintContactID, 1)
        Me.textintContactID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textintContactID.MinimumSize = New System.Drawing.Size(51, 0)
        '
        'userControlDataGridavwEmployeeProcedures
        '
        Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.userControlDataGridavwEmployeeProcedures, 0, 1)
        Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.userControlDataGridavwEmployeeProcedures, 2)
        Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.userControlDataGridavwEmployeeProcedures, 1)
        Me.userControlDataGridavwEmployeeProcedures.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwEmployeeProcedures.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'avwEmployeeProceduresUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaEmployeeProcedures)
        Me.userControlDataGridavwEmployeeProcedures.Name = "userControlDataGridavwEmployeeProcedures"
        Me.userControlDataGridavwEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwEmployeeProcedures.DockPadding.All = 5
        Me.userControlDataGridavwEmployeeProcedures.FillAtStartup = False
        Me.userControlDataGridavwEmployeeProcedures.TabIndex = 6
        Me.userControlDataGridavwEmployeeProcedures.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwEmployeeProcedures.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwEmployeeProcedures.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aEmployeeProceduresWorkWith"
        Me.Text = "Work With aEmployeeProcedures"
        AddHandler Me.Load, AddressOf Me.avwEmployeeProceduresUserControl_Load
        Me.layoutManagerformaEmployeeProcedures.ResumeLayout(False)
        Me.layoutManagerformaEmployeeProcedures.PerformLayout()
        CType(Me.textintContactID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
End Namespace
