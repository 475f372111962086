Imports SteelManufacturingSystemBusinessFramework
Imports DeKlaritLibrary.DeKlaritLibrary.Interfaces
Imports DeKlaritLibrary.DeKlaritLibrary.GenericClasses
Imports Deklarit.Practices.CompositeUI
Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aWeldsFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

#Region "MemberVariables"
        ''' <summary>
        ''' WithEvents fields rewire Handles-clause handlers on assignment. Setting one to a new
        ''' instance detaches its handlers from the old object and attaches them to the new one.
        ''' Setting it to Nothing detaches them all.
        ''' </summary>
        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        ''' <summary>
        ''' This binding source is declared without WithEvents, so no method can attach to it with a
        ''' Handles clause. Any handler on it has to be wired with AddHandler, and reassigning the
        ''' field leaves earlier handlers on the old instance.
        ''' </summary>
        Private bindingSourceaWelds As System.Windows.Forms.BindingSource
#End Region

#Region " Windows Form Designer generated code "
    
    ''' <summary>
    ''' Unlike the editors below, this panel is not WithEvents, so its own events cannot be handled
    ''' through Handles clauses. Where each label and editor appears comes from its cell in this
    ''' panel, not from the order of these declarations.
    ''' </summary>
    Protected layoutManagerformaWelds As System.Windows.Forms.TableLayoutPanel
        ''' <summary>
        ''' Each editor is Protected WithEvents, so a derived control can both reach it and handle
        ''' its events with a Handles clause. Identifier, status, index and order fields use
        ''' UltraNumericEditor, free text uses UltraTextEditor, flags use UltraCheckEditor and dates
        ''' use UltraDateTimeEditor. Swapping a field's editor type changes the kind of value that
        ''' control edits.
        ''' </summary>
        Protected WithEvents label1WeldNumber As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1SpoolID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textSpoolID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1WeldDate As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents datePickerWeldDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Protected WithEvents label1WeldNote As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1WeldStatus As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldStatus As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1WeldHasHistory As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldHasHistory As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldIsActive As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldCompleteDate As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents datePickerWeldCompleteDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Protected WithEvents label1WeldIsInspected As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldIsInspected As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldInspectedDate As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents datePickerWeldInspectedDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Protected WithEvents label1WeldIsNDTRequired As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldIsNDTRequired As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldNDTID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldNDTID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1WeldNDTReportLocation As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldNDTReportLocation As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1WeldNDTReportName As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldNDTReportName As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1WeldNDTResultPass As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldNDTResultPass As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldNDTResultDNC As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldNDTResultDNC As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldDrawing As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldDrawing As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1WeldProcessID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldProcessID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    
#End Region

#Region " MemberVariable Declarations "

    Private m_Controller As NetAdvantage.Controllers.aWeldsController

    ' Dataset(s)

    Private m_BaseMethods As GenericFormClass

    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string, until it is assigned. Code reading
    ''' it first must allow for Nothing.
    ''' </summary>
    Private m_FrameworkDescription As String

    ' Current business object
    Private m_CurrentRow As ValtatiaGeneric.aWeldsDataSet.aWeldsRow

    ' internal tag for mode
    Private m_Mode As DeklaritMode

    ' Additional Declarations
    Private m_DataGrids As ArrayList

    ''' <summary>
    ''' Like the field above, this starts as Nothing until assigned.
    ''' </summary>
    Private m_FirstLevelName As String
    ''' <summary>
    ''' This Boolean starts as False until it is set.
    ''' </summary>
    Private m_AutoNumber As Boolean

    ' Foreign Keys
    Private m_ForeignKeys As DataRow

#End Region

End Class
End Namespace
