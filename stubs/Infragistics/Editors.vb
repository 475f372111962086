' Stands in for the Infragistics controls: the editors of Infragistics.Win.UltraWinEditors over the
' Windows Forms TextBox, CheckBox and DateTimePicker. The Value of the number and date editors
' carries a bound column's value both ways, DBNull included.
Imports System.Globalization
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinEditors

    Public Enum NumericType
        [Integer]
        [Long]
        [Double]
        [Decimal]
    End Enum

    Public Class EditorButton
        Private m_Key As String
        Private m_Text As String
        Private m_Tag As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal key As String)
            m_Key = key
        End Sub

        Public Property Key() As String
            Get
                Return m_Key
            End Get
            Set(ByVal value As String)
                m_Key = value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                m_Text = value
            End Set
        End Property

        Public Property Tag() As Object
            Get
                Return m_Tag
            End Get
            Set(ByVal value As Object)
                m_Tag = value
            End Set
        End Property
    End Class

    Public Class EditorButtonEventArgs
        Inherits EventArgs
        Private ReadOnly m_Button As EditorButton

        Public Sub New(ByVal button As EditorButton)
            m_Button = button
        End Sub

        Public ReadOnly Property Button() As EditorButton
            Get
                Return m_Button
            End Get
        End Property
    End Class

    Public Delegate Sub EditorButtonEventHandler(ByVal sender As Object, ByVal e As EditorButtonEventArgs)

    ''' <summary>The buttons at the right of an editor; each is shown as a small button inside it.</summary>
    Public Class EditorButtonsCollection
        Private ReadOnly m_Editor As TextEditorControlBase

        Friend Sub New(ByVal editor As TextEditorControlBase)
            m_Editor = editor
        End Sub

        Public Sub Add(ByVal button As EditorButton)
            Dim shown As New Button
            shown.Text = button.Text
            shown.Dock = DockStyle.Right
            shown.Width = 22
            shown.Cursor = Cursors.Default
            shown.TabStop = False
            AddHandler shown.Click, Sub(sender, e) m_Editor.OnEditorButtonClick(New EditorButtonEventArgs(button))
            m_Editor.Controls.Add(shown)
        End Sub
    End Class

    Public Class TextEditorControlBase
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly m_ButtonsRight As EditorButtonsCollection
        Private m_Nullable As Boolean

        Public Event EditorButtonClick As EditorButtonEventHandler

        Public Sub New()
            m_ButtonsRight = New EditorButtonsCollection(Me)
        End Sub

        Public ReadOnly Property ButtonsRight() As EditorButtonsCollection
            Get
                Return m_ButtonsRight
            End Get
        End Property

        ''' <summary>True when an emptied editor holds DBNull rather than its zero value.</summary>
        Public Property Nullable() As Boolean
            Get
                Return m_Nullable
            End Get
            Set(ByVal value As Boolean)
                m_Nullable = value
            End Set
        End Property

        Protected Friend Overridable Sub OnEditorButtonClick(ByVal e As EditorButtonEventArgs)
            RaiseEvent EditorButtonClick(Me, e)
        End Sub

        ''' <summary>The designer files bracket their settings with these; nothing waits on them.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraTextEditor
        Inherits TextEditorControlBase
    End Class

    ''' <summary>
    ''' A number editor: Value is the typed number (NumericType), shown with the decimals of
    ''' MaskInput; an empty editor holds DBNull when Nullable, else zero.
    ''' </summary>
    Public Class UltraNumericEditorBase
        Inherits TextEditorControlBase

        Private m_Value As Object = 0
        Private m_NumericType As NumericType = NumericType.Integer
        Private m_MaskInput As String = ""
        Private m_PromptChar As Char = "_"c
        Private m_MinValue As Object = Decimal.MinValue
        Private m_MaxValue As Object = Decimal.MaxValue
        Private m_Showing As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            ShowValue()
        End Sub

        Public Property Value() As Object
            Get
                Return m_Value
            End Get
            Set(ByVal value As Object)
                If value Is Nothing Then value = DBNull.Value
                If Not IsDBNull(value) Then value = Convert.ChangeType(value, ValueType(), CultureInfo.CurrentCulture)
                ChangeValue(value)
                ShowValue()
            End Set
        End Property

        Public Property NumericType() As NumericType
            Get
                Return m_NumericType
            End Get
            Set(ByVal value As NumericType)
                m_NumericType = value
                If Not IsDBNull(m_Value) Then m_Value = Convert.ChangeType(m_Value, ValueType(), CultureInfo.CurrentCulture)
                ShowValue()
            End Set
        End Property

        ''' <summary>The input mask, e.g. "{LOC}-nnnnnnnn.nn": the n after the point are the decimals shown.</summary>
        Public Property MaskInput() As String
            Get
                Return m_MaskInput
            End Get
            Set(ByVal value As String)
                m_MaskInput = If(value, "")
                ShowValue()
            End Set
        End Property

        Public Property PromptChar() As Char
            Get
                Return m_PromptChar
            End Get
            Set(ByVal value As Char)
                m_PromptChar = value
            End Set
        End Property

        Public Property MinValue() As Object
            Get
                Return m_MinValue
            End Get
            Set(ByVal value As Object)
                m_MinValue = value
            End Set
        End Property

        Public Property MaxValue() As Object
            Get
                Return m_MaxValue
            End Get
            Set(ByVal value As Object)
                m_MaxValue = value
            End Set
        End Property

        Private Function ValueType() As Type
            Select Case m_NumericType
                Case NumericType.Double
                    Return GetType(Double)
                Case NumericType.Decimal
                    Return GetType(Decimal)
                Case NumericType.Long
                    Return GetType(Long)
                Case Else
                    Return GetType(Integer)
            End Select
        End Function

        Private Function Decimals() As Integer
            Dim point As Integer = m_MaskInput.IndexOf("."c)
            If point < 0 OrElse m_NumericType = NumericType.Integer OrElse m_NumericType = NumericType.Long Then Return 0
            Return m_MaskInput.Length - point - 1
        End Function

        Private Sub ChangeValue(ByVal value As Object)
            If Object.Equals(value, m_Value) Then Return
            m_Value = value
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ShowValue()
            m_Showing = True
            If IsDBNull(m_Value) Then
                Text = ""
            Else
                Text = Convert.ToDecimal(m_Value).ToString("F" & Decimals(), CultureInfo.CurrentCulture)
            End If
            m_Showing = False
        End Sub

        ''' <summary>Typing sets Value when the text is a number within MinValue and MaxValue.</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If m_Showing Then Return
            If Text.Trim().Length = 0 Then
                If Nullable Then ChangeValue(DBNull.Value) Else ChangeValue(Convert.ChangeType(0, ValueType()))
                Return
            End If
            Dim number As Decimal
            If Not Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, number) Then Return
            If number < Convert.ToDecimal(m_MinValue) OrElse number > Convert.ToDecimal(m_MaxValue) Then Return
            If Decimals() = 0 AndAlso number <> Decimal.Truncate(number) Then Return
            ChangeValue(Convert.ChangeType(number, ValueType(), CultureInfo.CurrentCulture))
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Dim separator As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            If Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c OrElse _
                    (Decimals() > 0 AndAlso separator.IndexOf(e.KeyChar) >= 0)) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>Leaving the editor shows the value it holds, formatted.</summary>
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            ShowValue()
            MyBase.OnLeave(e)
        End Sub
    End Class

    Public Class UltraNumericEditor
        Inherits UltraNumericEditorBase
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
    End Class

    ''' <summary>A date picker that can be empty: Value is DBNull then, and the picker shows no date.</summary>
    Public Class UltraDateTimeEditor
        Inherits DateTimePicker

        Private m_Empty As Boolean
        Private m_MaskInput As String = ""

        Public Shadows Property Value() As Object
            Get
                If m_Empty Then Return DBNull.Value
                Return MyBase.Value
            End Get
            Set(ByVal value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then
                    m_Empty = True
                    ShowFormat()
                    OnValueChanged(EventArgs.Empty)
                Else
                    DateTime = CDate(value)
                End If
            End Set
        End Property

        Public Property DateTime() As Date
            Get
                Return MyBase.Value
            End Get
            Set(ByVal value As Date)
                Dim wasEmpty As Boolean = m_Empty
                m_Empty = False
                ShowFormat()
                If MyBase.Value = value AndAlso wasEmpty Then OnValueChanged(EventArgs.Empty)
                MyBase.Value = value
            End Set
        End Property

        ''' <summary>The input mask, e.g. "dd/mm/yyyy h:mm tt" (mm before the time is the month).</summary>
        Public Property MaskInput() As String
            Get
                Return m_MaskInput
            End Get
            Set(ByVal value As String)
                m_MaskInput = If(value, "")
                ShowFormat()
            End Set
        End Property

        Private Sub ShowFormat()
            ' Custom always: a new Format makes Mono's picker a new window, and its binding then puts the
            ' record's value back; a new CustomFormat shows once the picker is invalidated.
            Format = DateTimePickerFormat.Custom
            If m_Empty Then
                CustomFormat = " "
            ElseIf m_MaskInput.Length > 0 Then
                Dim split As Integer = m_MaskInput.IndexOf(" "c)
                If split < 0 Then split = m_MaskInput.Length
                CustomFormat = m_MaskInput.Substring(0, split).Replace("mm", "MM") & m_MaskInput.Substring(split)
            Else
                CustomFormat = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
            End If
            Invalidate()
        End Sub

        ''' <summary>
        ''' Opening the drop-down (the focus goes to it) fills an empty editor with the date the
        ''' drop-down shows and picks from: Mono's picker raises no DropDown or CloseUp.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If m_Empty AndAlso Not Focused Then DateTime = MyBase.Value.Date
        End Sub

        ''' <summary>A digit typed into an empty editor fills it first, its first part selected (the right arrow) to take the digit.</summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If m_Empty AndAlso Char.IsDigit(e.KeyChar) Then
                DateTime = MyBase.Value.Date
                MyBase.OnKeyDown(New KeyEventArgs(Keys.Right))
            End If
            MyBase.OnKeyPress(e)
        End Sub
    End Class

End Namespace
