''' <summary>
''' Editable grid over the fTradeAccountGID list, loaded from and saved to
''' params\fTradeAccountGID.xml.
''' </summary>
Public Class uc_fTradeAccountGID
    Inherits uc_αντιστοιχίσεις(Of fTradeAccountGID)

    Public Sub New()
        MyBase.New("fTradeAccountGID.xml")
    End Sub

End Class
