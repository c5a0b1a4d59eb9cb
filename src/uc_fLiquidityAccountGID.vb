''' <summary>
''' The cash accounts are the defaults' _ΛογαριασμόςΤαμείουGUID list; saving it keeps the other
''' defaults as they are.
''' </summary>
Public Class uc_fLiquidityAccountGID
    Inherits uc_αντιστοιχίσεις(Of fLiquidityAccountGID)

    Public Sub New()
        MyBase.New("προεπιλογές.xml")
    End Sub

    Protected Overrides Function φέρε() As List(Of fLiquidityAccountGID)
        Return If(προεπιλογέςClass.φέρεΉΝέες()._ΛογαριασμόςΤαμείουGUID, New List(Of fLiquidityAccountGID))
    End Function

    Protected Overrides Sub αποθήκευσε(ByVal items As List(Of fLiquidityAccountGID))
        Dim προ As προεπιλογέςClass = προεπιλογέςClass.φέρεΉΝέες()
        προ._ΛογαριασμόςΤαμείουGUID = items
        προ.ΑποθηκευσεΣεΑρχείο(προ)
    End Sub

End Class
