' Converts an accounting export worksheet into trade-document XML files inside a user control. The
' constructor fills the editors from saved defaults. The convert button then checks the header
' fields and the input file, reads the rows, sorts them and validates each row against three
' mapping files under params. It then builds one document per group of rows, writes each to its
' own file, and saves the editor values as defaults only after a run that passed validation. The
' lookup methods reread their mapping file on every call and are shared by validation and
' conversion, while the path editors' change handlers switch the convert and open-folder buttons
' on or off.
Imports OfficeOpenXml
Imports System.IO

Public Class uc_Form1

    Public Sub New()
        Me.InitializeComponent()
        ' Saved defaults fill the path and document editors; the date is not among them, so it
        ' starts as today on every construction.
        Dim προ As προεπιλογέςClass = προεπιλογέςClass.φέρεΉΝέες()
        epsilonnetΑρθρο_xlsxButtonEdit.EditValue = προ.ΑρχείοXLSx_ΑρθροEpsilon
        entersoftΑρθρο_xlsxButtonEdit.EditValue = προ.ΑρχείοXML_ΑρθροEntersoft
        τυποςΠαρTextEdit.EditValue = προ.ΤύποςΠαραστατικού
        σειραTextEdit.EditValue = προ.ΣειράΠαραστατικού
        τυποςΓραμμήςTextEdit.EditValue = προ.ΤύποςΓραμμής
        ΗμερομηνίαDateEdit.EditValue = Date.Today
    End Sub

    ''' <summary>
    ''' Runs the whole conversion: header check, file check, read, sort, row validation, XML
    ''' generation, file writing, opening the output folder and finally saving defaults; any
    ''' exception ends in the Catch below.
    ''' </summary>
    Private Sub μετατροπηXLSxΣεXMLSimpleButton_Click(sender As Object, e As EventArgs) Handles μετατροπηXLSxΣεXMLSimpleButton.Click
        Try
            Dim συμπληρώσε As String = String.Empty
            ' Missing header values are collected into one message rather than reported one at a
            ' time; an editor whose EditValue is Nothing makes ToString throw, which lands in the
            ' Catch instead of adding a line.
            If τυποςΠαρTextEdit.EditValue.ToString = String.Empty Then συμπληρώσε += "Συμπληρώστε τύπο παραστατικού" & vbCrLf
            If σειραTextEdit.EditValue.ToString = String.Empty Then συμπληρώσε += "Συμπληρώστε σειρά παραστατικού" & vbCrLf
            If ΗμερομηνίαDateEdit.EditValue Is Nothing Then συμπληρώσε += "Συμπληρώστε ημερομηνία" & vbCrLf
            If τυποςΓραμμήςTextEdit.EditValue.ToString = String.Empty Then συμπληρώσε += "Συμπληρώστε τύπο γραμμής" & vbCrLf
            If συμπληρώσε <> String.Empty Then
                ' Every exit path here, including the Catch, calls spl_κλεισε before its message
                ' box.
                xf_main.spl_κλεισε()
                MessageBox.Show(συμπληρώσε)
                Return
            End If

            ' The memo is cleared so it shows only the XML produced by this run.
            MemoEdit2.EditValue = ""
            Dim inputFN As String = epsilonnetΑρθρο_xlsxButtonEdit.EditValue.ToString
            If Not System.IO.File.Exists(inputFN) Then
                xf_main.spl_κλεισε()
                MessageBox.Show($"Το αρχείο '{inputFN}' δεν υπάρχει")
                Return
            End If
            Dim recs As List(Of ExcelRecordClass) = διαβασεXLSx_καιΚάνε_ListOfExcelRecordClass(inputFN)
            ' Sorting by employee code, then by Κωδικός, places rows that share both values next
            ' to each other; the grouping in μετέτρεψε_EpsilonXLSx_Σε_EntersoftXML compares each
            ' row only with the previous one, so unsorted input would split one document into
            ' several.
            Dim sorted As List(Of ExcelRecordClass) =
                recs.OrderBy(Function(x) x.ΚωδικόςΕργαζόμενου).ThenBy(Function(x) x.Κωδικός).ToList()

            ' The grid shows the sorted list, the same order whose positions ελεγχοςΕλλείψεωνΟΚ
            ' uses in its row numbers.
            XLSxGridControl.DataSource = sorted
            'Έλεγχοι για συμπληρωμένα πεδία
            If Not ελεγχοςΕλλείψεωνΟΚ(sorted) Then Return

            'Γράφει το .XML
            If System.IO.File.Exists(inputFN) Then

                ' Each string in the list is one serialized document; the list can be empty.
                Dim output As List(Of String) = μετέτρεψε_EpsilonXLSx_Σε_EntersoftXML(sorted)

                For i As Integer = 0 To output.Count - 1
                    ' The label counts from 0, so three documents show 0/3, 1/3 and 2/3.
                    xf_main.spl_δειξε($"Δημιουργεία XML...{i}/{output.Count}", output.Count - 1, 0, i, True)
                    ' A fresh GUID per file keeps names distinct within a run and from files left
                    ' by earlier runs in the same folder.
                    Dim αρχείοXML As String = System.IO.Path.Combine(entersoftΑρθρο_xlsxButtonEdit.EditValue.ToString, $"ΑΡΘΡΟ_{Guid.NewGuid()}.xml")
                    My.Computer.FileSystem.WriteAllText(αρχείοXML, output(i), False)
                    MemoEdit2.EditValue &= output(i) & vbCrLf & "-----------------------------------------------------------------------------------" & vbCrLf
                Next
                xf_main.spl_κλεισε()

                ' The output folder is opened only when at least one document was produced.
                If output.Count > 0 Then
                    ανοιγμαΦακέλουSimpleButton_Click(Nothing, Nothing)
                End If
            End If

            αποθήκευσηΠροεπιλογών()
        Catch ex As Exception
            xf_main.spl_κλεισε()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every row has a Κωδικός that maps to a project, an employee code that
    ''' maps to a trade account, and a Λογαριασμός with a usable mapping; all problems of all rows
    ''' are gathered and shown together in one dialog before returning False.
    ''' </summary>
    Private Function ελεγχοςΕλλείψεωνΟΚ(γραμμές As List(Of ExcelRecordClass)) As Boolean
        Try
            Dim s As String = String.Empty

            For i As Integer = 0 To γραμμές.Count - 1
                ' Each lookup below reads and deserializes its params file again, so a list of n
                ' rows costs several file reads per row.
                Dim Κωδικός_fADProjectGID As String = γραμμές(i).Κωδικός
                If Κωδικός_fADProjectGID = String.Empty Then
                    ' i + 1 is the position in the sorted list passed in, which matches the grid
                    ' order, not the worksheet row.
                    s &= $"Στο αρχείο excel στην {i + 1}η γραμμή η στήλη 'Kωδικός' δεν έχει τιμή" & vbCrLf
                End If
                If Κωδικός_fADProjectGID <> String.Empty Then
                    If φερεfADProjectGID(Κωδικός_fADProjectGID) = String.Empty Then
                        s &= $"Δεν βρέθηκε '{Κωδικός_fADProjectGID}' στις αντιστοιχίσεις των <Έργων>" & vbCrLf
                    End If
                End If

                'Find fTradeAccountGID
                Dim Κωδικός_fTradeAccountGID = γραμμές(i).ΚωδικόςΕργαζόμενου
                If Κωδικός_fTradeAccountGID = String.Empty Then
                    s &= $"Στο αρχείο excel στην {i + 1}η γραμμή η στήλη 'ΚωδικόςΕργαζόμενου' δεν έχει τιμή" & vbCrLf
                End If
                If Κωδικός_fTradeAccountGID <> String.Empty Then
                    If φερεFTradeAccountGID(Κωδικός_fTradeAccountGID) = String.Empty Then
                        s &= $"Δεν βρέθηκε '{Κωδικός_fTradeAccountGID}' στις αντιστοιχίσεις των <Εμπορικών λογαριασμών>" & vbCrLf
                    End If
                End If
                'End Find fTradeAccountGID

                'Find fSpecialAccountGID or fItemsGID
                Select Case True
                    ' Only a Case Else branch exists, so its body runs for every row.
                    Case Else
                        Dim Λογαριασμός As String = γραμμές(i).Λογαριασμός
                        If Λογαριασμός = String.Empty Then
                            s &= $"Στο αρχείο excel στην {i + 1}η γραμμή η στήλη 'Λογαριασμός' δεν έχει τιμή" & vbCrLf
                        End If
                        If Λογαριασμός <> String.Empty Then
                            Dim αντιστοίχιση As fItemGID_and_fSpecialAccountGID = ΕύρεσηΕίδουςΛογαριασμού(Λογαριασμός)
                            If αντιστοίχιση IsNot Nothing Then
                                Select Case αντιστοίχιση.ΕίδοςΛογαριασμού
                                    ' For an employee-account mapping the entersoft column is not
                                    ' checked; the row passes if its employee code maps to a trade
                                    ' account, in line with the conversion, which adds no line for
                                    ' such rows.
                                    Case ΕίδοςΛογαριασμού.ΛογαριασμόςΕργαζομένου
                                        If φερεFTradeAccountGID(γραμμές(i).ΚωδικόςΕργαζόμενου) = String.Empty Then
                                            s &= $"Δεν βρέθηκε '{Λογαριασμός}' στις αντιστοιχίσεις των <Εμπορικών λογαριασμών>" & vbCrLf
                                        End If
                                    Case Else
                                        If αντιστοίχιση.entersoft = String.Empty Then
                                            s &= $"Δεν βρέθηκε '{Λογαριασμός}' στις αντιστοιχίσεις των <Κωδικών οντοτήτων>" & vbCrLf
                                        End If
                                End Select
                            Else
                                ' An account with no entry at all in the mapping file gets the
                                ' same message as one whose entersoft value is empty.
                                s &= $"Δεν βρέθηκε '{Λογαριασμός}' στις αντιστοιχίσεις των <Κωδικών οντοτήτων>" & vbCrLf
                            End If
                        End If
                End Select
                'End Find fSpecialAccountGID
            Next
            If s <> String.Empty Then
                ' The cancel button is hidden, so the dialog only reports; the caller stops
                ' whatever the user does.
                Using d As New xf_dialog(True, True)
                    d.Text = "Λάθη:"
                    d.MemoEdit1.EditValue = "Η διαδικασία δεν μπορεί να συνεχίσει. Πρέπει να επιλυθούν τα παρακάτω:" & vbCrLf & vbCrLf
                    d.MemoEdit1.EditValue &= s
                    d.ακυροSimpleButton.Visible = False
                    d.ShowDialog()
                End Using
                Return False
            End If
            Return True
        Catch ex As Exception
            ' A failure during validation, such as a missing params file, counts as not OK, so no
            ' XML is written.
            xf_main.spl_δειξε("", 0, 0, 0, True)
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the stored defaults, overwrites them with the current editor values and writes them
    ''' back; the date is not stored.
    ''' </summary>
    Private Sub αποθήκευσηΠροεπιλογών()
        Dim προ As προεπιλογέςClass = προεπιλογέςClass.φέρεΉΝέες()
        With προ
            .ΑρχείοXLSx_ΑρθροEpsilon = epsilonnetΑρθρο_xlsxButtonEdit.EditValue.ToString
            .ΤύποςΠαραστατικού = τυποςΠαρTextEdit.EditValue.ToString
            .ΣειράΠαραστατικού = σειραTextEdit.EditValue.ToString
            .ΤύποςΓραμμής = τυποςΓραμμήςTextEdit.EditValue.ToString
            .ΑρχείοXML_ΑρθροEntersoft = entersoftΑρθρο_xlsxButtonEdit.EditValue.ToString
            .ΑποθηκευσεΣεΑρχείο(προ)
        End With

    End Sub

    ''' <summary>
    ''' The convert button is enabled only while the chosen path names an existing file; this also
    ''' fires when the dialog below sets EditValue.
    ''' </summary>
    Private Sub epsilonnetΑρθρο_xlsxButtonEdit_EditValueChanged(sender As Object, e As EventArgs) Handles epsilonnetΑρθρο_xlsxButtonEdit.EditValueChanged
        Dim αρχείο As String = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(epsilonnetΑρθρο_xlsxButtonEdit.EditValue, "")
        If System.IO.File.Exists(αρχείο) Then
            μετατροπηXLSxΣεXMLSimpleButton.Enabled = True
        Else
            μετατροπηXLSxΣεXMLSimpleButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the output folder through the shell; any failure is swallowed, so nothing is shown if
    ''' the path is invalid. The conversion also calls it directly with Nothing arguments.
    ''' </summary>
    Private Sub ανοιγμαΦακέλουSimpleButton_Click(sender As Object, e As EventArgs) Handles ανοιγμαΦακέλουSimpleButton.Click
        Try
            Dim φάκελος As String = entersoftΑρθρο_xlsxButtonEdit.EditValue.ToString
            Process.Start(φάκελος)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub entersoftΑρθρο_xlsxButtonEdit_EditValueChanged(sender As Object, e As EventArgs) Handles entersoftΑρθρο_xlsxButtonEdit.EditValueChanged
        Dim φάκελος As String = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(entersoftΑρθρο_xlsxButtonEdit.EditValue, "")
        ' File.Exists is false for a folder path, so the open-folder button's state changes only
        ' when the value names an existing file; otherwise it keeps its current state.
        If System.IO.File.Exists(φάκελος) Then
            Dim γονικόςΦάκελος As String = System.IO.Path.GetDirectoryName(φάκελος)
            If System.IO.Directory.Exists(γονικόςΦάκελος) Then
                ανοιγμαΦακέλουSimpleButton.Enabled = True
            Else
                ανοιγμαΦακέλουSimpleButton.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the first worksheet of the workbook into records, one per data row, in sheet order; on
    ''' any row failure it returns an empty list.
    ''' </summary>
    Public Function διαβασεXLSx_καιΚάνε_ListOfExcelRecordClass(filePath As String) As List(Of ExcelRecordClass)
        Dim data As New List(Of ExcelRecordClass)()

        Dim fileInfo As New System.IO.FileInfo(filePath)


        Using package As New ExcelPackage(fileInfo)
            Dim worksheet As ExcelWorksheet = package.Workbook.Worksheets(0)

            Dim rowCount As Integer = worksheet.Dimension.Rows

            ' Row 1 is skipped as the header, and the loop stops before the last used row; with 10
            ' used rows, rows 2 to 9 give 8 records.
            For row As Integer = 2 To rowCount - 1
                Try
                    ' Columns 1 to 9 map in order to the properties below; Convert.ToDecimal turns
                    ' an empty amount cell (Nothing) into 0, while non-numeric text throws.
                    Dim record As New ExcelRecordClass With {
                            .ΕπώνυμοΕργαζόμενου = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(worksheet.Cells(row, 1).Value, ""),
                            .ΚέντροΚόστους = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(worksheet.Cells(row, 2).Value, ""),
                            .Κωδικός = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(worksheet.Cells(row, 3).Value, ""),
                            .ΚωδικόςΕργαζόμενου = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(worksheet.Cells(row, 4).Value, ""),
                            .Λογαριασμός = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(worksheet.Cells(row, 5).Value, ""),
                            .ΌνομαΕργαζόμενου = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(worksheet.Cells(row, 6).Value, ""),
                            .ΠεριγραφήΛογαριασμού = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(worksheet.Cells(row, 7).Value, ""),
                            .Πίστωση = Convert.ToDecimal(worksheet.Cells(row, 8).Value),
                            .Χρέωση = Convert.ToDecimal(worksheet.Cells(row, 9).Value)}

                    data.Add(record)
                Catch ex As Exception
                    ' A row whose conversion fails is reported and the whole file is refused: no
                    ' rows are returned, so no document is written without that row's amounts.
                    MsgBox(ex.ToString)
                    Return New List(Of ExcelRecordClass)()
                End Try
            Next
        End Using

        Return data
    End Function

    ''' <summary>
    ''' Turns the sorted rows into serialized TradeDocumentDS documents, starting a new one each
    ''' time the pair Κωδικός plus employee code changes. Rows keyed P1E1, P1E1, P2E1, P1E2 give
    ''' three documents: the first two rows form one, serialized when row 3 starts a group; row 3's
    ''' is serialized when row 4 starts; row 4's is serialized after the loop.
    ''' </summary>
    Private Function μετέτρεψε_EpsilonXLSx_Σε_EntersoftXML(ΓραμμέςExcel As List(Of ExcelRecordClass)) As List(Of String)
        Dim result As New List(Of String)
        Dim arthro_entersoft As TradeDocumentDS = Nothing
        Dim esfi As ESFIDocumentTrade = Nothing
        Dim serializer As Xml.Serialization.XmlSerializer
        Dim κλειδίΟμάδας As String = ""
        Dim ksekinisa As Boolean = False
        For Each γραμμή As ExcelRecordClass In ΓραμμέςExcel
            ' The key is the two codes joined as text; validation has already ensured both are
            ' non-empty, so the first row's key always differs from the initial empty key and
            ' starts the first document.
            If κλειδίΟμάδας <> γραμμή.Κωδικός & γραμμή.ΚωδικόςΕργαζόμενου Then
                ' The previous group is complete once the key changes, so it is serialized before
                ' the new document replaces it.
                If κλειδίΟμάδας <> "" Then
                    serializer = New System.Xml.Serialization.XmlSerializer(GetType(TradeDocumentDS))
                    Using writer As New StringWriter()
                        serializer.Serialize(writer, arthro_entersoft)
                        result.Add(writer.ToString)
                    End Using
                End If
                ksekinisa = True
                κλειδίΟμάδας = γραμμή.Κωδικός & γραμμή.ΚωδικόςΕργαζόμενου
            Else
                ' A row continuing the current group only adds its line to the existing document.
                ksekinisa = False
            End If

            If ksekinisa Then
                arthro_entersoft = New TradeDocumentDS
                ' The header comes from the first row of each group, and the document settings are
                ' read from the editors at this moment; ADReasoning is the trimmed account
                ' description, a space, then the mapped project value.
                esfi = New ESFIDocumentTrade() With {
                    .FADDocumentTypeGID = ΦέρεΤύποΠαραστατικού(),
                    .FADDocumentSeriesGID = φέρεΣειράΠαραστατικού(),
                    .FTradeAccountGID = φερεFTradeAccountGID(γραμμή.ΚωδικόςΕργαζόμενου),
                    .ADReasoning = $"{RTrim(γραμμή.ΠεριγραφήΛογαριασμού)} {φερεfADProjectGID(γραμμή.Κωδικός)}",
                    .ADRegistrationDate = φερεΗμερομηνία(),
                    .FADProjectGID = φερεfADProjectGID(γραμμή.Κωδικός)
                }
                arthro_entersoft.ESFIDocumentTrade = esfi
                ' Both line lists start empty so rows can be appended without null checks.
                arthro_entersoft.ESFILineItems = New List(Of ESFILineItem)
                arthro_entersoft.ESFILineSpecialAccounts = New List(Of ESFILineSpecialAccount)
            End If

            Dim αντιστοίχιση As fItemGID_and_fSpecialAccountGID = ΕύρεσηΕίδουςΛογαριασμού(γραμμή.Λογαριασμός)
            If αντιστοίχιση IsNot Nothing Then
                Select Case αντιστοίχιση.ΕίδοςΛογαριασμού
                    Case ΕίδοςΛογαριασμού.Λογαριασμός
                        Dim lineItem = New ESFILineItem With {
                            .FItemGID = αντιστοίχιση.entersoft,
                            .LineType = φέρεΤύποΓραμμής()
                }
                        ' Debit and credit are added into one amount and any dot becomes a comma;
                        ' Χρέωση 120.50 with Πίστωση 0 gives "120.50", written as "120,50".
                        lineItem.TotalValue = Convert.ToString(γραμμή.Χρέωση + γραμμή.Πίστωση).Replace(".", ",")
                        arthro_entersoft.ESFILineItems.Add(lineItem)
                    Case ΕίδοςΛογαριασμού.ΕιδικόςΛογαριασμός
                        Dim lineSpecialAccount = New ESFILineSpecialAccount With {
                        .FSpecialAccountGID = αντιστοίχιση.entersoft
                        }
                        lineSpecialAccount.SpecialAccountValue = Convert.ToString(γραμμή.Χρέωση + γραμμή.Πίστωση).Replace(".", ",")
                        arthro_entersoft.ESFILineSpecialAccounts.Add(lineSpecialAccount)
                    ' Employee-account rows add no line; the employee is already the document's
                    ' trade account.
                    Case ΕίδοςΛογαριασμού.ΛογαριασμόςΕργαζομένου

                    Case Else
                        Dim s As String = $"Δεν βρέθηκε αντιστοίχιση για τον λογαριασμό {γραμμή.Λογαριασμός}"
                        ' An unknown kind or a missing mapping shows a message but the row is
                        ' skipped and the loop goes on.
                        MessageBox.Show(s)
                End Select
            Else
                Dim s As String = $"Δεν βρέθηκε αντιστοίχιση για τον λογαριασμό {γραμμή.Λογαριασμός}"
                MessageBox.Show(s)
            End If

            ' A group whose employee code has no trade-account mapping clears the documents
            ' collected so far and leaves the loop.
            If esfi.FTradeAccountGID = "" Then
                Dim s As String = $"Η διαδικασία διακόπτεται.  Δεν βρέθηκε αντιστοίχιση για τον λογαριασμό {γραμμή.ΚωδικόςΕργαζόμενου}"
                MessageBox.Show(s)
                result.Clear()
                Exit For
            End If
        Next

        ' This serializes the final group, which the key change inside the loop never reaches.
        ' With no rows there is no group, and nothing is written.
        If arthro_entersoft Is Nothing Then Return result
        ' A new serializer is built for each document rather than reused.
        serializer = New System.Xml.Serialization.XmlSerializer(GetType(TradeDocumentDS))
        Using writer As New StringWriter()
            serializer.Serialize(writer, arthro_entersoft)
            result.Add(writer.ToString)
        End Using

        Return result
    End Function

    Private Function ΜήνυμαΓιαΥποχρεωτικάΠεδία(CashDoc As CashDocument) As String
        Dim result As String = ""
    End Function

    Private Function φέρεfSpecialAccountGIDαπότηνστήληEntersoft() As String
        Return "φέρεfSpecialAccountGIDαπότηνστήληEntersoft"
    End Function

    Private Function φέρεfItemGIDαπότηνστήληEntersoft() As String
        Return "φέρεfItemGIDαπότηνστήληEntersoft"
    End Function

    Private Function ΦέρεΤύποΠαραστατικού() As String
        Return τυποςΠαρTextEdit.EditValue.ToString
    End Function

    Private Function φέρεΣειράΠαραστατικού() As String
        Return σειραTextEdit.EditValue.ToString
    End Function

    Private Function φερεΗμερομηνία() As String
        ' The date is written as a four-digit year, two-digit month and two-digit day joined by
        ' hyphens; the caller has already checked that the editor value is not Nothing.
        Return Convert.ToDateTime(ΗμερομηνίαDateEdit.EditValue).ToString("yyyy-MM-dd")
    End Function

    ''' <summary>
    ''' Maps an employee code to its trade-account value through params\fTradeAccountGID.xml under
    ''' the application folder, returning an empty string when no entry matches.
    ''' </summary>
    Private Function φερεFTradeAccountGID(excel As String) As String
        Dim filePath As String = My.Application.Info.DirectoryPath & "\params\fTradeAccountGID.xml"

        ' Δημιουργούμε ένα αντικείμενο XmlSerializer για την αποσειριοποίηση
        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(List(Of fTradeAccountGID)))

        ' Ανοίγουμε το αρχείο XML για ανάγνωση
        Dim items As List(Of fTradeAccountGID)
        ' A missing or unreadable mapping file throws here and propagates to the caller's Catch.
        Using reader As New System.IO.StreamReader(filePath)
            ' Αποσειριοποιούμε το αρχείο XML και μετατρέπουμε τα δεδομένα σε λίστα
            items = serializer.Deserialize(reader)
        End Using

        ' Ψάχνουμε την τιμή "entersoft" με βάση την τιμή "excel"
        Dim entersoftValue As String = String.Empty
        ' The first entry whose excel value equals the argument wins; later duplicates are
        ' ignored.
        For Each item As fTradeAccountGID In items
            If item.excel = excel Then
                entersoftValue = item.entersoft
                Exit For
            End If
        Next

        ' Εμφανίζουμε το αποτέλεσμα
        If String.IsNullOrEmpty(entersoftValue) Then
            ' The console output is only a trace and does not affect the returned value.
            Console.WriteLine("Δεν βρέθηκε η τιμή.")
        Else
            Console.WriteLine("Η τιμή 'entersoft' είναι: " & entersoftValue)
        End If
        Return entersoftValue
    End Function

    ''' <summary>
    ''' Same lookup as the trade-account one, against params\fADProjectGID.xml; called once per row
    ''' in validation and twice per document header.
    ''' </summary>
    Private Function φερεfADProjectGID(excel As String) As String
        Dim filePath As String = My.Application.Info.DirectoryPath & "\params\fADProjectGID.xml"

        ' Δημιουργούμε ένα αντικείμενο XmlSerializer για την αποσειριοποίηση
        Dim serializer As New Xml.Serialization.XmlSerializer(GetType(List(Of fADProjectGID)))

        ' Ανοίγουμε το αρχείο XML για ανάγνωση
        Dim items As List(Of fADProjectGID)
        Using reader As New System.IO.StreamReader(filePath)
            ' Αποσειριοποιούμε το αρχείο XML και μετατρέπουμε τα δεδομένα σε λίστα
            items = serializer.Deserialize(reader)
        End Using

        ' Ψάχνουμε την τιμή "entersoft" με βάση την τιμή "excel"
        Dim entersoftValue As String = String.Empty
        For Each item As fADProjectGID In items
            If item.excel = excel Then
                entersoftValue = item.entersoft
                Exit For
            End If
        Next

        ' Εμφανίζουμε το αποτέλεσμα
        If String.IsNullOrEmpty(entersoftValue) Then
            Console.WriteLine("Δεν βρέθηκε η τιμή.")
        Else
            Console.WriteLine("Η τιμή 'entersoft' είναι: " & entersoftValue)
        End If
        Return entersoftValue
    End Function

    ''' <summary>
    ''' Returns the first mapping entry whose excel value equals the argument, or Nothing when none
    ''' does; callers branch on its ΕίδοςΛογαριασμού and use its entersoft value.
    ''' </summary>
    Public Function ΕύρεσηΕίδουςΛογαριασμού(excelValue As String) As fItemGID_and_fSpecialAccountGID
        Dim filePath As String = My.Application.Info.DirectoryPath & "\params\fItemGID_and_fSpecialAccountGID.xml"

        ' Δημιουργούμε ένα αντικείμενο XmlSerializer για την αποσειριοποίηση
        Dim serializer As New Xml.Serialization.XmlSerializer(GetType(List(Of fItemGID_and_fSpecialAccountGID)))
        ' Ανοίγουμε το αρχείο XML για ανάγνωση
        Dim items As List(Of fItemGID_and_fSpecialAccountGID)
        Using reader As New System.IO.StreamReader(filePath)
            'Αποσειριοποιούμε το αρχείο XML και μετατρέπουμε τα δεδομένα σε λίστα
            items = serializer.Deserialize(reader)
        End Using

        For Each item As fItemGID_and_fSpecialAccountGID In items
            If item.excel = excelValue Then
                Return item
            End If
        Next
        Return Nothing
    End Function

    Private Function ΕίναιfItemGID() As Boolean
        Return True
    End Function

    Private Function ΕίναιfSpecialAccountGID() As Boolean
        Return True
    End Function

    Private Function φέρεΤύποΓραμμής() As String
        Return τυποςΓραμμήςTextEdit.EditValue.ToString
    End Function

    Private Sub κλεισιμοBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles κλεισιμοBarButtonItem.ItemClick
        ' Disposing the control removes it from its parent and releases its editors.
        Me.Dispose()
    End Sub

    Private Sub epsilonnetΑρθρο_xlsxButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles epsilonnetΑρθρο_xlsxButtonEdit.ButtonClick
        Dim openFileDialog1 As New OpenFileDialog()

        '' Ορίζουμε τα είδη των αρχείων που επιτρέπονται για επιλογή (Excel στην περίπτωση μας)
        openFileDialog1.Filter = "Excel Files|*.xlsx"

        '' Ορισμός του τίτλου του παραθύρου διαλόγου
        openFileDialog1.Title = "Επιλέξτε ένα αρχείο Excel"

        '' Απενεργοποίηση της δυνατότητας επιλογής πολλαπλών αρχείων (προαιρετικό)
        openFileDialog1.Multiselect = False

        Try
            ' An empty path or a path GetDirectoryName rejects just leaves the dialog at its
            ' default folder.
            openFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(epsilonnetΑρθρο_xlsxButtonEdit.EditValue.ToString)
        Catch ex As Exception

        End Try

        '' Ανοίγουμε το παράθυρο διαλόγου για να επιλέξει ο χρήστης ένα αρχείο
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            '' Παίρνουμε την ονομασία του επιλεγμένου αρχείου
            Dim selectedFileName As String = openFileDialog1.FileName
            ' Setting EditValue raises EditValueChanged, which re-evaluates the convert button.
            epsilonnetΑρθρο_xlsxButtonEdit.EditValue = selectedFileName
        End If
    End Sub

    Private Sub entersoftΑρθρο_xlsxButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles entersoftΑρθρο_xlsxButtonEdit.ButtonClick
        Dim initialFolder As String = ""

        Try
            ' The current output folder, if any, is used as the starting point of the dialog.
            initialFolder = My.MiveRa.πινακακια.mdl_πινακακια.φερεΚείμενο(Me.entersoftΑρθρο_xlsxButtonEdit.EditValue, "")
        Catch ex As Exception

        End Try

        Dim folderBrowserDialog1 As New FolderBrowserDialog()

        '' Ορίζουμε τον τίτλο του παραθύρου διαλόγου (προαιρετικό)
        folderBrowserDialog1.Description = "Επιλέξτε έναν φάκελο"

        '' Ορίζουμε τον αρχικό φάκελο που θα εμφανίζεται στο παράθυρο διαλόγου
        Try
            folderBrowserDialog1.SelectedPath = initialFolder
        Catch ex As Exception

        End Try

        '' Ανοίγουμε το παράθυρο διαλόγου για να επιλέξει ο χρήστης έναν φάκελο
        If folderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            '' Παίρνουμε την ονομασία του επιλεγμένου φακέλου
            Dim selectedFolder As String = folderBrowserDialog1.SelectedPath
            ' The chosen folder becomes the place where the conversion writes its files and where
            ' the defaults will record it.
            entersoftΑρθρο_xlsxButtonEdit.EditValue = selectedFolder
        End If
    End Sub
End Class
