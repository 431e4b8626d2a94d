''' <summary>
''' The names ToWord writes for one currency. Forms keep a list of these in the fixed order USD,
''' LBP, AED, QR and pick one by position.
''' </summary>
Public Class CurrencyInfo

    Public Enum Currencies
        USD
        LBP
        AED
        QR
    End Enum

    Public ReadOnly Property Currency As Currencies
    Public ReadOnly Property EnglishCurrencyName As String
    Public ReadOnly Property EnglishPluralCurrencyName As String
    Public ReadOnly Property EnglishCurrencyPartName As String
    Public ReadOnly Property EnglishPluralCurrencyPartName As String
    ''' <summary>
    ''' Digits of the fractional part: 2 means the part is a hundredth of the unit.
    ''' </summary>
    Public ReadOnly Property PartPrecision As Integer = 2

    Public Sub New(currency As Currencies)
        Me.Currency = currency
        Select Case currency
            Case Currencies.USD
                EnglishCurrencyName = "Dollar"
                EnglishPluralCurrencyName = "Dollars"
                EnglishCurrencyPartName = "Cent"
                EnglishPluralCurrencyPartName = "Cents"
            Case Currencies.LBP
                EnglishCurrencyName = "Lebanese Lira"
                EnglishPluralCurrencyName = "Lebanese Lira"
                EnglishCurrencyPartName = "Piastre"
                EnglishPluralCurrencyPartName = "Piastres"
            Case Currencies.AED
                EnglishCurrencyName = "Dirham"
                EnglishPluralCurrencyName = "Dirhams"
                EnglishCurrencyPartName = "Fils"
                EnglishPluralCurrencyPartName = "Fils"
            Case Currencies.QR
                EnglishCurrencyName = "Riyal"
                EnglishPluralCurrencyName = "Riyals"
                EnglishCurrencyPartName = "Dirham"
                EnglishPluralCurrencyPartName = "Dirhams"
        End Select
    End Sub

End Class
