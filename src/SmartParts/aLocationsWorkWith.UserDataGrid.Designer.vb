Imports NetAdvantage.Controls
Imports ValtatiaGeneric
Imports DeKlarit.Win.Helper
Imports DeKlarit.Win
Imports Deklarit.Practices.CompositeUI
Imports DeklaritLibrary

Namespace SmartParts

    Partial Class aLocationsUserDataGrid
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

        Private components As System.ComponentModel.IContainer = Nothing

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private userControlDataGridaLocations As NetAdvantage.Controls.aLocationsDataGrid

        ' NOTE: The following procedure is required by the Windows Form Designer
        ' It can be modified using the Windows Form Designer.  
        ' Do not modify it using the code editor.
        Private Sub InitializeComponent()
            Me.userControlDataGridaLocations = New NetAdvantage.Controls.aLocationsDataGrid
            CType(Me.userControlDataGridaLocations, System.ComponentModel.ISupportInitialize).BeginInit()

            Dim aLocationsLayoutBand As New Infragistics.Win.UltraWinGrid.UltraGridBand("aLocations", -1)
            Dim col4 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("LocationID")
            Dim col5 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("LocationDescription")

            Me.SuspendLayout()

            ' ************************* LocationID *****************************
            Dim Appearance40 As New Infragistics.Win.Appearance
            With col4
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.aLocationsLocationIDDescription
                .Width = 99
                Appearance40.TextHAlign = Infragistics.Win.HAlign.Right
                .MaskInput = "{LOC}-nnnnnnnnnnnn"
                .PromptChar = " "c
                .Format = ""
                .CellAppearance = Appearance40
                .Hidden = True
            End With

            Dim col4Appearance As New Infragistics.Win.Appearance
            With col5
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.aLocationsLocationDescriptionDescription
                .Width = 296
                .Format = ""
                .CellAppearance = col4Appearance
            End With

            aLocationsLayoutBand.Columns.Add(col5)
            col5.Header.VisiblePosition = 0
            aLocationsLayoutBand.Columns.Add(col4)
            col4.Header.VisiblePosition = 1

            '
            'userControlDataGridaLocations
            '
            Me.userControlDataGridaLocations.Visible = True
            Me.userControlDataGridaLocations.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridaLocations.Name = "userControlDataGridaLocations"
            Me.userControlDataGridaLocations.Tag = "aLocations"
            Me.userControlDataGridaLocations.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridaLocations.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridaLocations.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaLocations.FillAtStartup = False

            Me.userControlDataGridaLocations.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridaLocations.InitializeRow, AddressOf aLocationsUserDataGrid_InitializeRow
            Me.userControlDataGridaLocations.DisplayLayout.BandsSerializer.Add(aLocationsLayoutBand)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaLocations})

            ' 
            'aLocationsUserDataGrid
            ' 
            Me.Name = "aLocationsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf aLocationsUserDataGrid_Load
            CType(Me.userControlDataGridaLocations, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
