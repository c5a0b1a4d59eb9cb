''' <summary>
''' Editable grid over the fItemGID_and_fSpecialAccountGID list, kept in
''' params\fItemGID_and_fSpecialAccountGID.xml.
''' </summary>
Public Class uc_fItemGID_and_fSpecialAccountGID
    Inherits uc_αντιστοιχίσεις(Of fItemGID_and_fSpecialAccountGID)

    Public Sub New()
        MyBase.New("fItemGID_and_fSpecialAccountGID.xml")
    End Sub

End Class
