''' <summary>
''' Holds the program's default settings and stores them as params\προεπιλογές.xml beside the
''' executable, using XmlSerializer on this same class so every public property becomes an XML
''' element. φέρεΉΝέες is the simplest loader: it calls φέρε, which returns Nothing when the file is
''' missing or unreadable, and falls back to a fresh empty instance. φέρεΑπόΑρχείοXML instead
''' overwrites the caller's variable in place, and ΑποθηκευσεΣεΑρχείο writes an instance back to the
''' same path. Read failures are shown in a message box, while write failures reach the caller.
''' </summary>
Public Class προεπιλογέςClass
    Public Property ΤύποςΠαραστατικού As String
    Public Property ΣειράΠαραστατικού As String
    Public Property ΤύποςΓραμμής As String
    Public Property ΑρχείοXLSx_ΑρθροEpsilon As String
    Public Property ΑρχείοXML_ΑρθροEntersoft As String
    Public Property _Layout As String
    Public Property ΑρχείοCSV_ΠληρωμέςEpsilon As String
    Public Property ΑρχείοXML_ΠληρωμέςEntersoft As String
    Public Property Version As String
    Public Property FADDocumentTypeGID As String
    Public Property FADDocumentSeriesGID As String
    Public Property ADReasoning As String
    Public Property DocumentLineNumber As String
    Public Property LineType As String
    Public Property LineKind As String
    ''' <summary>
    ''' The only numeric property, so the stored XML must hold a valid decimal here or
    ''' deserialization of the whole file fails.
    ''' </summary>
    Public Property CurrencyRate As Decimal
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
    Public Property _LayoutΑρθρου As String
    Public Property _LayoutΠληρωμών As String
    Public Property _ΛογαριασμόςΤαμείουGUID As List(Of fLiquidityAccountGID)

    ''' <summary>
    ''' ByRef lets the caller's variable be replaced; if the file is absent the StreamReader throws,
    ''' the error is shown, and προ keeps its previous value.
    ''' </summary>
    Sub φέρεΑπόΑρχείοXML(ByRef προ As προεπιλογέςClass)
        Try
            Dim xmlFile As String
            xmlFile = My.Application.Info.DirectoryPath & "\params\προεπιλογές.xml"
            Dim reader As System.Xml.Serialization.XmlSerializer
            reader = New System.Xml.Serialization.XmlSerializer(GetType(προεπιλογέςClass))
            Using file As New System.IO.StreamReader(xmlFile)
                προ = DirectCast(reader.Deserialize(file), προεπιλογέςClass)
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The stored defaults, or new empty ones when none are stored.
    ''' </summary>
    Shared Function φέρεΉΝέες() As προεπιλογέςClass
        ' The two-argument If returns the first value unless it is Nothing, so a missing or
        ' corrupt file yields a new instance.
        Return If(New προεπιλογέςClass().φέρε, New προεπιλογέςClass)
    End Function
    Function φέρε() As προεπιλογέςClass
        Try
            Dim xmlFile As String
            xmlFile = My.Application.Info.DirectoryPath & "\params\προεπιλογές.xml"
            If System.IO.File.Exists(xmlFile) Then
                Dim reader As System.Xml.Serialization.XmlSerializer
                reader = New System.Xml.Serialization.XmlSerializer(GetType(προεπιλογέςClass))
                Using file As New System.IO.StreamReader(xmlFile)
                    φέρε = DirectCast(reader.Deserialize(file), προεπιλογέςClass)
                End Using
            Else
                φέρε = Nothing
            End If
        Catch ex As Exception
            ' After an exception the return value was never assigned, so the function returns
            ' Nothing.
            MsgBox(ex.ToString)
        End Try
    End Function

    Sub ΑποθηκευσεΣεΑρχείο(ByRef προ As προεπιλογέςClass)
        Dim xmlFile As String
        xmlFile = My.Application.Info.DirectoryPath & "\params\προεπιλογές.xml"
        Dim writer As System.Xml.Serialization.XmlSerializer
        writer = New System.Xml.Serialization.XmlSerializer(GetType(προεπιλογέςClass))
        ' StreamWriter replaces any existing file, and the params folder must already exist;
        ' errors here are not caught.
        Using file As New System.IO.StreamWriter(xmlFile)
            writer.Serialize(file, προ)
        End Using
    End Sub
End Class
