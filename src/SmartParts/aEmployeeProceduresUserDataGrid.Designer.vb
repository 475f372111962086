Imports SteelProfileBO

Namespace SmartParts

    Partial Public Class aEmployeeProceduresUserDataGrid
        Inherits System.Windows.Forms.UserControl

#Region "Component Designers generated code"
        'This variable must be initialized to null because InitializeComponent will not 
        'be called in case this control is used in a form inherited from another.
        ' See: http://support.microsoft.com/support/kb/articles/Q313/5/80.ASP
        Private components As System.ComponentModel.IContainer = Nothing

        Protected Overloads Overrides Sub dispose(ByVal disposing As Boolean)
            If disposing Then
                If components Is Nothing = False Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub
#End Region

        Private Sub InitializeComponent()
            Me.userControlDataGridaEmployeeProcedures = New NetAdvantage.Controls.aEmployeeProceduresDataGrid
            CType(Me.userControlDataGridaEmployeeProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aEmployeeProcedures", -1)
            Dim aEmployeeProceduresEmployeeProcedureIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeProcedureID")
            Dim aEmployeeProceduresContactIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactID")
            Dim aEmployeeProceduresProcedureIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcedureID")
            Dim aEmployeeProceduresEmployeeProcedureExpireDateColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeProcedureExpireDate")
            Dim aEmployeeProceduresEmployeeProcedureIsExpiredColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeProcedureIsExpired")
            Me.SuspendLayout()
            '
            'userControlDataGridaEmployeeProcedures
            '
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aEmployeeProceduresEmployeeProcedureIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            aEmployeeProceduresEmployeeProcedureIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            aEmployeeProceduresEmployeeProcedureIDColumn.Header.Caption = StringResources.aEmployeeProceduresEmployeeProcedureIDDescription
            aEmployeeProceduresEmployeeProcedureIDColumn.Width = 159
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Center
            aEmployeeProceduresEmployeeProcedureIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
            aEmployeeProceduresEmployeeProcedureIDColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aEmployeeProceduresEmployeeProcedureIDColumn.Format = ""
            aEmployeeProceduresEmployeeProcedureIDColumn.CellAppearance = Appearance1
            aEmployeeProceduresEmployeeProcedureIDColumn.Hidden = True
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aEmployeeProceduresContactIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            aEmployeeProceduresContactIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            aEmployeeProceduresContactIDColumn.Header.Caption = StringResources.aEmployeeProceduresContactIDDescription
            aEmployeeProceduresContactIDColumn.Width = 99
            Appearance2.TextHAlign = Infragistics.Win.HAlign.Center
            aEmployeeProceduresContactIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
            aEmployeeProceduresContactIDColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aEmployeeProceduresContactIDColumn.Format = ""
            aEmployeeProceduresContactIDColumn.CellAppearance = Appearance2
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aEmployeeProceduresProcedureIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            aEmployeeProceduresProcedureIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            aEmployeeProceduresProcedureIDColumn.Header.Caption = StringResources.aEmployeeProceduresProcedureIDDescription
            aEmployeeProceduresProcedureIDColumn.Width = 99
            Appearance8.TextHAlign = Infragistics.Win.HAlign.Center
            aEmployeeProceduresProcedureIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
            aEmployeeProceduresProcedureIDColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aEmployeeProceduresProcedureIDColumn.Format = ""
            aEmployeeProceduresProcedureIDColumn.CellAppearance = Appearance8
            Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aEmployeeProceduresEmployeeProcedureExpireDateColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            aEmployeeProceduresEmployeeProcedureExpireDateColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            aEmployeeProceduresEmployeeProcedureExpireDateColumn.Header.Caption = StringResources.aEmployeeProceduresEmployeeProcedureExpireDateDescription
            aEmployeeProceduresEmployeeProcedureExpireDateColumn.Width = 226
            aEmployeeProceduresEmployeeProcedureExpireDateColumn.MinValue = CType(Nothing, Object)
            aEmployeeProceduresEmployeeProcedureExpireDateColumn.MaxValue = CType(Nothing, Object)
            aEmployeeProceduresEmployeeProcedureExpireDateColumn.Format = "d"
            aEmployeeProceduresEmployeeProcedureExpireDateColumn.CellAppearance = Appearance7
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aEmployeeProceduresEmployeeProcedureIsExpiredColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            aEmployeeProceduresEmployeeProcedureIsExpiredColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            aEmployeeProceduresEmployeeProcedureIsExpiredColumn.Header.Caption = StringResources.aEmployeeProceduresEmployeeProcedureIsExpiredDescription
            aEmployeeProceduresEmployeeProcedureIsExpiredColumn.Width = 219
            aEmployeeProceduresEmployeeProcedureIsExpiredColumn.Format = ""
            aEmployeeProceduresEmployeeProcedureIsExpiredColumn.CellAppearance = Appearance9
            UltraGridBand1.Columns.Add(aEmployeeProceduresContactIDColumn)
            aEmployeeProceduresContactIDColumn.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(aEmployeeProceduresProcedureIDColumn)
            aEmployeeProceduresProcedureIDColumn.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(aEmployeeProceduresEmployeeProcedureExpireDateColumn)
            aEmployeeProceduresEmployeeProcedureExpireDateColumn.Header.VisiblePosition = 2
            UltraGridBand1.Columns.Add(aEmployeeProceduresEmployeeProcedureIsExpiredColumn)
            aEmployeeProceduresEmployeeProcedureIsExpiredColumn.Header.VisiblePosition = 3
            UltraGridBand1.Columns.Add(aEmployeeProceduresEmployeeProcedureIDColumn)
            aEmployeeProceduresEmployeeProcedureIDColumn.Header.VisiblePosition = 4
            Me.userControlDataGridaEmployeeProcedures.Visible = True
            Me.userControlDataGridaEmployeeProcedures.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridaEmployeeProcedures.Name = "userControlDataGridaEmployeeProcedures"
            Me.userControlDataGridaEmployeeProcedures.Tag = "aEmployeeProcedures"
            Me.userControlDataGridaEmployeeProcedures.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridaEmployeeProcedures.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridaEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaEmployeeProcedures.FillAtStartup = False
            Me.userControlDataGridaEmployeeProcedures.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridaEmployeeProcedures.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.aEmployeeProceduresUserDataGrid_InitializeRow)
            Me.userControlDataGridaEmployeeProcedures.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {userControlDataGridaEmployeeProcedures})
            Me.Name = "aEmployeeProceduresUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, New System.EventHandler(AddressOf Me.aEmployeeProceduresUserDataGrid_Load)
            CType(Me.userControlDataGridaEmployeeProcedures, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Private userControlDataGridaEmployeeProcedures As NetAdvantage.Controls.aEmployeeProceduresDataGrid

    End Class
End Namespace
