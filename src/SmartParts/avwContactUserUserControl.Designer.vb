Namespace SmartParts

    Partial Class avwContactUserUserControl

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private layoutManagerformaContactUserLnk As System.Windows.Forms.TableLayoutPanel

        Private components As System.ComponentModel.IContainer = Nothing

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        <DebuggerStepThrough()> _
        Private Sub InitializeComponent()

            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwContactUserUserControl))
            Me.layoutManagerformaContactUserLnk = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaContactUserLnk.SuspendLayout()
            '
            'layoutManagerformaContactUserLnk
            '
            Me.layoutManagerformaContactUserLnk.AutoSize = True
            Me.layoutManagerformaContactUserLnk.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaContactUserLnk.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaContactUserLnk.AutoScroll = False
            Me.layoutManagerformaContactUserLnk.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaContactUserLnk.Size = New System.Drawing.Size(0, 0)
            ' Create two columns, both which will autosize.
            Me.layoutManagerformaContactUserLnk.ColumnCount = 2
            Me.layoutManagerformaContactUserLnk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaContactUserLnk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())

            ' Create two rows: the parameter row and the grid row.
            Me.layoutManagerformaContactUserLnk.RowCount = 2
            Me.layoutManagerformaContactUserLnk.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaContactUserLnk.RowStyles.Add(New System.Windows.Forms.RowStyle())

            Me.label1lngUserID = New Infragistics.Win.Misc.UltraLabel()
            Me.textlngUserID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.userControlDataGridavwContactUser = New NetAdvantage.SmartParts.avwContactUserUserDataGrid()
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textlngUserID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1lngUserID
            '
            Me.label1lngUserID.Name = "label1lngUserID"
            Me.label1lngUserID.TabIndex = 1
            Me.label1lngUserID.Tag = "labellngUserID"
            Me.label1lngUserID.AutoSize = True
            Me.label1lngUserID.StyleSetName = "FieldUltraLabel"
            Me.label1lngUserID.Text = "lng User ID  :"
            Me.label1lngUserID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngUserID.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
            Me.label1lngUserID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaContactUserLnk.Controls.Add(Me.label1lngUserID, 0, 0)
            Me.layoutManagerformaContactUserLnk.SetColumnSpan(Me.label1lngUserID, 1)
            Me.layoutManagerformaContactUserLnk.SetRowSpan(Me.label1lngUserID, 1)
            Me.label1lngUserID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1lngUserID.MinimumSize = New System.Drawing.Size(0, 0)

            '
            'textlngUserID
            '
            Me.textlngUserID.Location = New System.Drawing.Point(0, 0)
            Me.textlngUserID.Name = "textlngUserID"
            Me.textlngUserID.Tag = "lngUserID"
            Me.textlngUserID.TabIndex = 0
            Me.textlngUserID.Size = New System.Drawing.Size(99, 22)
            Me.textlngUserID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textlngUserID.Enter, AddressOf Me.numericEditor_Enter
            Me.textlngUserID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngUserID.MaxValue = Decimal.MaxValue
            Me.textlngUserID.MinValue = Decimal.MinValue
            Me.textlngUserID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaContactUserLnk.Controls.Add(Me.textlngUserID, 1, 0)
            Me.layoutManagerformaContactUserLnk.SetColumnSpan(Me.textlngUserID, 1)
            Me.layoutManagerformaContactUserLnk.SetRowSpan(Me.textlngUserID, 1)
            Me.textlngUserID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngUserID.MinimumSize = New System.Drawing.Size(99, 22)

            Me.layoutManagerformaContactUserLnk.Controls.Add(Me.userControlDataGridavwContactUser, 0, 1)
            Me.layoutManagerformaContactUserLnk.SetColumnSpan(Me.userControlDataGridavwContactUser, 2)
            Me.layoutManagerformaContactUserLnk.SetRowSpan(Me.userControlDataGridavwContactUser, 1)
            Me.userControlDataGridavwContactUser.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwContactUser.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwContactUser.Dock = System.Windows.Forms.DockStyle.Fill

            Me.Controls.Add(Me.layoutManagerformaContactUserLnk)
            '
            'userControlDataGridavwContactUser
            '            
            Me.userControlDataGridavwContactUser.Name = "userControlDataGridavwContactUser"
            Me.userControlDataGridavwContactUser.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwContactUser.DockPadding.All = 5
            Me.userControlDataGridavwContactUser.FillAtStartup = False
            Me.userControlDataGridavwContactUser.TabIndex = 6
            Me.userControlDataGridavwContactUser.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwContactUser.Size = New System.Drawing.Size(645, 350)

            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwContactUser.DataGrid

            '
            'avwContactUserUserControl
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "avwContactUserWorkWith"
            Me.Text = "Work With avwContactUser"
            AddHandler Me.Load, AddressOf Me.avwContactUserUserControl_Load
            Me.layoutManagerformaContactUserLnk.ResumeLayout(False)
            Me.layoutManagerformaContactUserLnk.PerformLayout()
            CType(Me.textlngUserID, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        Protected WithEvents label1lngUserID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngUserID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents userControlDataGridavwContactUser As avwContactUserUserDataGrid

    End Class

End Namespace
