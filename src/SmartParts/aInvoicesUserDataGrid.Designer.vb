Namespace SmartParts
    Partial Class aInvoicesUserDataGrid
        Inherits System.Windows.Forms.UserControl

        ' Required by Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Private userControlDataGridaInvoices As NetAdvantage.Controls.aInvoicesDataGrid

        ' Windows Form Designer manages resources for components. Use the following
        ' procedure to manage resources if you add any manually. Note that the
        ' Windows Form Designer in Dev Studio will create new Dispose methods
        ' without any resource management.
        '
        ' To edit this procedure use Dev Studio's Windows Form Designer.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        ' NOTE: Do not modify the code below this point with the code editor.
        Private Sub InitializeComponent()
            Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aInvoices", -1)
            Dim ColumnStyle As Infragistics.Win.Appearance
            Dim Column1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim Column2 As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Me.userControlDataGridaInvoices = New NetAdvantage.Controls.aInvoicesDataGrid
            CType(Me.userControlDataGridaInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
            Column2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InvoiceID")
            Column1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InvoiceDescription")
            Me.SuspendLayout()
            ColumnStyle = New Infragistics.Win.Appearance
            Column2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Column2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenUsingStyle
            Column2.Header.Caption = StringResources.aInvoicesInvoiceIDDescription
            Column2.Width = 99
            ColumnStyle.TextHAlign = Infragistics.Win.HAlign.Right
            Column2.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Column2.PromptChar = CType(" ", Char)
            Column2.Format = ""
            Column2.CellAppearance = ColumnStyle
            Column2.Hidden = True
            ColumnStyle = New Infragistics.Win.Appearance
            Column1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Column1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenUsingStyle
            Column1.Header.Caption = StringResources.aInvoicesInvoiceDescriptionDescription
            Column1.Width = 296
            Column1.Format = ""
            Column1.CellAppearance = ColumnStyle
            Band0.Columns.Add(Column1)
            Column1.Header.VisiblePosition = 0
            Band0.Columns.Add(Column2)
            Column2.Header.VisiblePosition = 1
            Me.userControlDataGridaInvoices.Visible = True
            Me.userControlDataGridaInvoices.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridaInvoices.Name = "userControlDataGridaInvoices"
            Me.userControlDataGridaInvoices.Tag = "aInvoices"
            Me.userControlDataGridaInvoices.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridaInvoices.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            Me.userControlDataGridaInvoices.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaInvoices.FillAtStartup = False
            Me.userControlDataGridaInvoices.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridaInvoices.InitializeRow, AddressOf aInvoicesUserDataGrid_InitializeRow
            Me.userControlDataGridaInvoices.DisplayLayout.BandsSerializer.Add(Band0)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaInvoices})
            Me.Name = "aInvoicesUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.aInvoicesUserDataGrid_Load
            CType(Me.userControlDataGridaInvoices, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
    End Class
End Namespace
