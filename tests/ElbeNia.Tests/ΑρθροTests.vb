Imports OfficeOpenXml

''' <summary>
''' xUnit builds a new instance for each test, so the constructor gives every test its own output
''' folder, a fresh workbook and the full params files in the program's folder. This overwrites
''' anything that an earlier test, such as the one with missing mappings, changed there.
''' </summary>
Public Class ΑρθροTests

    ''' <summary>
    ''' One unique temp folder holds both the input workbook and the output XML files. Έγγραφα only
    ''' picks up ΑΡΘΡΟ_*.xml, so epsilon.xlsx is never read back as a document.
    ''' </summary>
    Private ReadOnly έξοδος As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString)).FullName
    Private ReadOnly xlsx As String = Path.Combine(έξοδος, "epsilon.xlsx")

    Public Sub New()
        Γράψε("προεπιλογές.xml", New προεπιλογέςClass With {.ΤύποςΠαραστατικού = "ΜΣΘ", .ΣειράΠαραστατικού = "1Λ", .ΤύποςΓραμμής = "5"})
        Γράψε("fADProjectGID.xml", New List(Of fADProjectGID) From {
              New fADProjectGID With {.excel = "P1", .entersoft = "PRJ-1"}, New fADProjectGID With {.excel = "P2", .entersoft = "PRJ-2"}})
        Γράψε("fTradeAccountGID.xml", New List(Of fTradeAccountGID) From {
              New fTradeAccountGID With {.excel = "E1", .entersoft = "TA-1"}, New fTradeAccountGID With {.excel = "E2", .entersoft = "TA-2"}})
        Γράψε("fItemGID_and_fSpecialAccountGID.xml", New List(Of fItemGID_and_fSpecialAccountGID) From {
              New fItemGID_and_fSpecialAccountGID With {.excel = "60.00", .entersoft = "ITEM-60"},
              New fItemGID_and_fSpecialAccountGID With {.excel = "53.00", .entersoft = "SPEC-53", .ΕίδοςΛογαριασμού = ΕίδοςΛογαριασμού.ΕιδικόςΛογαριασμός},
              New fItemGID_and_fSpecialAccountGID With {.excel = "EMP", .ΕίδοςΛογαριασμού = ΕίδοςΛογαριασμού.ΛογαριασμόςΕργαζομένου}})
        ' A header row, five data rows and a totals row. The first test expects three documents,
        ' for E1/P1, E1/P2 and E2/P2. The missing-mappings test asserts that P9 is never reported,
        ' so the ΣΥΝΟΛΑ row must be skipped. "Μισθοί  " keeps its trailing spaces, yet the first
        ' document's reasoning is expected to be "Μισθοί PRJ-1".
        Dim rows = {
            New Object() {"Επώνυμο", "Κέντρο", "Κωδικός", "Εργαζόμενος", "Λογαριασμός", "Όνομα", "Περιγραφή", "Πίστωση", "Χρέωση"},
            New Object() {"Βήτα", "K", "P2", "E2", "60.00", "Μαρία", "Μισθοί", Nothing, 100.25},
            New Object() {"Άλφα", "K", "P1", "E1", "60.00", "Νίκος", "Μισθοί  ", Nothing, 1000},
            New Object() {"Άλφα", "K", "P1", "E1", "53.00", "Νίκος", "ΙΚΑ", 200.5, Nothing},
            New Object() {"Άλφα", "K", "P1", "E1", "EMP", "Νίκος", "Πληρωτέο", 799.5, Nothing},
            New Object() {"Άλφα", "K", "P2", "E1", "60.00", "Νίκος", "Υπερωρίες", Nothing, 50},
            New Object() {"ΣΥΝΟΛΑ", "", "P9", "E9", "99", "", "", 1000, 1000}}
        Using package As New ExcelPackage(New FileInfo(xlsx))
            Dim sheet = package.Workbook.Worksheets.Add("Φύλλο1")
            ' EPPlus cells are 1-based, hence r + 1 and c + 1.
            For r = 0 To rows.Length - 1
                For c = 0 To 8
                    sheet.Cells(r + 1, c + 1).Value = rows(r)(c)
                Next
            Next
            package.Save()
        End Using
    End Sub

    ''' <summary>
    ''' Opens the Αρθρο screen from the menu, points it at the workbook and the output folder, and
    ''' lets the caller alter the screen. It then clicks convert with every dialog answered and
    ''' returns the dialogs' texts, so an empty list means no dialog appeared.
    ''' </summary>
    Private Function Μετατροπή(Optional αλλαγή As Action(Of uc_Form1) = Nothing) As List(Of String)
        Dim screen = CType(Άνοιξε("Αρθρο (xlsx)"), uc_Form1)
        screen.epsilonnetΑρθρο_xlsxButtonEdit.EditValue = xlsx
        screen.entersoftΑρθρο_xlsxButtonEdit.EditValue = έξοδος
        If αλλαγή IsNot Nothing Then αλλαγή(screen)
        Assert.True(screen.μετατροπηXLSxΣεXMLSimpleButton.Enabled)
        Return ΜεΑπαντήσεις(Sub() Κλικ(screen.μετατροπηXLSxΣεXMLSimpleButton))
    End Function

    Private Function Έγγραφα() As List(Of TradeDocumentDS)
        Dim reader As New Xml.Serialization.XmlSerializer(GetType(TradeDocumentDS))
        Return Directory.GetFiles(έξοδος, "ΑΡΘΡΟ_*.xml").Select(Function(f) CType(reader.Deserialize(New StringReader(File.ReadAllText(f))), TradeDocumentDS)).ToList()
    End Function

    <Fact>
    Sub ΈναΆρθροΑνάΕργαζόμενοΚαιΈργο()
        Assert.Empty(Μετατροπή())
        ' Ordering by account then project makes docs(0) the E1/P1 document and docs(2) the E2/P2
        ' document, which holds the 100.25 row.
        Dim docs = Έγγραφα().OrderBy(Function(d) d.ESFIDocumentTrade.FTradeAccountGID & d.ESFIDocumentTrade.FADProjectGID).ToList()
        Assert.Equal({"TA-1PRJ-1", "TA-1PRJ-2", "TA-2PRJ-2"}, docs.Select(Function(d) d.ESFIDocumentTrade.FTradeAccountGID & d.ESFIDocumentTrade.FADProjectGID))
        Dim first = docs(0)
        With first.ESFIDocumentTrade
            Assert.Equal({"ΜΣΘ", "1Λ", Date.Today.ToString("yyyy-MM-dd"), "Μισθοί PRJ-1"}, { .FADDocumentTypeGID, .FADDocumentSeriesGID, .ADRegistrationDate, .ADReasoning})
        End With
        ' The E1/P1 rows are 1000 on 60.00, 200.5 on 53.00 and 799.5 on EMP. Only 60.00 becomes an
        ' item line, with line type 5 from the defaults, and only 53.00 becomes a special-account
        ' line. The employee-account row appears in neither list.
        Assert.Equal({"ITEM-60|5|1000"}, first.ESFILineItems.Select(Function(l) $"{l.FItemGID}|{l.LineType}|{l.TotalValue}"))
        ' Amounts are written as text with a comma decimal, so 200.5 gives "200,5" and 100.25
        ' gives "100,25".
        Assert.Equal({"SPEC-53|200,5"}, first.ESFILineSpecialAccounts.Select(Function(l) $"{l.FSpecialAccountGID}|{l.SpecialAccountValue}"))
        Assert.Equal("100,25", docs(2).ESFILineItems.Single().TotalValue)
        Assert.False(Global.ElbeNia.My.MyProject.Forms.xf_main.SplashScreenManager1.IsSplashFormVisible)
        ' After a successful run, the workbook's path is expected to be saved in the defaults
        ' file.
        Assert.Equal(xlsx, New προεπιλογέςClass().φέρε().ΑρχείοXLSx_ΑρθροEpsilon)
    End Sub

    <Fact>
    Sub ΧωρίςΑντιστοιχίσειςΤαΛάθηΦαίνονταιΌλαΚαιΔενΓράφεταιΤίποτα()
        Γράψε("fADProjectGID.xml", New List(Of fADProjectGID) From {New fADProjectGID With {.excel = "P1", .entersoft = "PRJ-1"}})
        Γράψε("fItemGID_and_fSpecialAccountGID.xml", New List(Of fItemGID_and_fSpecialAccountGID))
        ' P2 is no longer mapped, and the item mappings are empty, so 60.00 and 53.00 are unknown
        ' too. All of these must come in one dialog, and no file may be written.
        Dim said = Μετατροπή()
        Dim errors = Assert.Single(said)
        Assert.Contains("Δεν βρέθηκε 'P2' στις αντιστοιχίσεις των <Έργων>", errors)
        Assert.Contains("Δεν βρέθηκε '60.00' στις αντιστοιχίσεις των <Κωδικών οντοτήτων>", errors)
        Assert.Contains("Δεν βρέθηκε '53.00' στις αντιστοιχίσεις των <Κωδικών οντοτήτων>", errors)
        Assert.DoesNotContain("P9", errors)
        Assert.Empty(Έγγραφα())
    End Sub

    <Fact>
    Sub ΠοσόΠουΔενΕίναιΑριθμόςΑπορρίπτειΤοΑρχείο()
        Using package As New ExcelPackage(New FileInfo(xlsx))
            ' Row 4, column 8 is the credit of Άλφα's 53.00 row. A single non-numeric amount must
            ' stop the whole file, not just that row.
            package.Workbook.Worksheets(0).Cells(4, 8).Value = "διακόσια"
            package.Save()
        End Using
        Assert.Contains("FormatException", Assert.Single(Μετατροπή()))
        Assert.Empty(Έγγραφα())
    End Sub

    <Fact>
    Sub ΑνΛείπειΟΦάκελοςΤοΛάθοςΦαίνεταιΚαιΗΑναμονήΚλείνει()
        ' The output folder does not exist, so the failure must come up as one dialog and the wait
        ' form must still close.
        Dim said = Μετατροπή(Sub(screen) screen.entersoftΑρθρο_xlsxButtonEdit.EditValue = Path.Combine(έξοδος, "λείπει"))
        Assert.Contains("DirectoryNotFoundException", Assert.Single(said))
        Assert.False(Global.ElbeNia.My.MyProject.Forms.xf_main.SplashScreenManager1.IsSplashFormVisible)
    End Sub

    <Fact>
    Sub ΚενόςΤύποςΠαραστατικούΖητείταιΚαιΣταματά()
        ' An empty document type is caught before conversion: one prompt and no files.
        Dim said = Μετατροπή(Sub(screen) screen.τυποςΠαρTextEdit.EditValue = "")
        Assert.Contains("Συμπληρώστε τύπο παραστατικού", Assert.Single(said))
        Assert.Empty(Έγγραφα())
    End Sub

End Class
