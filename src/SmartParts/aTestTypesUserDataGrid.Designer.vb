Namespace SmartParts
Partial Class aTestTypesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private userControlDataGridaTestTypes As Controls.aTestTypesDataGrid

    Private Sub InitializeComponent()
        Me.userControlDataGridaTestTypes = New NetAdvantage.Controls.aTestTypesDataGrid
        CType(Me.userControlDataGridaTestTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim ultraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aTestTypes", -1)
        Dim ultraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestTypeID")
        Dim ultraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestTypeDescription")
        Me.SuspendLayout()
        '
        'userControlDataGridaTestTypes
        '
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ultraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        ultraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        ultraGridColumn2.Header.Caption = StringResources.aTestTypesTestTypeIDDescription
        ultraGridColumn2.Width = 99
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        ultraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ultraGridColumn2.PromptChar = " "
        ultraGridColumn2.Format = ""
        ultraGridColumn2.CellAppearance = Appearance6
        ultraGridColumn2.Hidden = True
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ultraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        ultraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        ultraGridColumn1.Header.Caption = StringResources.aTestTypesTestTypeDescriptionDescription
        ultraGridColumn1.Width = 296
        ultraGridColumn1.Format = ""
        ultraGridColumn1.CellAppearance = Appearance5
        ultraGridBand1.Columns.Add(ultraGridColumn1)
        ultraGridColumn1.Header.VisiblePosition = 0
        ultraGridBand1.Columns.Add(ultraGridColumn2)
        ultraGridColumn2.Header.VisiblePosition = 1
        Me.userControlDataGridaTestTypes.Visible = True
        Me.userControlDataGridaTestTypes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaTestTypes.Name = "userControlDataGridaTestTypes"
        Me.userControlDataGridaTestTypes.Tag = "aTestTypes"
        Me.userControlDataGridaTestTypes.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaTestTypes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.userControlDataGridaTestTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaTestTypes.FillAtStartup = False
        Me.userControlDataGridaTestTypes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.userControlDataGridaTestTypes.DisplayLayout.BandsSerializer.Add(ultraGridBand1)

        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaTestTypes})
        Me.Name = "aTestTypesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aTestTypesUserDataGrid_Load
        AddHandler userControlDataGridaTestTypes.InitializeRow, AddressOf Me.aTestTypesUserDataGrid_InitializeRow
        CType(Me.userControlDataGridaTestTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
