' Stand-in for the vendor ESPLTextBox control (ESPLTextBox.dll, not to be had here): a TextBox with
' the properties and nested enums the program's designers set, doing what they say.
' - CheckKey filters the typed characters: the number kinds take digits, one decimal point where
'   AllowDecimalSeparator is set or the kind is a decimal kind (DecNumber, IsDecimal, Decimal), and
'   a leading minus only where AllowMinus is set; TelephoneKey takes digits and + - ( ) , / space;
'   Alphabet(s) take letters and space; Custom takes only the characters of CustomCharacterString.
' - DateSeparator is kept as set: the designers set it on boxes of every kind (names, amounts,
'   e-mail addresses) and none of them is a date box, so no separator is put in.
' - Enter moves to the next control, unless the form's own KeyDown handler marked the key handled
'   or already moved the focus (many handlers send {Tab} or focus a control themselves).
' - AutoSkip moves to the next control once the text reaches MaxLength.
' - Mandatory, RegularExpression and ErrorMessage are kept as set: the forms mark boxes Mandatory
'   that they leave empty on purpose (the cheque number of a cash receipt, the due-list limits read
'   with Val, the dealer and salesman amounts of a sale), so the control refuses no empty box.
' - AdditionalNextKey and AdditionalBackKey only have None ([Nothing]) as values: no key is added.
Namespace ESPLTextBox
    Public Class ESPLTextBox
        Inherits TextBox

        Public Enum _DateSeparator
            None = 0
            SLASH
            Dash
            Automatic
            DD_MM_YYYY
            NoSeparator
            DefaultSeparator
        End Enum
        ' The designers write CType(4, _CheckKey) for numeric boxes: 4 is NumericOnly.
        Public Enum _CheckKey
            None = 0
            Number
            Numbers
            Numeric
            NumericOnly
            AllNumeric
            PositiveNumeric
            DecNumber
            IsDecimal
            [Decimal]
            TelephoneKey
            Alphabet
            Alphabets
            [Custom]
        End Enum
        Public Enum _AdditionalNextKey
            None = 0
            [Nothing]
        End Enum
        Public Enum _AdditionalBackKey
            None = 0
        End Enum

        Public Property RegularExpression As String = ""
        Public Property ErrorMessage As String
        Public Property CustomCharacterString As String
        ' Written out: an auto-property's backing field _CheckKey would clash with the enum.
        Private mDateSeparator As _DateSeparator
        Public Property DateSeparator As _DateSeparator
            Get
                Return mDateSeparator
            End Get
            Set(value As _DateSeparator)
                mDateSeparator = value
            End Set
        End Property
        Private mCheckKey As _CheckKey
        Public Property CheckKey As _CheckKey
            Get
                Return mCheckKey
            End Get
            Set(value As _CheckKey)
                mCheckKey = value
            End Set
        End Property
        Public Property AutoSkip As Boolean
        Private mAdditionalNextKey As _AdditionalNextKey
        Public Property AdditionalNextKey As _AdditionalNextKey
            Get
                Return mAdditionalNextKey
            End Get
            Set(value As _AdditionalNextKey)
                mAdditionalNextKey = value
            End Set
        End Property
        Private mAdditionalBackKey As _AdditionalBackKey
        Public Property AdditionalBackKey As _AdditionalBackKey
            Get
                Return mAdditionalBackKey
            End Get
            Set(value As _AdditionalBackKey)
                mAdditionalBackKey = value
            End Set
        End Property
        Public Property Mandatory As Boolean
        Public Property AllowDecimalSeparator As Boolean
        Public Property AllowMinus As Boolean

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Multiline OrElse e.KeyCode <> Keys.Enter OrElse e.Modifiers <> Keys.None Then Exit Sub
            ' Deferred, so that a {Tab} sent by the form's handler or a Focus it called comes first.
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf MoveNextIfStillHere))
        End Sub

        Private Sub MoveNextIfStillHere()
            If Focused Then MoveNext()
        End Sub

        ' In the form's tab order, so a box in a GroupBox moves on out of it as Tab does.
        Private Sub MoveNext()
            Dim host As Control = FindForm()
            If host Is Nothing Then host = Parent
            If host IsNot Nothing Then host.SelectNextControl(Me, True, True, True, True)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Exit Sub
            If Not Accepts(e.KeyChar) Then e.Handled = True
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If AutoSkip AndAlso Focused AndAlso MaxLength > 0 AndAlso TextLength >= MaxLength Then MoveNext()
        End Sub

        Private Function Accepts(ch As Char) As Boolean
            Select Case CheckKey
                Case _CheckKey.None
                    Return True
                Case _CheckKey.Number, _CheckKey.Numbers, _CheckKey.Numeric, _CheckKey.NumericOnly, _CheckKey.AllNumeric,
                     _CheckKey.PositiveNumeric, _CheckKey.DecNumber, _CheckKey.IsDecimal, _CheckKey.Decimal
                    If IsDigit(ch) Then Return True
                    If ch = "."c Then
                        Return (AllowDecimalSeparator OrElse CheckKey = _CheckKey.DecNumber OrElse CheckKey = _CheckKey.IsDecimal OrElse CheckKey = _CheckKey.Decimal) AndAlso Not OtherText().Contains(".")
                    End If
                    If ch = "-"c Then
                        Return AllowMinus AndAlso CheckKey <> _CheckKey.PositiveNumeric AndAlso SelectionStart = 0 AndAlso Not OtherText().Contains("-")
                    End If
                    Return False
                Case _CheckKey.TelephoneKey
                    Return IsDigit(ch) OrElse "+-(),/ ".IndexOf(ch) >= 0
                Case _CheckKey.Alphabet, _CheckKey.Alphabets
                    Return Char.IsLetter(ch) OrElse ch = " "c
                Case _CheckKey.Custom
                    Return CStr(CustomCharacterString).IndexOf(Cased(ch)) >= 0
            End Select
            Return True
        End Function

        Private Shared Function IsDigit(ch As Char) As Boolean
            Return ch >= "0"c AndAlso ch <= "9"c
        End Function

        ' The text as it will be once the typed character replaces the selection.
        Private Function OtherText() As String
            Return Text.Remove(SelectionStart, SelectionLength)
        End Function

        ' The character as CharacterCasing will store it, so "d" matches a Custom string "DW".
        Private Function Cased(ch As Char) As Char
            If CharacterCasing = CharacterCasing.Upper Then Return Char.ToUpper(ch)
            If CharacterCasing = CharacterCasing.Lower Then Return Char.ToLower(ch)
            Return ch
        End Function
    End Class
End Namespace
