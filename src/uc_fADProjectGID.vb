''' <summary>
''' Editable grid over the fADProjectGID list, loaded from and saved to params\fADProjectGID.xml.
''' </summary>
Public Class uc_fADProjectGID
    Inherits uc_αντιστοιχίσεις(Of fADProjectGID)

    Public Sub New()
        MyBase.New("fADProjectGID.xml")
    End Sub

End Class
