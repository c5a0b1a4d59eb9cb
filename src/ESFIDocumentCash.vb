''' <summary>
''' Holds a cash document's header values as plain strings, with no validation or conversion.
''' </summary>
Public Class ESFIDocumentCash

    Public Property Version As String
    Public Property FADDocumentTypeGID As String
    Public Property FADDocumentSeriesGID As String
    Public Property FTradeAccountGID As String
    Public Property ADRegistrationDate As String
    Public Property ADReasoning As String

End Class
