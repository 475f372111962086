' Declares the fields of a Windows Forms user control, marked as a composite-UI smart part and
' implementing the business-component user control interface, which shows one aTraceability record
' as label-and-editor pairs. Job ID uses a numeric editor, weld date uses a date-time editor, and
' every other column uses a text editor. The class also holds per-control state: a binding source,
' the typed dataset and its current row, a controller, a generic form helper, a mode value and a
' foreign-key row. Because the class is Partial, any other part of it can use these fields
' directly.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports ValtatiaGeneric

Namespace SmartParts

    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class aTraceabilityFormUserControl
        Inherits System.Windows.Forms.UserControl
        Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

        ''' <summary>
        ''' WithEvents lets methods in any part of this class attach to these menu, tooltip and
        ''' error components through Handles clauses rather than AddHandler.
        ''' </summary>
        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        ''' <summary>
        ''' Deklarit validator held alongside the standard ErrorProvider above, both declared
        ''' WithEvents so their events can be handled.
        ''' </summary>
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        ''' <summary>
        ''' A class-level Dim is Private in Visual Basic, so this binding source is not visible to
        ''' derived controls, unlike the Protected editors below.
        ''' </summary>
        Dim bindingSourceaTraceability As System.Windows.Forms.BindingSource

        ''' <summary>
        ''' Protected, so a derived control can reach the layout panel and the editors to rearrange
        ''' or extend the form.
        ''' </summary>
        Protected layoutManagerformaTraceability As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
        ''' <summary>
        ''' This is the only numeric editor among the fields.
        ''' </summary>
        Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1TraceabilityWeldNumber As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityWeldNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityWeldDate As Infragistics.Win.Misc.UltraLabel
        ''' <summary>
        ''' This is the only date-time editor; the remaining columns all use UltraTextEditor.
        ''' </summary>
        Protected WithEvents dtimePickerTraceabilityWeldDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Protected WithEvents label1TraceabilityHeatCert As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityHeatCert As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityPart As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityPart As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityHeatNo As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityHeatNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityPartUniqID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityPartUniqID As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityHeatIndex As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityHeatIndex As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityIsVisual As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityIsVisual As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityRT As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityRT As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityMP As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityMP As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityUT As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityUT As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityNDTReportNo As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityNDTReportNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityNDTResult As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityNDTResult As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityDrawing As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityDrawing As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilitySpoolNumber As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilitySpoolNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TraceabilityWelderID1 As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTraceabilityWelderID1 As Infragistics.Win.UltraWinEditors.UltraTextEditor

#Region " Global (UserControl) Variables "
        ''' <summary>
        ''' Like every Dim in this region, these fields are Private and hold the control's working
        ''' state.
        ''' </summary>
        Dim m_Controller As Controllers.aTraceabilityController
        Dim dsaTraceabilityDataSet1 As aTraceabilityDataSet
        Private m_BaseMethods As GenericFormClass
        ''' <summary>
        ''' Strongly typed row from the dataset declared above, so its columns can be read as typed
        ''' properties instead of through string indexes.
        ''' </summary>
        Private m_CurrentRow As aTraceabilityDataSet.aTraceabilityRow
        Private m_Mode As DeklaritMode
        ''' <summary>
        ''' Unlike m_CurrentRow, this is an untyped DataRow, so its values are reached by column
        ''' name or index.
        ''' </summary>
        Dim m_ForeignKeys As DataRow
#End Region

    End Class
End Namespace
