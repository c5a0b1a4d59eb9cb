''' <summary>
''' Holds the values of one liquidity-account document line as plain auto-implemented string
''' properties, with no logic, defaults or validation. Numeric-looking values such as
''' LiquidityValue, CurrencyRate and DeductionValue are stored as text, so any parsing, formatting
''' or culture handling is left to the code that fills or reads them. UDFValue1 through UDFValue5
''' are five independent slots.
''' </summary>
Public Class ESFILineLiquidityAccount

    Public Property DocumentLineNumber As String
    Public Property LineType As String
    Public Property FLiquidityAccountGID As String
    Public Property LineKind As String
    Public Property Reasoning As String
    Public Property LiquidityValue As String
    Public Property CurrencyRate As String
    Public Property CurrencyValue As String
    Public Property UDFValue1 As String
    Public Property UDFValue2 As String
    Public Property UDFValue3 As String
    Public Property UDFValue4 As String
    Public Property UDFValue5 As String
    Public Property FCurrencyCode As String
    Public Property DeductionValue As String
    Public Property CurrencyDeductionValue As String
    Public Property LinePaymentMethodTermGIDCheckEnabled As String
    Public Property CurrencyReversedRate As String
    Public Property FCompanyCode As String
    Public Property MatchingSign As String
    Public Property ConcernsCard As String

End Class
