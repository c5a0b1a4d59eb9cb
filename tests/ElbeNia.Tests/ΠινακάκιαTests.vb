Imports System.Data
Imports System.Drawing
Imports ElbeNia.My.MiveRa.πινακακια

''' <summary>
''' Checks the conversion helpers of mdl_πινακακια: number, date, text, boolean and GUID parsing
''' with fallbacks, SQL formatting, Greek-to-Latin search text, Base64 images and filling lookup
''' editors.
''' </summary>
Public Class ΠινακάκιαTests

    <Fact>
    Sub ΑριθμοίΜεΟποιαδήποτεΥποδιαστολήΚαιΗΕφεδρεία()
        ' Either a dot or a comma is taken as the decimal separator, signs included. Nothing or
        ' text that is not a number gives the fallback.
        Assert.Equal(1.05, mdl_πινακακια.φερεΑριθμόDouble("1.05"), 10)
        Assert.Equal(1234.5, mdl_πινακακια.φερεΑριθμόDouble("1234,5"), 10)
        Assert.Equal(-1.05, mdl_πινακακια.φερεΑριθμόDouble("-1,05"), 10)
        Assert.Equal(-0.5, mdl_πινακακια.φερεΑριθμόDouble("-0.5"), 10)
        Assert.Equal(7.0, mdl_πινακακια.φερεΑριθμόDouble(Nothing, 7))
        Assert.Equal(9.0, mdl_πινακακια.φερεΑριθμόDouble("abc", 9))
        ' Halves round to the even neighbour: 2.5 gives 2 and 3.5 gives 4.
        Assert.Equal(2, mdl_πινακακια.φερεΑριθμόInteger("2,5"))
        Assert.Equal(4, mdl_πινακακια.φερεΑριθμόInteger("3.5"))
    End Sub

    <Fact>
    Sub ΣτρογγύλευσηΚαιΣυμπλήρωσηΓιαSQL()
        ' The arguments are value, decimals, width and separator. 2.345 at two decimals gives
        ' 2.34, rounding half to even. A width of 8 left-pads "12.50" with three spaces. Text that
        ' is not a number gives a bare "0" without decimals, padded only when a width is given.
        Assert.Equal("12.50", mdl_πινακακια.γιαSQLΑριθμο(12.5D, 2, 0, "."))
        Assert.Equal("7,00", mdl_πινακακια.γιαSQLΑριθμο(7, 2, 0, ","))
        Assert.Equal("7", mdl_πινακακια.γιαSQLΑριθμο(7, 0, 0, "."))
        Assert.Equal("2.34", mdl_πινακακια.γιαSQLΑριθμο(2.345D, 2, 0, "."))
        Assert.Equal("   12.50", mdl_πινακακια.γιαSQLΑριθμο(12.5D, 2, 8, "."))
        Assert.Equal("   0", mdl_πινακακια.γιαSQLΑριθμο("abc", 2, 4, "."))
        Assert.Equal("0", mdl_πινακακια.γιαSQLΑριθμο("abc", 2, 0, "."))
    End Sub

    <Fact>
    Sub ΗμερομηνίεςΓιαSQL()
        ' The time of day is dropped. The year, month and day overload is not validated, so
        ' February 31 passes through as written.
        Assert.Equal("CONVERT(DATETIME, '2024-03-05', 102)", mdl_πινακακια.γιαSQLημερομηνια(New Date(2024, 3, 5, 17, 30, 0)))
        Assert.Equal("CONVERT(DATETIME, '2024-02-31', 102)", mdl_πινακακια.γιαSQLημερομηνια(2024, 2, 31))
        Assert.Equal(New Date(2000, 1, 1), mdl_πινακακια.φερεΗμερομηνια("όχι ημερομηνία", New Date(2000, 1, 1)))
    End Sub

    <Fact>
    Sub ΚείμεναΤιμέςΚαιGUID()
        ' Nothing and DBNull give an empty string rather than the fallback "x".
        Assert.Equal("", mdl_πινακακια.φερεΚείμενο(Nothing, "x"))
        Assert.Equal("", mdl_πινακακια.φερεΚείμενο(DBNull.Value, "x"))
        ' Double quotes, single quotes and line breaks are all stripped.
        Assert.Equal("abc", mdl_πινακακια.φερεΚείμενοΚαθαρό("a""b'c" & vbCrLf))
        Assert.True(mdl_πινακακια.φερεBoolean("1"))
        ' Nothing gives False despite the default of True, while text that cannot be read as a
        ' boolean gives the default.
        Assert.False(mdl_πινακακια.φερεBoolean(Nothing, True))
        Assert.True(mdl_πινακακια.φερεBoolean("ίσως", True))
        Dim id = Guid.NewGuid()
        Assert.Equal(id, mdl_πινακακια.φερεGUID(id))
        ' Only a Guid value passes through; its text form gives Guid.Empty.
        Assert.Equal(Guid.Empty, mdl_πινακακια.φερεGUID(id.ToString))
    End Sub

    <Fact>
    Sub ΑναζήτησηΑπόΕλληνικάΣεΛατινικά()
        ' Each Greek letter maps to one Latin letter (ψ to c, ω to v, η to h), and accents are
        ' dropped. An asterisk becomes the SQL wildcard % and a comma becomes a dot. Empty input
        ' matches everything as "%".
        Assert.Equal("kalhmera cvmi", mdl_πινακακια._SearchAny_μετατροπή("Καλημέρα ψωμί"))
        Assert.Equal("%.", mdl_πινακακια._SearchAny_μετατροπή("*,"))
        Assert.Equal("%", mdl_πινακακια._SearchAny_μετατροπή(""))
    End Sub

    <Fact>
    Sub ΤοSQLΔιπλασιάζειΤοΕισαγωγικό()
        Dim id = Guid.NewGuid()
        Dim sql = mdl_πινακακια.φερεSQL_ΠαραστατικαΓιαΕκτυπωση(id, "Τιμολόγιο O'Brien")
        Assert.Contains($"set @ΠαραστατικόGUID = '{id}'", sql)
        ' The quote in the label is doubled, and the expected text has two spaces after the
        ' variable name, so the spacing must match exactly.
        Assert.Contains("set @ΛεκτικόΕντύπου  = 'Τιμολόγιο O''Brien'", sql)
    End Sub

    <Fact>
    Sub ΕικόναΠηγαινοέλαΜέσωBase64()
        Using image As New Bitmap(3, 2)
            image.SetPixel(2, 1, Color.Red)
            ' PNG is lossless, so both decoders must give back an image that re-encodes to the
            ' same text and still has the red pixel at (2, 1).
            Dim text = mdl_πινακακια.ImageToBase64(image, Imaging.ImageFormat.Png)
            For Each back In {mdl_πινακακια.Base64ToImage1οςΤρόπος(text), mdl_πινακακια.Base64ToImage2οςΤροπος(text)}
                Assert.Equal(text, mdl_πινακακια.ImageToBase64(back, Imaging.ImageFormat.Png))
                Assert.Equal(Color.Red.ToArgb, CType(back, Bitmap).GetPixel(2, 1).ToArgb)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' One row whose value in each column is the column's name followed by "1".
    ''' </summary>
    Private Function Πίνακας(ParamArray στήλες As String()) As DataTable
        Dim dt As New DataTable
        For Each στήλη In στήλες
            dt.Columns.Add(στήλη)
        Next
        dt.Rows.Add(στήλες.Select(Function(s) s & "1").ToArray())
        Return dt
    End Function

    <Fact>
    Sub ΓεμίζουνΤαLookUp()
        ' The fifth argument sets ReadOnly and the sixth captions the display column. The key
        ' column id is hidden.
        Dim lookUp = mdl_πινακακια.φερε_αποDT_σεLookUp(New DevExpress.XtraEditors.LookUpEdit, Πίνακας("id", "Περιγραφή"), "id", "Περιγραφή", True, "Όνομα")
        With lookUp.Properties
            Assert.Equal({"id", "Περιγραφή"}, .Columns.Select(Function(c) c.FieldName))
            Assert.Equal({"id", "Περιγραφή"}, { .ValueMember, .DisplayMember})
            Assert.False(.Columns("id").Visible)
            Assert.Equal("Όνομα", .Columns("Περιγραφή").Caption)
            Assert.True(.ReadOnly)
        End With

        Dim search = mdl_πινακακια.φερε_αποSQL_σεSearchLookUp(New DevExpress.XtraEditors.SearchLookUpEdit, Πίνακας("id", "Κωδικός", "Περιγραφή"), "id", "Περιγραφή", False, "Όνομα")
        With search.Properties
            Assert.Equal({"id", "Κωδικός", "Περιγραφή"}, .View.Columns.Select(Function(c) c.FieldName))
            Assert.False(.View.Columns("id").Visible)
            Assert.Equal("Όνομα", .View.Columns("Περιγραφή").Caption)
            Assert.Equal(1000, .PopupFormSize.Width)
            Assert.False(.View.OptionsFind.ShowFindButton)
        End With
        ' A table with columns κλειδί and Περιγραφή, lacking the id and Κωδικός columns of the
        ' call above, gives Nothing.
        Assert.Null(mdl_πινακακια.φερε_αποSQL_σεSearchLookUp(New DevExpress.XtraEditors.SearchLookUpEdit, Πίνακας("κλειδί", "Περιγραφή"), "κλειδί", "Περιγραφή", False))

        Dim repository = mdl_πινακακια.φερε_αποDT_σεRepositoryLookUp(New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit, Πίνακας("id", "Περιγραφή"), "id", "Περιγραφή", False, "Όνομα")
        Assert.True(repository.Columns("id").Visible)
        ' Unlike the plain lookup, the repository lookup keeps id visible and captioned "id", and
        ' both columns are 100 wide.
        Assert.Equal({"id|100", "Όνομα|100"}, repository.Columns.Select(Function(c) $"{c.Caption}|{c.Width}"))
    End Sub

    <Fact>
    Sub ΗΣύνδεσηΦέρνειΤηνΤιμήΣτοEditValue()
        Dim source As New Windows.Forms.BindingSource With {.DataSource = Πίνακας("id", "Περιγραφή")}
        Dim edit As New DevExpress.XtraEditors.TextEdit
        mdl_πινακακια.κανεBinding_EditValue(edit, "Περιγραφή", source)
        ' The value is taken from the binding source's current row, the table's only row, as soon
        ' as the binding is made.
        Assert.Equal("Περιγραφή1", edit.EditValue)
    End Sub

End Class
