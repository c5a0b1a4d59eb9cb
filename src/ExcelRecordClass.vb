''' <summary>
''' Plain record of seven String properties and two Decimal amounts, Πίστωση and Χρέωση, with no
''' logic, so any parsing or validation of a row happens outside it.
''' </summary>
Public Class ExcelRecordClass
    Public Property ΕπώνυμοΕργαζόμενου As String
    Public Property ΚέντροΚόστους As String
    Public Property Κωδικός As String
    Public Property ΚωδικόςΕργαζόμενου As String
    Public Property Λογαριασμός As String
    Public Property ΌνομαΕργαζόμενου As String
    Public Property ΠεριγραφήΛογαριασμού As String
    Public Property Πίστωση As Decimal
    Public Property Χρέωση As Decimal
End Class
