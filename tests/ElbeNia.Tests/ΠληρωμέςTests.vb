''' <summary>
''' Checks the payments conversion from start to end, going by what it produces rather than how it
''' works. The constructor writes the default settings and the trade-account mappings, then a
''' semicolon-separated CSV with a header and two payees. Μετατροπή fills the screen's inputs and
''' clicks convert, and the tests treat its returned list as the messages shown, where an empty list
''' means success. Έγγραφα then reads back every ΠΛΗΡΩΜΗ_*.xml file written to the output folder as
''' a CashDocument. One test checks each generated field, and the other checks that unmapped codes
''' produce errors and no files.
''' </summary>
Public Class ΠληρωμέςTests

    ''' <summary>
    ''' The folder name is a new Guid, and xUnit builds a new instance for each test, so no test
    ''' ever sees another test's output files.
    ''' </summary>
    Private ReadOnly έξοδος As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString)).FullName
    Private ReadOnly csv As String = Path.Combine(έξοδος, "πληρωμές.csv")

    Public Sub New()
        Γράψε("προεπιλογές.xml", New προεπιλογέςClass With {.Version = "2", .ADReasoning = "Πληρωμή μισθοδοσίας", .DocumentLineNumber = "1",
              .LineType = "0", .LineKind = "1", .CurrencyRate = 1.5D, .FCurrencyCode = "EUR", .MatchingSign = "-1", .ConcernsCard = "0",
              ._ΛογαριασμόςΤαμείουGUID = New List(Of fLiquidityAccountGID) From {New fLiquidityAccountGID With {.excel = "38.00", .entersoft = "LA-38"}}})
        Γράψε("fTradeAccountGID.xml", New List(Of fTradeAccountGID) From {
              New fTradeAccountGID With {.excel = "E1", .csv = "001", .entersoft = "TA-1"}, New fTradeAccountGID With {.excel = "E2", .csv = "002", .entersoft = "TA-2"}})
        ' The two amounts use different decimal marks, 1200,50 with a comma and 80.25 with a dot.
        ' Both rows point to liquidity account 38.00, which the defaults map to LA-38.
        File.WriteAllText(csv, "Κωδικός;Επώνυμο;Όνομα;Ποσό;Λογαριασμός" & vbCrLf & "001;Άλφα;Νίκος;1200,50;38.00" & vbCrLf & "002;Βήτα;Μαρία;80.25;38.00" & vbCrLf, Text.Encoding.UTF8)
    End Sub

    Private Function Μετατροπή() As List(Of String)
        Dim screen = CType(Άνοιξε("Πληρωμές (csv)"), uc_Form2)
        screen.epsilonnetΠληρωμές_csvButtonEdit.EditValue = csv
        screen.entersoftΠληρωμές_xmlButtonEdit.EditValue = έξοδος
        screen.τυποςΠαρTextEdit.EditValue = "ΠΛΗ"
        screen.σειραTextEdit.EditValue = "Α"
        Return ΜεΑπαντήσεις(Sub() Κλικ(screen.μετατροπηCSVΣεXMLSimpleButton))
    End Function

    Private Function Έγγραφα() As List(Of CashDocument)
        Dim reader As New Xml.Serialization.XmlSerializer(GetType(CashDocument))
        Return Directory.GetFiles(έξοδος, "ΠΛΗΡΩΜΗ_*.xml").Select(Function(f) CType(reader.Deserialize(New StringReader(File.ReadAllText(f))), CashDocument)).ToList()
    End Function

    <Fact>
    Sub ΈναΧρηματικόΈγγραφοΑνάΠληρωμή()
        Assert.Empty(Μετατροπή())
        ' Directory.GetFiles gives no guaranteed order, so the documents are sorted by trade
        ' account before being checked by index.
        Dim docs = Έγγραφα().OrderBy(Function(d) d.ESFIDocumentCash.FTradeAccountGID).ToList()
        Assert.Equal({"TA-1", "TA-2"}, docs.Select(Function(d) d.ESFIDocumentCash.FTradeAccountGID))
        With docs(0).ESFIDocumentCash
            Assert.Equal({"2", "ΠΛΗ", "Α", Date.Today.ToString("yyyy-MM-dd"), "Πληρωμή μισθοδοσίας"}, { .Version, .FADDocumentTypeGID, .FADDocumentSeriesGID, .ADRegistrationDate, .ADReasoning})
        End With
        With docs(0).ESFILineLiquidityAccounts.Single()
            ' CurrencyValue is LiquidityValue times CurrencyRate, 1200,5 × 1,5 = 1800,75. The
            ' amount is written with a comma and its trailing zero is dropped.
            Assert.Equal({"LA-38", "Άλφα Νίκος", "1200,5", "1,5", "1800,75", "1", "0", "1", "EUR", "-1", "0"},
                         { .FLiquidityAccountGID, .Reasoning, .LiquidityValue, .CurrencyRate, .CurrencyValue, .DocumentLineNumber, .LineType, .LineKind, .FCurrencyCode, .MatchingSign, .ConcernsCard})
        End With
        ' The dot-decimal input 80.25 comes out as 80,25, the same format as the comma input.
        Assert.Equal("80,25", docs(1).ESFILineLiquidityAccounts.Single().LiquidityValue)
        Assert.False(Global.ElbeNia.My.MyProject.Forms.xf_main.SplashScreenManager1.IsSplashFormVisible)
        ' After the conversion, the chosen CSV path has been stored in the saved defaults.
        Assert.Equal(csv, New προεπιλογέςClass().φέρε().ΑρχείοCSV_ΠληρωμέςEpsilon)
    End Sub

    <Fact>
    Sub ΧωρίςΑντιστοιχίσειςΤαΛάθηΦαίνονταιΌλαΚαιΔενΓράφεταιΤίποτα()
        File.AppendAllText(csv, "009;Γάμμα;Ελένη;10;99.00" & vbCrLf)
        ' Row 009 has neither a trade nor a liquidity mapping, and both failures come back
        ' together in a single message.
        Dim errors = Assert.Single(Μετατροπή())
        Assert.Contains("Δεν βρέθηκε '009' στις αντιστοιχίσεις των <Εμπορικών λογαριασμών>", errors)
        Assert.Contains("Δεν βρέθηκε '99.00' στις αντιστοιχίσεις των <Χρηματικών λογαριασμών>", errors)
        ' One bad row stops any document from being written, including for the two valid rows.
        Assert.Empty(Έγγραφα())
    End Sub

End Class
