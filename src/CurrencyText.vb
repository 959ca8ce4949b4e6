Imports System.Globalization

Namespace CurrencyText

    ''' <summary>
    ''' A money box: Value is the amount and the text shows it in the current culture's currency
    ''' format, as ModMain.ConvertToCurrency does. While the box has the focus it shows the bare
    ''' number for editing; whatever was typed is read back into Value, and leaving the box
    ''' formats it again. Value is declared Double, so with Option Strict Off a String assignment
    ''' (such as a RecordData result) converts on the way in.
    ''' </summary>
    Public Class CurrencyText
        Inherits DevComponents.DotNetBar.Controls.TextBoxX

        Public Property Value() As Double
            Get
                Return ParseAmount(Text)
            End Get
            Set(ByVal amount As Double)
                If Focused Then
                    Text = amount.ToString(CultureInfo.CurrentCulture)
                Else
                    Text = String.Format("{0:c}", amount)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Reads currency text ("$1,234.50", "(£3.00)") or a bare number in the current culture;
        ''' anything else counts as 0.
        ''' </summary>
        Private Shared Function ParseAmount(ByVal s As String) As Double
            Dim amount As Double
            If String.IsNullOrEmpty(s) Then Return 0
            s = s.Trim
            If Double.TryParse(s, NumberStyles.Currency, CultureInfo.CurrentCulture, amount) Then Return amount
            If Double.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, amount) Then Return amount
            ' Text in another culture's currency format (such as the designer's "ج.م.‏ 0.000"):
            ' take the first run of number characters, negative when a "-" or "(" comes before it.
            Dim nfi As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
            Dim first As Integer = -1
            For i As Integer = 0 To s.Length - 1
                If Char.IsDigit(s(i)) Then first = i : Exit For
            Next
            If first < 0 Then Return 0
            Dim last As Integer = first
            Do While last + 1 < s.Length AndAlso (Char.IsDigit(s(last + 1)) OrElse nfi.NumberDecimalSeparator.IndexOf(s(last + 1)) >= 0 OrElse nfi.NumberGroupSeparator.IndexOf(s(last + 1)) >= 0)
                last += 1
            Loop
            If Double.TryParse(s.Substring(first, last - first + 1), NumberStyles.Number, CultureInfo.CurrentCulture, amount) Then
                If s.Substring(0, first).IndexOfAny(New Char() {"-"c, "("c}) >= 0 Then amount = -amount
                Return amount
            End If
            Return 0
        End Function

        Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
            Dim amount As Double = ParseAmount(Text)
            Text = amount.ToString(CultureInfo.CurrentCulture)
            SelectAll()
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
            ' Formatted before the LostFocus handlers of the form run, so they read the settled value.
            Text = String.Format("{0:c}", ParseAmount(Text))
            MyBase.OnLostFocus(e)
        End Sub
    End Class

End Namespace
