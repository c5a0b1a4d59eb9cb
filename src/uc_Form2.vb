Imports System.IO

''' <summary>
''' The payments' counterpart of uc_Form1: an Epsilon payments csv becomes one Entersoft cash
''' document per row.
''' </summary>
Public Class uc_Form2

    ''' <summary>
    ''' Stored defaults fill the fields, and a new empty defaults object is used when none can be
    ''' loaded. The date always starts as today and is not stored.
    ''' </summary>
    Public Sub New()
        ' InitializeComponent must come first, because it creates the editors that the following
        ' lines fill.
        Me.InitializeComponent()
        Dim προ As προεπιλογέςClass = προεπιλογέςClass.φέρεΉΝέες()
        epsilonnetΠληρωμές_csvButtonEdit.EditValue = προ.ΑρχείοCSV_ΠληρωμέςEpsilon
        entersoftΠληρωμές_xmlButtonEdit.EditValue = προ.ΑρχείοXML_ΠληρωμέςEntersoft
        τυποςΠαρTextEdit.EditValue = προ.FADDocumentTypeGID
        σειραTextEdit.EditValue = προ.FADDocumentSeriesGID
        ΗμερομηνίαDateEdit.EditValue = Date.Today
    End Sub

    ''' <summary>
    ''' Runs the whole export: it checks the csv exists, reads and shows it, validates, writes one
    ''' xml file per record, opens the folder and saves the current fields as defaults. Any
    ''' exception closes the wait form and is shown in full.
    ''' </summary>
    Private Sub μετατροπηCSVΣεXMLSimpleButton_Click(sender As Object, e As EventArgs) Handles μετατροπηCSVΣεXMLSimpleButton.Click
        Try
            MemoEdit2.EditValue = ""
            ' An empty editor becomes an empty string here, which File.Exists reports as missing,
            ' so the message shows empty quotes.
            Dim inputFN As String = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(epsilonnetΠληρωμές_csvButtonEdit.EditValue, "")
            If Not System.IO.File.Exists(inputFN) Then
                MessageBox.Show($"Το αρχείο '{inputFN}' δεν υπάρχει")
                Return
            End If
            Dim recs As List(Of ExcelRecordClass) = διαβασεCSV_καιΚάνε_ListOfExcelRecordClass(inputFN)
            ' The grid is filled before validation, so the read rows stay visible while the listed
            ' problems are fixed.
            CSVGridControl.DataSource = recs
            If Not ελεγχοςΕλλείψεωνΟΚ(recs) Then Return

            ' The list holds one xml text per record, in the csv's line order.
            Dim output As List(Of String) = μετέτρεψε_EpsilonCSV_Σε_EntersoftXML(recs)
            For i As Integer = 0 To output.Count - 1
                ' The counter starts at 0, so three files show 0/3, 1/3 and 2/3.
                xf_main.spl_δειξε($"Δημιουργεία XML...{i}/{output.Count}", output.Count - 1, 0, i, True)
                ' A new Guid in each name keeps files from replacing each other or earlier exports
                ' in the same folder.
                Dim αρχείοXML As String = System.IO.Path.Combine(entersoftΠληρωμές_xmlButtonEdit.EditValue.ToString, $"ΠΛΗΡΩΜΗ_{Guid.NewGuid()}.xml")
                ' Passing False means a file of the same name would be replaced, not appended to;
                ' WriteAllText without an encoding writes UTF-8.
                My.Computer.FileSystem.WriteAllText(αρχείοXML, output(i), False)
                MemoEdit2.EditValue &= output(i) & vbCrLf & "-----------------------------------------------------------------------------------" & vbCrLf
            Next
            ' The wait form is closed here on success and in the Catch on failure.
            xf_main.spl_κλεισε()
            ' An empty csv writes nothing and opens no folder, but the defaults are still saved.
            If output.Count > 0 Then
                ανοιγμαΦακέλουSimpleButton_Click(Nothing, Nothing)
            End If

            αποθήκευσηΠροεπιλογών()
        Catch ex As Exception
            xf_main.spl_κλεισε()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' UTF-8 text, fields separated by ';', the first line a header. Columns by position: employee
    ''' code, surname, name, amount ('.' or ',' as decimal mark), payment account code. Blank lines
    ''' are skipped.
    ''' </summary>
    Public Function διαβασεCSV_καιΚάνε_ListOfExcelRecordClass(filePath As String) As List(Of ExcelRecordClass)
        Dim data As New List(Of ExcelRecordClass)()
        ' Skip(1) drops the header; the whole file is read into memory before any line is parsed.
        For Each line As String In System.IO.File.ReadAllLines(filePath, System.Text.Encoding.UTF8).Skip(1)
            If line.Trim = String.Empty Then Continue For
            ' No quoting is handled, so every ';' starts a new field; a line with fewer than five
            ' fields throws IndexOutOfRangeException, which reaches the click handler's message
            ' box.
            Dim f As String() = line.Split(";"c)
            ' Χρέωση goes through φερεΑριθμόDouble, so '12,5' and '12.5' both give 12.5 and
            ' unreadable text gives 0 instead of an error; the Double is then converted to
            ' Decimal.
            data.Add(New ExcelRecordClass With {
                .ΚωδικόςΕργαζόμενου = f(0).Trim,
                .ΕπώνυμοΕργαζόμενου = f(1).Trim,
                .ΌνομαΕργαζόμενου = f(2).Trim,
                .Χρέωση = CDec(My.MiveRa.πινακακια.mdl_πινακακια.φερεΑριθμόDouble(f(3).Trim)),
                .Λογαριασμός = f(4).Trim})
        Next
        Return data
    End Function

    ''' <summary>
    ''' Every missing field and mapping is listed in one dialog, and nothing is written then.
    ''' </summary>
    Private Function ελεγχοςΕλλείψεωνΟΚ(γραμμές As List(Of ExcelRecordClass)) As Boolean
        Dim s As String = String.Empty
        If My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(τυποςΠαρTextEdit.EditValue) = String.Empty Then s &= "Συμπληρώστε τύπο παραστατικού" & vbCrLf
        If My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(σειραTextEdit.EditValue) = String.Empty Then s &= "Συμπληρώστε σειρά παραστατικού" & vbCrLf
        If ΗμερομηνίαDateEdit.EditValue Is Nothing Then s &= "Συμπληρώστε ημερομηνία" & vbCrLf
        ' Each record is checked against both mappings, so a code missing on three rows is listed
        ' three times.
        For i As Integer = 0 To γραμμές.Count - 1
            If φερεFTradeAccountGID(γραμμές(i).ΚωδικόςΕργαζόμενου) = String.Empty Then
                s &= $"Δεν βρέθηκε '{γραμμές(i).ΚωδικόςΕργαζόμενου}' στις αντιστοιχίσεις των <Εμπορικών λογαριασμών>" & vbCrLf
            End If
            If φερεFLiquidityAccountGID(γραμμές(i).Λογαριασμός) = String.Empty Then
                s &= $"Δεν βρέθηκε '{γραμμές(i).Λογαριασμός}' στις αντιστοιχίσεις των <Χρηματικών λογαριασμών>" & vbCrLf
            End If
        Next
        If s <> String.Empty Then
            Using d As New xf_dialog(True, True)
                d.Text = "Λάθη:"
                d.MemoEdit1.EditValue = "Η διαδικασία δεν μπορεί να συνεχίσει. Πρέπει να επιλυθούν τα παρακάτω:" & vbCrLf & vbCrLf & s
                d.ακυροSimpleButton.Visible = False
                d.ShowDialog()
            End Using
            ' False makes the click handler return before any xml is built.
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Each record becomes one CashDocument built from the stored defaults, the form's type, series
    ''' and date, and the two mapped accounts; the serializer is created once and reused for every
    ''' record.
    ''' </summary>
    Private Function μετέτρεψε_EpsilonCSV_Σε_EntersoftXML(Γραμμές As List(Of ExcelRecordClass)) As List(Of String)
        Dim result As New List(Of String)
        ' Defaults are loaded once for the whole batch, so all documents share the same values.
        Dim προ As προεπιλογέςClass = προεπιλογέςClass.φέρεΉΝέες()
        Dim serializer As New Xml.Serialization.XmlSerializer(GetType(CashDocument))
        For Each γραμμή As ExcelRecordClass In Γραμμές
            ' Only FTradeAccountGID differs between documents here; the date is written as
            ' yyyy-MM-dd, so month 3 and day 5 appear as 03 and 05.
            Dim esfi As New ESFIDocumentCash With {
                .Version = προ.Version,
                .FADDocumentTypeGID = τυποςΠαρTextEdit.EditValue.ToString,
                .FADDocumentSeriesGID = σειραTextEdit.EditValue.ToString,
                .FTradeAccountGID = φερεFTradeAccountGID(γραμμή.ΚωδικόςΕργαζόμενου),
                .ADRegistrationDate = Convert.ToDateTime(ΗμερομηνίαDateEdit.EditValue).ToString("yyyy-MM-dd"),
                .ADReasoning = προ.ADReasoning
            }
            ' Values are written as uc_Form1 writes them, with ',' as the decimal mark.
            Dim line As New ESFILineLiquidityAccount With {
                .DocumentLineNumber = προ.DocumentLineNumber,
                .LineType = προ.LineType,
                .FLiquidityAccountGID = φερεFLiquidityAccountGID(γραμμή.Λογαριασμός),
                .LineKind = προ.LineKind,
                .Reasoning = $"{γραμμή.ΕπώνυμοΕργαζόμενου} {γραμμή.ΌνομαΕργαζόμενου}",
                .LiquidityValue = Convert.ToString(γραμμή.Χρέωση).Replace(".", ","),
                .CurrencyRate = Convert.ToString(προ.CurrencyRate).Replace(".", ","),
                .CurrencyValue = Convert.ToString(γραμμή.Χρέωση * προ.CurrencyRate).Replace(".", ","),
                .UDFValue1 = προ.UDFValue1,
                .UDFValue2 = προ.UDFValue2,
                .UDFValue3 = προ.UDFValue3,
                .UDFValue4 = προ.UDFValue4,
                .UDFValue5 = προ.UDFValue5,
                .FCurrencyCode = προ.FCurrencyCode,
                .DeductionValue = προ.DeductionValue,
                .CurrencyDeductionValue = προ.CurrencyDeductionValue,
                .LinePaymentMethodTermGIDCheckEnabled = προ.LinePaymentMethodTermGIDCheckEnabled,
                .CurrencyReversedRate = προ.CurrencyReversedRate,
                .FCompanyCode = προ.FCompanyCode,
                .MatchingSign = προ.MatchingSign,
                .ConcernsCard = προ.ConcernsCard
            }
            ' Each document carries exactly one liquidity line, so one csv row always gives one
            ' xml file.
            Dim cash As New CashDocument With {
                .ESFIDocumentCash = esfi,
                .ESFILineLiquidityAccounts = New List(Of ESFILineLiquidityAccount) From {line}
            }
            ' Serializing into a StringWriter gives the xml as text, with a declaration naming
            ' utf-16, the StringWriter's encoding.
            Using writer As New StringWriter()
                serializer.Serialize(writer, cash)
                result.Add(writer.ToString)
            End Using
        Next
        Return result
    End Function

    ''' <summary>
    ''' The csv's employee code is matched against the csv column of the trade-account mappings;
    ''' an empty string means no match.
    ''' </summary>
    Private Function φερεFTradeAccountGID(csv As String) As String
        ' The mapping file is read again on each call, once per record in validation and again in
        ' conversion; Find returns the first match, so with duplicate csv codes the first entry
        ' wins.
        Dim item As fTradeAccountGID = uc_αντιστοιχίσεις(Of fTradeAccountGID).φέρεΑπόΑρχείο("fTradeAccountGID.xml").Find(Function(x) x.csv = csv)
        Return If(item Is Nothing, String.Empty, item.entersoft)
    End Function

    ''' <summary>
    ''' The payment account code is matched against the excel column of the defaults' cash
    ''' accounts; an empty string means no match.
    ''' </summary>
    Private Function φερεFLiquidityAccountGID(excel As String) As String
        ' The defaults are also reloaded on each call to look up one account.
        Dim accounts As List(Of fLiquidityAccountGID) = προεπιλογέςClass.φέρεΉΝέες()._ΛογαριασμόςΤαμείουGUID
        ' A missing account list is treated as empty, so the lookup gives no match instead of
        ' throwing; with duplicate excel codes the first entry wins.
        Dim item As fLiquidityAccountGID = If(accounts, New List(Of fLiquidityAccountGID)).Find(Function(x) x.excel = excel)
        Return If(item Is Nothing, String.Empty, item.entersoft)
    End Function

    ''' <summary>
    ''' Stores the two paths, type and series. It runs only after the conversion has passed
    ''' validation and found the csv, so type, series and csv path hold values when ToString is
    ''' called.
    ''' </summary>
    Private Sub αποθήκευσηΠροεπιλογών()
        ' Stored defaults are loaded first, so settings not edited on this form keep their values
        ' when written back.
        Dim προ As προεπιλογέςClass = προεπιλογέςClass.φέρεΉΝέες()
        With προ
            .ΑρχείοCSV_ΠληρωμέςEpsilon = epsilonnetΠληρωμές_csvButtonEdit.EditValue.ToString
            .ΑρχείοXML_ΠληρωμέςEntersoft = entersoftΠληρωμές_xmlButtonEdit.EditValue.ToString
            .FADDocumentTypeGID = τυποςΠαρTextEdit.EditValue.ToString
            .FADDocumentSeriesGID = σειραTextEdit.EditValue.ToString
            .ΑποθηκευσεΣεΑρχείο(προ)
        End With
    End Sub

    ''' <summary>
    ''' Starting a folder path opens it in the shell. Errors are ignored, so a bad path does
    ''' nothing.
    ''' </summary>
    Private Sub ανοιγμαΦακέλουSimpleButton_Click(sender As Object, e As EventArgs) Handles ανοιγμαΦακέλουSimpleButton.Click
        Try
            Process.Start(entersoftΠληρωμές_xmlButtonEdit.EditValue.ToString)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub epsilonnetΠληρωμές_csvButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles epsilonnetΠληρωμές_csvButtonEdit.ButtonClick
        Dim openFileDialog1 As New OpenFileDialog With {
            .Filter = "CSV Files|*.csv;*.txt",
            .Title = "Επιλέξτε ένα αρχείο CSV",
            .Multiselect = False
        }
        ' An invalid stored path is ignored, and the dialog opens at its default folder.
        Try
            openFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(epsilonnetΠληρωμές_csvButtonEdit.EditValue.ToString)
        Catch ex As Exception

        End Try
        ' Cancelling leaves the current path unchanged.
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            epsilonnetΠληρωμές_csvButtonEdit.EditValue = openFileDialog1.FileName
        End If
    End Sub

    Private Sub entersoftΠληρωμές_xmlButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles entersoftΠληρωμές_xmlButtonEdit.ButtonClick
        ' The dialog starts at the current folder; an empty editor gives an empty SelectedPath and
        ' the dialog's default start.
        Dim folderBrowserDialog1 As New FolderBrowserDialog With {
            .Description = "Επιλέξτε έναν φάκελο",
            .SelectedPath = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(entersoftΠληρωμές_xmlButtonEdit.EditValue, "")
        }
        If folderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            entersoftΠληρωμές_xmlButtonEdit.EditValue = folderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub κλεισιμοBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles κλεισιμοBarButtonItem.ItemClick
        ' Disposing the control removes it from its host.
        Me.Dispose()
    End Sub

End Class
