''' <summary>
''' Defines types shaped for XmlSerializer, plus lookup pairs keyed by excel and entersoft values.
''' TradeDocumentDS and CashDocument each combine one header object with line lists, and the
''' XmlArray/XmlArrayItem attributes make each list serialize as a wrapper element holding one named
''' child element per entry. Every header and line value is a String, so dates and amounts must
''' already be text before serialization. Each mapping class holds one pair, an excel value and its
''' entersoft counterpart, and fTradeAccountGID adds a csv value.
''' </summary>
Public Class TradeDocumentDS
    <Xml.Serialization.XmlElement("ESFIDocumentTrade")>
    Public Property ESFIDocumentTrade() As ESFIDocumentTrade
    <Xml.Serialization.XmlArray("ESFILineItems")>
    <Xml.Serialization.XmlArrayItem("ESFILineItem")>
    Public Property ESFILineItems() As List(Of ESFILineItem)
    <Xml.Serialization.XmlArray("ESFILineSpecialAccounts")>
    <Xml.Serialization.XmlArrayItem("ESFILineSpecialAccount")>
    Public Property ESFILineSpecialAccounts() As List(Of ESFILineSpecialAccount)
End Class

''' <summary>
''' Root of the serialized cash document: one header plus the list of liquidity-account lines.
''' </summary>
Public Class CashDocument
    <Xml.Serialization.XmlElement("ESFIDocumentCash")>
    Public Property ESFIDocumentCash() As ESFIDocumentCash
    <Xml.Serialization.XmlArray("ESFILineLiquidityAccounts")>
    <Xml.Serialization.XmlArrayItem("ESFILineLiquidityAccount")>
    Public Property ESFILineLiquidityAccounts() As List(Of ESFILineLiquidityAccount)
End Class

Public Class ESFIDocumentTrade
    Public Property FADDocumentTypeGID As String
    Public Property FADDocumentSeriesGID As String
    Public Property FTradeAccountGID As String
    Public Property ADRegistrationDate As String
    Public Property ADReasoning As String
    Public Property FADProjectGID As String
End Class

Public Class ESFILineItem
    Public Property FItemGID As String
    Public Property LineType As String
    ''' <summary>
    ''' Like the other line values this is a String, so the number format written to the XML is
    ''' whatever text the caller puts here.
    ''' </summary>
    Public Property TotalValue As String
End Class

Public Class ESFILineSpecialAccount
    Public Property FSpecialAccountGID As String
    Public Property SpecialAccountValue As String
End Class
Public Class fADProjectGID
    Public Property excel As String
    Public Property entersoft As String
End Class
Public Class fTradeAccountGID
    Public Property excel As String
    Public Property csv As String
    Public Property entersoft As String
End Class
Public Class fLiquidityAccountGID
    Public Property excel As String
    Public Property entersoft As String
End Class
Public Class fItemGID_and_fSpecialAccountGID
    Public Property excel As String
    Public Property entersoft As String
    Public Property ΕίδοςΛογαριασμού As ΕίδοςΛογαριασμού
End Class
