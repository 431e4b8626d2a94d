''' <summary>
''' Writes an amount in English words for vouchers and invoices, e.g. 1234.5 in USD gives
''' "One Thousand Two Hundred Thirty-Four Dollars and Fifty Cents". The amount is rounded to the
''' currency's part precision, halves away from zero.
''' </summary>
Public Class ToWord

    Private ReadOnly Number As Decimal
    Private ReadOnly Currency As CurrencyInfo

    Private Shared ReadOnly Ones As String() = {"Zero", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten",
        "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
    Private Shared ReadOnly Tens As String() = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
    ''' <summary>
    ''' One name per group of three digits; ten groups cover the largest Decimal.
    ''' </summary>
    Private Shared ReadOnly Groups As String() = {"", "Thousand", "Million", "Billion", "Trillion", "Quadrillion", "Quintillion",
        "Sextillion", "Septillion", "Octillion"}

    Public Sub New(number As Decimal, currency As CurrencyInfo)
        Me.Number = number
        Me.Currency = currency
    End Sub

    Public Function ConvertToEnglish() As String
        Dim amount As Decimal = Decimal.Round(Math.Abs(Number), Currency.PartPrecision, MidpointRounding.AwayFromZero)
        Dim integerPart As Decimal = Decimal.Truncate(amount)
        Dim partValue As Decimal = (amount - integerPart) * CDec(10 ^ Currency.PartPrecision)

        Dim result As String = ""
        ' An amount below one unit is written by its part alone: 0.50 USD is "Fifty Cents".
        If integerPart <> 0 Or partValue = 0 Then
            result = WholeNumberToWords(integerPart) & " " & If(integerPart = 1, Currency.EnglishCurrencyName, Currency.EnglishPluralCurrencyName)
        End If
        If partValue <> 0 Then
            If result <> "" Then result &= " and "
            result &= WholeNumberToWords(partValue) & " " & If(partValue = 1, Currency.EnglishCurrencyPartName, Currency.EnglishPluralCurrencyPartName)
        End If
        If Number < 0 AndAlso amount <> 0 Then result = "Minus " & result
        Return result
    End Function

    ''' <summary>
    ''' Words for a whole number, groups of three digits from the highest down, e.g. 1005 gives
    ''' "One Thousand Five".
    ''' </summary>
    Private Shared Function WholeNumberToWords(value As Decimal) As String
        If value = 0 Then Return Ones(0)
        Dim words As New List(Of String)
        Dim groupIndex As Integer = 0
        Do While value > 0
            Dim group As Integer = CInt(value Mod 1000)
            If group <> 0 Then
                words.Insert(0, (HundredsToWords(group) & " " & Groups(groupIndex)).Trim())
            End If
            value = Decimal.Truncate(value / 1000)
            groupIndex += 1
        Loop
        Return String.Join(" ", words)
    End Function

    Private Shared Function HundredsToWords(value As Integer) As String
        Dim words As New List(Of String)
        If value >= 100 Then
            words.Add(Ones(value \ 100) & " Hundred")
            value = value Mod 100
        End If
        If value >= 20 Then
            words.Add(Tens(value \ 10) & If(value Mod 10 <> 0, "-" & Ones(value Mod 10), ""))
        ElseIf value > 0 Then
            words.Add(Ones(value))
        End If
        Return String.Join(" ", words)
    End Function

End Class
