' Collects shared helpers for the forms. Tolerant converters turn database or control values into
' Date, Boolean, Double, Integer, String or Guid, and return a caller-chosen fallback instead of
' throwing. Other helpers write numbers and dates as text for SQL strings, convert images to and
' from Base64, fold Greek and Latin search text into one comparable form, and fill or bind
' DevExpress editors from a DataTable. The module's only state is the two mapping strings, which
' _SearchAny_μετατροπή reads by position. φερεΑριθμόInteger builds on φερεΑριθμόDouble, and
' φερεΚείμενοΚαθαρό builds on φερεΚείμενο.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text.RegularExpressions

Namespace My.MiveRa.πινακακια
Module mdl_πινακακια
    ''' <summary>
    ''' The two strings form a position-for-position table, and both are 89 characters long. The
    ''' character at position n of SearchAny_Από becomes the character at position n of
    ''' SearchAny__Σε: "Α" (position 1) and "α" (position 3) both become "A", and "*" becomes "%".
    ''' Editing one string without the other shifts every later mapping.
    ''' </summary>
    Public SearchAny_Από As String = "ΑΆαάΒβγΓdDδΔΕεΈέΖζΗηΉήΥυΎύΫϋΙιΊίΪϊYyhθΘkKκΚlLλΛΜμΝνjJξΞΟοΌόΩωΏώπΠpPσΣςρΡrRΤτφΦfFΧχΨψcC*,."
    Public SearchAny__Σε As String = "AAAABBGGDDDDEEEEZZHHHHYYYYYYIIIIIIYYHUUKKKKLLLLMMNNJJJJOOOOVVVVPPPPSSSRRRRTTFFFFXXCCCC%.."

    ''' <summary>
    ''' ToArray copies everything written, whatever the stream position, so no rewind is needed. The
    ''' format decides which encoder Save uses, and Save throws if the image cannot be written in
    ''' it.
    ''' </summary>
    Public Function ImageToBase64(ByVal image As Image, ByVal format As ImageFormat) As String
        Using m As IO.MemoryStream = New MemoryStream()
            image.Save(m, format)
            'save image to memory stream
            'convert the stream's bytes to a base64 string
            Return Convert.ToBase64String(m.ToArray())
        End Using
    End Function

    Public Function Base64ToImage1οςΤρόπος(ByVal base64Image As String) As Image
        ' Invalid Base64 throws FormatException and bytes that are not an image throw
        ' ArgumentException; both reach the caller. The stream is left open, because the image
        ' reads from it for as long as the image lives.
        Dim m As IO.MemoryStream = New MemoryStream(Convert.FromBase64String(base64Image))
        'create new memory stream that will write to base64 image
        Return Image.FromStream(m, True)
    End Function

    Public Function Base64ToImage2οςΤροπος(ByVal base64String As String) As Image
        ' Convert base 64 string to byte[]
        Dim imageBytes As Byte() = Convert.FromBase64String(base64String)
        ' Convert byte[] to Image
        Dim ms As New IO.MemoryStream(imageBytes, 0, imageBytes.Length)
        ' The stream wraps imageBytes itself, so this writes the same bytes over themselves: the
        ' content is unchanged and the position ends at the end. The stream is not disposed,
        ' because the returned image keeps reading from it.
        ms.Write(imageBytes, 0, imageBytes.Length)
        Return Image.FromStream(ms, True)
    End Function

    ''' <summary>
    ''' Each character found in SearchAny_Από is replaced by the one at the same position in
    ''' SearchAny__Σε, other characters are kept, and the whole result is lowercased. For example,
    ''' "Βήτα" maps to B, H, T, A, giving "BHTA" and then "bhta". An empty string returns "%", so a
    ''' blank search field matches everything.
    ''' </summary>
    Public Function _SearchAny_μετατροπή(ByVal Κείμενο As String) As String
        If Κείμενο.Length = 0 OrElse Κείμενο = String.Empty OrElse Κείμενο = Nothing Then
            Κείμενο = "%" 'περιπτωση που το πεδιο ανασηρης ειναι κενο τοτε να επιστρεψει ο χαρακτηρας % για να μπει στο exists και να επιστρεψει ολα τα αποτελεσματα
        Else
            Dim Αποτέλεσμα As String = String.Empty
            Dim Θέση As Integer
            Dim Χαρακτήρας, ΧαρακτήραςΜετάΜετατροπή As String
            ' Mid and InStr count from 1, hence the loop from 1 and the test Θέση > 0 for a
            ' character that was found.
            For i As Integer = 1 To Κείμενο.Length
                'Mid παίρνει      1.κείμενο, 2.θέση στο κείμενο, 3.πλήθος χαρακτήρων
                Χαρακτήρας = Mid(Κείμενο, i, 1) 'παίρνει 1 χαρακτήρα
                Θέση = InStr(SearchAny_Από, Χαρακτήρας)
                If Θέση > 0 Then 'βρέθηκε ο χαρακτήρας στην SearchAny_Από
                    ΧαρακτήραςΜετάΜετατροπή = Mid(SearchAny__Σε, Θέση, 1) 'παίρνει την άσχετη μορφή του χαρακτήρα από το SearchAny__Σε
                Else 'δεν βρέθηκε ο χαρακτήρας στην SearchAny_Από
                    ΧαρακτήραςΜετάΜετατροπή = Χαρακτήρας 'τότε ο χαρακτήρας είναι ο ίδιος όπως του κειμένου
                End If
                Αποτέλεσμα &= ΧαρακτήραςΜετάΜετατροπή 'το αποτέλεσμα αποτελείται από τους συνδιασμούς όλων των χαρακτήρων του κειμένου
            Next
            Κείμενο = Αποτέλεσμα
        End If
        Return LCase(Κείμενο)
    End Function

    ''' <summary>
    ''' κατασκευή δεσμου για στοιχεια Control τυπου EditVAlue με τον BindingSouce
    ''' </summary>
    ''' <param name="obj"></param>
    ''' <param name="bsEdit"></param>
    ''' <param name="fieldName"></param>
    ''' <param name="προσθηκη"></param>
    Public Sub κανεBinding_EditValue(ByVal obj As Object, ByVal fieldName As String, ByVal bsEdit As BindingSource, Optional προσθηκη As Boolean = False)
        Try
            ' obj is late-bound, so any control with DataBindings works. Clearing first means a
            ' repeat call replaces the EditValue binding instead of adding a second one on the
            ' same property, which WinForms rejects; προσθηκη True keeps the existing bindings.
            ' Any error from Add is shown in a message box and swallowed.
            If Not προσθηκη Then obj.DataBindings.Clear()
            obj.DataBindings.Add("EditValue", bsEdit, fieldName)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Formats a number as text with Δεκαδικά decimals and Υποδιαστολή as the separator,
    ''' right-aligned in Μήκος characters. Μήκος 0 means the width follows the text, so there is no
    ''' padding.
    ''' </summary>
    Public Function γιαSQLΑριθμο(ByVal Num As Object, ByVal Δεκαδικά As Int32, ByVal Μήκος As Int32, ByVal Υποδιαστολή As String) As String

        Try
            Dim iMήκος = False
            If Μήκος = 0 Then iMήκος = True
            Dim ForSQL As Decimal = CDec(Num)
            ForSQL = Math.Round(ForSQL, Δεκαδικά)
            ' ToString follows the current culture, so the separator here may be "." or ","; the
            ' tests and Replace calls below accept either.
            Dim ForSQLString As String = ForSQL.ToString
            ' A whole number gets ",00" so that a separator always exists for the trimming step
            ' below; for example, 7 becomes "7,00".
            If InStr(ForSQLString, ".") = 0 And InStr(ForSQLString, ",") = 0 Then ForSQLString &= ",00"
            If iMήκος Then Μήκος = ForSQLString.Length
            Dim mm As String = Right(Space(Μήκος) & ForSQLString, Μήκος)
            If Υποδιαστολή = "," Then
                mm = Replace(mm, ".", ",")
            Else
                mm = Replace(mm, ",", ".")
            End If

            ' The character Δεκαδικά places from the end is a separator only when the fraction has
            ' exactly Δεκαδικά digits; otherwise the text is padded with zeros and cut at x +
            ' Δεκαδικά. Trace for 3.5 with 2 decimals, width 8 and ".": mm is "     3.5",
            ' character 6 is "3", x is 7, Left gives "     3.50", and Right gives "    3.50".
            If Mid(mm, mm.Length - Δεκαδικά, 1) <> "." And Mid(mm, mm.Length - Δεκαδικά, 1) <> "," Then
                Dim x As Int32 = InStr(mm, Υποδιαστολή)
                mm &= "0000000000000000000"
                mm = Left(mm, x + Δεκαδικά)
                ' With Μήκος 0 the width becomes the new length; otherwise the text is re-padded
                ' to the fixed Μήκος.
                If iMήκος Then Μήκος = mm.Length
                mm = Right(Space(Μήκος) & mm, Μήκος)
                ' With Δεκαδικά 0 the cut leaves a bare separator at the end, which is removed.
                ' Trace for 7 with 0 decimals, width 0 and ".": "7,00" becomes "7.00", then "7.",
                ' then "7".
                If Right(mm, 1) = "." Then mm = mm.Replace(".", String.Empty)
                If Right(mm, 1) = "," Then mm = mm.Replace(",", String.Empty)
            End If

            Return mm
        Catch ex As Exception
            ' With Μήκος 0, no padding, the fallback is "0" alone.
            Return Space(Math.Max(Μήκος - 1, 0)) & "0"
        End Try
    End Function
    ''' <summary>
    ''' Builds a SQL Server CONVERT expression from the date part only, so the time of day is
    ''' dropped. Month and day are zero-padded by Right("0" &amp; n, 2): 3 gives "03", while 12
    ''' gives "012" and then "12". The year is not padded. On failure the fixed message text is
    ''' returned instead of an expression.
    ''' </summary>
    Public Function γιαSQLημερομηνια(ByVal Ημερομηνία As Date) As String
        Try
            Dim χρ As String = Convert.ToString(Year(Ημερομηνία))
            Dim μην As String = Right("0" & Convert.ToString(Month(Ημερομηνία)), 2)
            Dim ημ As String = Right("0" & Convert.ToString(DateAndTime.Day(Ημερομηνία)), 2)
            Return "CONVERT(DATETIME, '" & χρ & "-" & μην & "-" & ημ & "', 102)"
        Catch ex As Exception
            Return "Error Convert Date To String"
        End Try
    End Function
    ''' <summary>
    ''' Gives the same output from separate numbers, with no range check, so a month of 13 is
    ''' written as "13".
    ''' </summary>
    Public Function γιαSQLημερομηνια(ByVal ετοσ As Int32, ByVal μηνας As Int32, ByVal ημερα As Int32) As String
        Try
            Dim χρ As String = Convert.ToString(ετοσ)
            Dim μην As String = Right("0" & Convert.ToString(μηνας), 2)
            Dim ημ As String = Right("0" & Convert.ToString(ημερα), 2)
            Return "CONVERT(DATETIME, '" & χρ & "-" & μην & "-" & ημ & "', 102)"
        Catch ex As Exception
            Return "Error Convert Date To String"
        End Try
    End Function
    ''' <summary>
    ''' CType accepts a Date, or text that parses as a date under the current culture. Nothing gives
    ''' the default Date rather than the fallback, while DBNull and unparsable text give
    ''' σεΠεριπτωσηλαθους.
    ''' </summary>
    Public Function φερεΗμερομηνια(ByVal ημερομηνια As Object, ByVal σεΠεριπτωσηλαθους As Date) As Date
        Try
            Return CType(ημερομηνια, Date)
        Catch
            Return σεΠεριπτωσηλαθους
        End Try

    End Function
    ''' <summary>
    ''' Nothing gives False; "True"/"False" text and numbers convert, with nonzero meaning True.
    ''' DBNull and any other text give the fallback.
    ''' </summary>
    Public Function φερεBoolean(ByVal αντικειμενο As Object, Optional ByVal σεΠεριπτωσηλαθος As Boolean = False) As Boolean
        Try
            Return CType(αντικειμενο, Boolean)
        Catch
            Return σεΠεριπτωσηλαθος
        End Try
    End Function
    Public Function φερεΑριθμόDouble(ByVal αριθμος As Object, Optional ByVal σεΠεριπτωσηλαθος As Double = 0) As Double
        ' The separator is taken from the Greek culture, not the current one. Both "." and "," are
        ' rewritten to it, so "1.5" and "1,5" are read alike.
        Dim info As NumberFormatInfo = New CultureInfo("el", False).NumberFormat
        Dim decimalSeparator As String = info.NumberDecimalSeparator
        Try
            ' Nothing becomes the fallback value, which is then formatted and parsed like any
            ' other input.
            If IsNothing(αριθμος) Then αριθμος = σεΠεριπτωσηλαθος
            αριθμος = αριθμος.ToString.Replace(".", decimalSeparator)
            αριθμος = αριθμος.ToString.Replace(",", decimalSeparator)
        Catch
            αριθμος = σεΠεριπτωσηλαθος
        End Try

        Dim ind As Integer = 0

        Try
            ' InStr gives the 1-based position of the first separator, or 0 when there is none.
            ind = InStr(αριθμος.ToString, decimalSeparator) 'για να δω αν έχει δεκαδικό κόμμα
            Dim κεφάλαιο As Double = 0
            ' With no separator the text converts to Double by implicit conversion; text that is
            ' not a number throws and returns the fallback.
            If ind = 0 Then
                κεφάλαιο = αριθμος 'περιπτωση που ο αριθμος δεν εχει δεκαδικά ψηφία
            Else
                ' Each half is parsed by a recursive call with the default fallback 0, so an
                ' unreadable half counts as 0 rather than as the caller's fallback.
                Dim δεκαδικά As Double = 0
                Dim ακέραια As Double = 0
                ακέραια = φερεΑριθμόDouble(Left(αριθμος, ind - 1))
                δεκαδικά = φερεΑριθμόDouble(Mid(αριθμος, ind + 1))
                ' ll counts the digits after the separator, leading zeros included, so the
                ' fraction keeps its place value: "1.05" gives ακέραια 1, δεκαδικά 5, ll 2, and 1
                ' + 5/100 = 1.05. A negative number takes the fraction with its sign, so "-1.05"
                ' gives -1 - 5/100.
                Dim ll As Integer = αριθμος.ToString.Length - ind
                ' The sign is taken from the whole text, not from ακέραια, because in "-0,5" the
                ' integer part -0 equals 0. Negating the fraction gives 0 - 5/10 = -0.5.
                If αριθμος.ToString.Trim.StartsWith("-") Then δεκαδικά = -δεκαδικά
                κεφάλαιο = ακέραια + (δεκαδικά / (10 ^ ll))
            End If

            Return κεφάλαιο

        Catch
            Return σεΠεριπτωσηλαθος
        End Try
    End Function
    ''' <summary>
    ''' Math.Round without a mode rounds halves to even: 2.5 gives 2 and 3.5 gives 4. The inner call
    ''' gets no fallback, so unreadable input yields 0, and σεΠεριπτωσηλαθος applies only when CInt
    ''' fails, for example beyond the Integer range.
    ''' </summary>
    Public Function φερεΑριθμόInteger(ByVal αριθμος As Object, Optional ByVal σεΠεριπτωσηλαθος As Integer = 0) As Integer
        Try
            Return CInt(Math.Round(φερεΑριθμόDouble(αριθμος), 0))
        Catch
            Return σεΠεριπτωσηλαθος
        End Try
    End Function
    ''' <summary>
    ''' Nothing returns the empty string whatever the fallback is; DBNull's ToString also gives the
    ''' empty string.
    ''' </summary>
    Public Function φερεΚείμενο(ByVal obj As Object, Optional ByVal σεΠεριπτωσηλαθος As String = "") As String
        Try
            If IsNothing(obj) Then Return String.Empty

            Return obj.ToString

        Catch
            Return σεΠεριπτωσηλαθος
        End Try
    End Function
    ''' <summary>
    ''' No return type is declared, so the result is typed Object. The input first passes through
    ''' φερεΚείμενο, which turns Nothing into the empty string.
    ''' </summary>
    Public Function φερεΚείμενοΚαθαρό(ByVal κείμενο As String)       ' διαγραφή χαρακτήρων ελέγχου και εισαγωγικών από κείμενα
        Try

            κείμενο = φερεΚείμενο(κείμενο, "")

            ' \p{C} matches Unicode "Other" characters (controls such as tab and newline, format,
            ' private-use, surrogate and unassigned); the second class matches double and single
            ' quotes. For example, "Α'Β" followed by a tab gives "ΑΒ".
            Dim pattern As String = "[\p{C}]|[""']"
            Return System.Text.RegularExpressions.Regex.Replace(κείμενο, pattern, String.Empty)


        Catch
            Return κείμενο

        End Try
    End Function
    ''' <summary>
    ''' The default Nothing becomes Guid.Empty, and any value that cannot be cast to Guid returns
    ''' the fallback.
    ''' </summary>
    Public Function φερεGUID(ByVal _guid As Object, Optional ByVal σεΠεριπτωσηλαθος As Guid = Nothing) As Guid
        Try
            Return CType(_guid, Guid)
        Catch
            Return σεΠεριπτωσηλαθος
        End Try
    End Function
    ''' <summary>
    ''' Returns a T-SQL batch whose rows feed a printed form. There is one row per ΚινήσειςΕιδών
    ''' line of the document, ordered by Σειρά, and header, trader, AppParams and balance values
    ''' repeat on every row.
    ''' </summary>
    Public Function φερεSQL_ΠαραστατικαΓιαΕκτυπωση(ByVal ΠαραστατικόGUID As Guid, ByVal ΛεκτικόΕντύπου As String) As String
        Try
            ' The GUID goes in through ToString, and the label is quoted with single quotes
            ' doubled, so a label containing a quote stays one literal. ΠροηγούμενοΥπόλοιπο sums
            ' the trader's non-cancelled documents, excluding this one and its
            ' ΣχετικήΕίσπραξηΠληρωμήΠαρGUID document; ΝέοΥπόλοιπο includes them. Each document
            ' adds (ΣυναλλασΧρέωση − ΣυναλλασΠίστωση) × (|ΑξίαΚίνησηςΕιδών| +
            ' |ΑξίαΚίνησηςΧρηματ|). The inner join to ΦΟΡΟΛΟΓΙΚΗ_ΓΡΑΜΜΗ yields no rows for a
            ' document without such a row. ΤιμήΜεΦΠΑ is 0 when the quantity is 0. ΜεταφοράΜε takes
            ' the first present of ΑυτοκίνηταΣυναλλ, Αυτοκίνητα and ΑρΚυκλΣυναλλ, otherwise the
            ' empty string.
            Return "





/*υποχρεωτικές δηλώσεις:*/
declare @ΠαραστατικόGUID as uniqueidentifier set @ΠαραστατικόGUID = '" & ΠαραστατικόGUID.ToString & "'
declare @ΛεκτικόΕντύπου  as nvarchar(max)    set @ΛεκτικόΕντύπου  = '" & Replace(ΛεκτικόΕντύπου, "'", "''") & "'
/*τέλος υποχρεωτικών δηλώσεων*/





declare @ΣυναλλασσόμενοςGUID as uniqueidentifier set @ΣυναλλασσόμενοςGUID = (Select top 1 isnull(ΣυναλλασσόμενοςGUID,'00000000-0000-0000-0000-000000000000') 
																				from 
																					Παραστατικά 
																				where 
																					id  = @ΠαραστατικόGUID)
declare @SxetGUID as uniqueidentifier set @SxetGUID = (
														Select top 1 isnull(ΣχετικήΕίσπραξηΠληρωμήΠαρGUID,'00000000-0000-0000-0000-000000000000') 
														from 
															Παραστατικά 
														where 
															id  = @ΠαραστατικόGUID
														)
declare @ΠροηγούμενοΥπόλοιπο as decimal(18,2) set @ΠροηγούμενοΥπόλοιπο = 
			( SELECT 
				isnull(sum(  
				  (isnull(ΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωση,0) - isnull(ΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠίστωση,0))
				* (abs(isnull(Παραστατικά.ΑξίαΚίνησηςΕιδών,0)) + abs(isnull(Παραστατικά.ΑξίαΚίνησηςΧρηματ,0)))),0) as ΠροηγούμενοΥπόλοιπο
				
			FROM 
				ΠαραστατικάΠαράμετροι 
			INNER JOIN
				ΠαραστατικάΠαράμετροιΕπιρεάζουν ON ΠαραστατικάΠαράμετροι.ΕπιρεάζειGUID = ΠαραστατικάΠαράμετροιΕπιρεάζουν.id 
			INNER JOIN
				Παραστατικά ON ΠαραστατικάΠαράμετροι.id = Παραστατικά.ΚωδικόςΠαραστατικούGUID
			where
				ISNULL(Παραστατικά.ΕίναιΑκυρωμένο,0) = 0
				and Παραστατικά.id  <> isnull(@ΠαραστατικόGUID,'00000000-0000-0000-0000-000000000000')
				and Παραστατικά.id  <> isnull(@SxetGUID,'00000000-0000-0000-0000-000000000000')
				and ΣυναλλασσόμενοςGUID = @ΣυναλλασσόμενοςGUID 
			)
																				
	
	
	
declare @ΝέοΥπόλοιπο as decimal(18,2) set @ΝέοΥπόλοιπο = 
			( SELECT 
				isnull(sum(  
				  (isnull(ΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωση,0) - isnull(ΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠίστωση,0))
				* (abs(isnull(Παραστατικά.ΑξίαΚίνησηςΕιδών,0)) + abs(isnull(Παραστατικά.ΑξίαΚίνησηςΧρηματ,0)))),0) as ΠροηγούμενοΥπόλοιπο
				
			FROM 
				ΠαραστατικάΠαράμετροι 
			INNER JOIN
				ΠαραστατικάΠαράμετροιΕπιρεάζουν ON ΠαραστατικάΠαράμετροι.ΕπιρεάζειGUID = ΠαραστατικάΠαράμετροιΕπιρεάζουν.id 
			INNER JOIN
				Παραστατικά ON ΠαραστατικάΠαράμετροι.id = Παραστατικά.ΚωδικόςΠαραστατικούGUID
			where
				ISNULL(Παραστατικά.ΕίναιΑκυρωμένο,0) = 0
				and ΣυναλλασσόμενοςGUID = @ΣυναλλασσόμενοςGUID 
				
			)
																				
	
	
	




SELECT        @ΛεκτικόΕντύπου AS ΛεκτικόΕντύπου,  ΚινήσειςΕιδών.Σειρά, Συναλλασσόμενοι.Κωδικός AS ΚωδικόςΣυναλλασσόμενου, Συναλλασσόμενοι.Επωνυμία, Συναλλασσόμενοι.Διεύθυνση, Συναλλασσόμενοι.Επάγγελμα, 
                         Συναλλασσόμενοι.Πόλη, Συναλλασσόμενοι.Τηλέφωνο, Συναλλασσόμενοι.ΑΦΜ, Συναλλασσόμενοι.ΔΟΥ, Παραστατικά.ΔιεύθυνσηΠαράδοσης, ΠαραστατικάΠαράμετροι.Περιγραφή AS ΠεριγραφήΠαραστατικού, Παραστατικά.Παραστατικό, 
                         Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.ΩραΑποστολής, ΤρόποιΠληρωμής.Περιγραφή AS ΤρόποςΠληρωμής, Είδη.Κωδικός, Είδη.Περιγραφή, ΕίδηΜονΜέτρ.Περιγραφή AS ΜονάδαΜέτρησης, ISNULL(ΚινήσειςΕιδών.Ποσότητα, 0) 
                         AS Ποσότητα, ISNULL(ΚινήσειςΕιδών.Τιμή, 0) AS Τιμή, ISNULL(ΚινήσειςΕιδών.ΠοσοστόΕκπτωσης, 0) AS ΠοσοστόΕκπτωσης, ISNULL(ΚινήσειςΕιδών.ΑξίαΕκπτωσης, 0) AS ΑξίαΕκπτωσης, ISNULL(ΚινήσειςΕιδών.Αξία, 0) AS Αξία, 
                         ISNULL(ΚινήσειςΕιδών.ΑξίαΦΠΑ, 0) AS ΑξίαΦΠΑ, ISNULL(ΚινήσειςΕιδών.ΤελικήΑξία, 0) AS ΤελικήΑξία, ISNULL(ΕίδηΚατΦΠΑ.Ποσοστό, 0) AS ΦΠΑΠοσοστό, ISNULL(ΚινήσειςΕιδών.Αξία, 0) + ISNULL(ΚινήσειςΕιδών.ΑξίαΕκπτωσης, 0) 
                         AS ΑξίαΠροΈκπτωσης, @ΠροηγούμενοΥπόλοιπο AS ΠροηγούμενοΥπόλοιπο, @ΝέοΥπόλοιπο AS ΝέοΥπόλοιπο, ΕίδηΚλάσηΦΠΑ.Περιγραφή AS ΚλάσηΦΠΑΕίδους, CASE WHEN isnull(ΕίδηΚατΦΠΑ.Ποσοστό, 0) = 0 THEN isnull(ΚινήσειςΕιδών.Αξία, 
                         0) ELSE 0 END AS ΣΦ_ΑνευΑξία, ISNULL(ΧρΚιν.Μετρητά, 0) AS Μετρητά, AppParams.Τίτλος1 AS ΕμείςΤίτλος1, AppParams.Τίτλος2 AS ΕμείςΤίτλος2, AppParams.Διεύθυνση1 AS ΕμείςΔιεύθυνση1, 
                         AppParams.Διεύθυνση2 AS ΕμείςΔιεύθυνση2, AppParams.ΤΚ AS ΕμείςΤΚ, AppParams.Πόλη AS ΕμείςΠόλη, AppParams.Περιοχή AS ΕμείςΠεριοχή, AppParams.ΔΟΥ AS ΕμείςΔΟΥ, AppParams.ΑΦΜ AS ΕμείςΑΦΜ, 
                         AppParams.Τηλέφωνο AS ΕμείςΤηλέφωνο, Παραστατικά.Παρατήρηση, Παραστατικά.ΣκοπόςΔιακίνησης
						 
						 --, Αυτοκίνητα.ΑρΚυκλοφορίας AS ΜεταφοράΜε
						 , CASE when isnull(ΑυτοκίνηταΣυναλλ.id,'00000000-0000-0000-0000-000000000000') <> '00000000-0000-0000-0000-000000000000' then ΑυτοκίνηταΣυναλλ.ΑρΚυκλοφιρίας 
								when isnull(Αυτοκίνητα.id,      '00000000-0000-0000-0000-000000000000') <> '00000000-0000-0000-0000-000000000000' then Αυτοκίνητα.ΑρΚυκλοφορίας 
								when isnull(Παραστατικά.ΑρΚυκλΣυναλλ,'') <> '' then Παραστατικά.ΑρΚυκλΣυναλλ 
						 else '' end  AS ΜεταφοράΜε



						 , ΚινήσειςΕιδών.Σχόλιο, Παραστατικά.ΕίναιΑκυρωμένο, 
                         Παραστατικά.ΗμερομηνίαΑκυρωτικού, Παραστατικά.ΑκυρωτικόΠαραστατικό, Παραστατικά.Αιτιολογία, '0' AS blabla, Παραστατικά.Σχετικά, ΚινήσειςΕιδών.ΠαραστατικόGUID, Παραστατικά.Επιβαρύνσεις, Παραστατικά.Κρατήσεις, 
                         Παραστατικά.Πληρωτέο, AppParams.Logo, AppParams.Τράπεζες, ΚινήσειςΕιδών.ΚωδικόςΕίδους, ΚινήσειςΕιδών.ΠεριγραφήΕίδους, ΚινήσειςΕιδών.ΠοσότηταΜονάδαΜέτρησης, ΚινήσειςΕιδών.ΠεριγραφήΜονΜέτρησης, 
                         ΚινήσειςΕιδών.ΑναλογίαΜονΜέτρησης, ΚινήσειςΕιδών.ΣυνΚαθαρόΒάροςΚιβωτίου, ΚινήσειςΕιδών.ΣυνΜικτόΒάροςΚιβωτίου, ΚινήσειςΕιδών.ΜονΜέτρησηςΒασική, ΚινήσειςΕιδών.ΣυνΚαθαρόΒάρος, ΚινήσειςΕιδών.ΣυνΜικτόΒάρος, 
                         ΑΑΔΕ_SendInvoicesLogs.InvoiceMark, ΑΑΔΕ_SendInvoicesLogs.cancellationMark, isnull(ΑΑΔΕ_SendInvoicesLogs.qrUrl,'') as qrUrl 
                        ,isnull(AppParams.Διεύθυνση1,'') + ' ' + isnull(AppParams.Πόλη,'') + ' ' + isnull(AppParams.ΤΚ,'') As εμείςΔιεύθυνσηΠόληΤΚ
                        , ΦΟΡΟΛΟΓΙΚΗ_ΓΡΑΜΜΗ.ΓραμμήΦορολογικώνΠεδίων
                        ,case when ISNULL(ΚινήσειςΕιδών.Ποσότητα, 0) <> 0 then ISNULL(ΚινήσειςΕιδών.ΤελικήΑξία, 0) / ISNULL(ΚινήσειςΕιδών.Ποσότητα, 0) else 0 end AS ΤιμήΜεΦΠΑ
                        ,AppParams.ΓΕΜΗ, Παραστατικά.Παραλαβών, Παραστατικά.Εκδότης,Παραστατικά.ΑριθμόςΔΕΗ
FROM            ΑΑΔΕ_SendInvoicesLogs RIGHT OUTER JOIN
                         Παραστατικά INNER JOIN
                         ΚινήσειςΕιδών ON Παραστατικά.id = ΚινήσειςΕιδών.ΠαραστατικόGUID INNER JOIN
                         Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id INNER JOIN
                         Είδη ON ΚινήσειςΕιδών.ΕίδουςGUID = Είδη.id INNER JOIN
                         ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id ON ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID = ΚινήσειςΕιδών.ΠαραστατικόGUID LEFT OUTER JOIN
                         ΕίδηΚατΦΠΑ INNER JOIN
                         ΕίδηΚλάσηΦΠΑ ON ΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑ = ΕίδηΚλάσηΦΠΑ.id ON Παραστατικά.ΚατηγορίαΦΠΑGUID = ΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑ AND Είδη.ΚλάσηΦΠΑGUID = ΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑ LEFT OUTER JOIN
                         ΕίδηΜονΜέτρ ON Είδη.ΜονάδαΜέτρησηςGUID = ΕίδηΜονΜέτρ.id LEFT OUTER JOIN
                         ΤρόποιΠληρωμής ON Παραστατικά.ΤρόποςΠληρωμήςGUID = ΤρόποιΠληρωμής.id LEFT OUTER JOIN
                         Αυτοκίνητα ON Παραστατικά.ΑυτοκίνητοID = Αυτοκίνητα.id 
						 LEFT OUTER JOIN
							ΑυτοκίνηταΣυναλλ ON ΑυτοκίνηταΣυναλλ.id=Παραστατικά.ΑυτοκίνητοΣυναλλGUID 
						 
						 
						 LEFT OUTER JOIN
                         ΣυναλλΥπόλοιπα ON ΣυναλλΥπόλοιπα.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id LEFT OUTER JOIN
                             (SELECT        ΠαραστατικόGUID, SUM(Αξία) AS Μετρητά
                               FROM            ΧρήματαΚινήσεις
                               GROUP BY ΠαραστατικόGUID) AS ΧρΚιν ON ΧρΚιν.ΠαραστατικόGUID = Παραστατικά.ΣχετικήΕίσπραξηΠληρωμήΠαρGUID CROSS JOIN
                         AppParams

                        inner join ΦΟΡΟΛΟΓΙΚΗ_ΓΡΑΜΜΗ on ΦΟΡΟΛΟΓΙΚΗ_ΓΡΑΜΜΗ.ΠαραστατικόGUID = Παραστατικά.id

WHERE        (Παραστατικά.id = @ΠαραστατικόGUID)
ORDER BY ΚινήσειςΕιδών.Σειρά

"
        Catch

            ' If building the text throws, the caller gets an empty string in place of the batch.
            Return String.Empty
        End Try


    End Function

    ''' <summary>
    ''' Existing columns are cleared first, so repeat calls do not duplicate them. This constructor
    ''' takes (field, caption, width), so the value column is 20 wide and the display column 100.
    ''' The value column is hidden unless valueMemberVisible is True. The same editor is returned
    ''' for chaining; on error a message box is shown and Nothing is returned.
    ''' </summary>
    Public Function φερε_αποDT_σεLookUp(ByVal lookUp As DevExpress.XtraEditors.LookUpEdit, ByVal dt As DataTable,
                                    ByVal valueMember As String, ByVal displayMember As String,
                                    ByVal μονοΑναγνωση As Boolean, Optional ByVal τιτλοςΠεριγραφης As String = "",
                                    Optional ByVal valueMemberVisible As Boolean = False) As DevExpress.XtraEditors.LookUpEdit
        With lookUp
            Try
                .Properties.Columns.Clear()
                .Properties.DataSource = dt
                .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(valueMember, valueMember, 20))
                .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(displayMember, displayMember, 100))
                .Properties.ValueMember = valueMember
                .Properties.DisplayMember = displayMember
                .Properties.Columns(valueMember).Visible = valueMemberVisible
                .Properties.ReadOnly = μονοΑναγνωση
                If τιτλοςΠεριγραφης <> String.Empty Then .Properties.Columns(displayMember).Caption = τιτλοςΠεριγραφης
                Return lookUp
            Catch ex As Exception
                MsgBox(ex.ToString)
                Return Nothing
            End Try
        End With
    End Function

    ''' <summary>
    ''' The grid columns are generated from the table, and the column named "id" is then hidden, so
    ''' dt must contain "id"; otherwise the lookup fails into the catch and Nothing is returned.
    ''' </summary>
    Public Function φερε_αποSQL_σεSearchLookUp(ByVal SearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit, ByVal dt As DataTable,
                                ByVal valueMember As String, ByVal displayMember As String, ByVal μονοΑναγνωση As Boolean,
                                Optional ByVal τιτλοςΠεριγραφης As String = "") As DevExpress.XtraEditors.SearchLookUpEdit
        Dim size As System.Drawing.Size
        With SearchLookUp
            Try
                If SearchLookUp IsNot Nothing Then
                    .Properties.View.Columns.Clear()
                End If
                ' Exit Try goes through Finally to the final Return, so a Nothing table leaves the
                ' editor with its columns cleared and returns it.
                If IsNothing(dt) Then Exit Try
                .Properties.DataSource = dt
                .Properties.PopulateViewColumns()
                .Properties.ValueMember = valueMember
                .Properties.DisplayMember = displayMember
                .Properties.View.Columns("id").Visible = False
                .Properties.ReadOnly = μονοΑναγνωση
                If τιτλοςΠεριγραφης <> String.Empty Then .Properties.View.Columns(displayMember).Caption = τιτλοςΠεριγραφης
                ' Only Width is set; Height keeps the Size default of 0.
                size.Width = 1000
                .Properties.PopupFormSize = size 'πλάτος dropdown
                .Properties.View.OptionsFind.ShowFindButton = False
                .Properties.View.OptionsFind.AlwaysVisible = False
                .Properties.View.OptionsFind.FindNullPrompt = "Συμπληρώστε κείμενο για αναζήτηση...."
            Catch ex As Exception
                Return Nothing
            Finally
                ' The table is disposed on every path, including success, while it is still the
                ' editor's DataSource, so the caller must not use it afterwards.
                If Not IsNothing(dt) Then dt.Dispose()
            End Try
        End With
        Return SearchLookUp
    End Function
    Public Function φερε_αποDT_σεRepositoryLookUp(ByVal reposlookupEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit, ByVal dt As DataTable,
                                    ByVal valueMember As String, ByVal displayMember As String,
                                    ByVal μονοΑναγνωση As Boolean, Optional ByVal τιτλοςΠεριγραφης As String = "") As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        With reposlookupEdit1
            Try
                .Columns.Clear()
                .DataSource = dt
                ' This overload takes (field, width, caption), so both columns are 100 wide and
                ' captioned with their field names. Unlike the LookUpEdit version, the value
                ' column stays visible.
                .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(valueMember, 100, valueMember))
                .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(displayMember, 100, displayMember))
                .ValueMember = valueMember
                .DisplayMember = displayMember
                .ReadOnly = μονοΑναγνωση
                If τιτλοςΠεριγραφης <> String.Empty Then .Columns(displayMember).Caption = τιτλοςΠεριγραφης
                Return reposlookupEdit1
            Catch ex As Exception
                MsgBox(ex.ToString)
                Return Nothing
            End Try
        End With
    End Function


End Module
End Namespace
