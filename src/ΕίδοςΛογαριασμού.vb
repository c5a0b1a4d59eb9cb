''' <summary>
''' Three members pinned to explicit integer values 0, 1 and 2, independent of declaration order.
''' </summary>
Public Enum ΕίδοςΛογαριασμού
    Λογαριασμός = 0
    ΕιδικόςΛογαριασμός = 1
    ΛογαριασμόςΕργαζομένου = 2
End Enum
