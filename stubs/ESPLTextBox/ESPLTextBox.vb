' Stand-in for the vendor ESPLTextBox control (not to be had here): a TextBox with the
' properties and enums the program's designers set. SKELETON - behaviour to be filled in.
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
    End Class
End Namespace
