' A plain stand-in for the Infragistics WinForms suite (not the real thing): the date, number
' and currency editors as a DateTimePicker and TextBoxes.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinEditors

    Public Enum NumericType
        [Integer]
        [Double]
    End Enum

    Public Class UltraDateTimeEditor
        Inherits DateTimePicker
        Implements ISupportInitialize

        Public Sub New()
            Format = DateTimePickerFormat.Short
        End Sub

        Public Property Appearance As Appearance
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property MaskInput As String
        Public Property SpinButtonDisplayStyle As ButtonDisplayStyle
        Public Property UseFlatMode As DefaultableBoolean

        ''' <summary>Takes a Date or a date text; an empty value leaves the date as it is.</summary>
        Public Shadows Property Value As Object
            Get
                Return MyBase.Value
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then Return
                MyBase.Value = CDate(value)
            End Set
        End Property

        Public Property DateTime As Date
            Get
                Return MyBase.Value
            End Get
            Set(value As Date)
                MyBase.Value = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A TextBox whose Value is its text read as a number (0 when empty).</summary>
    Public Class UltraNumericEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Property NumericType As NumericType

        Public Property Value As Object
            Get
                Dim d As Double
                Double.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, d)
                If NumericType = NumericType.Double Then Return d
                Return CInt(d)
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value, CultureInfo.CurrentCulture))
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A TextBox whose Value is its text read as an amount (0 when empty).</summary>
    Public Class UltraCurrencyEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Shadows Property BorderStyle As UIElementBorderStyle

        Public Property Value As Decimal
            Get
                Dim d As Decimal
                Decimal.TryParse(Text, NumberStyles.Currency, CultureInfo.CurrentCulture, d)
                Return d
            End Get
            Set(value As Decimal)
                Text = value.ToString(CultureInfo.CurrentCulture)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
