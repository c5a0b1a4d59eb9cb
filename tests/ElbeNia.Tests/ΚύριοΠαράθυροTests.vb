''' <summary>
''' Drives the main window through its accordion menu and its startup. Each menu entry must place
''' its own screen, docked to fill, in the container, and that screen's close button must empty the
''' container again. The licence check must refuse, with exactly one dialog, when the activation key
''' file is gone. Showing a new main window must delete leftover _tmpLayout files while it reports
''' the missing licence.
''' </summary>
Public Class ΚύριοΠαράθυροTests

    <Theory>
    <InlineData("Αρθρο (xlsx)", GetType(uc_Form1))>
    <InlineData("Πληρωμές (csv)", GetType(uc_Form2))>
    <InlineData("Έργα", GetType(uc_fADProjectGID))>
    <InlineData("Εμπορικοί λογαριασμοί", GetType(uc_fTradeAccountGID))>
    <InlineData("Χρηματικοί λογαριασμοί", GetType(uc_fLiquidityAccountGID))>
    <InlineData("Κωδικοί οντοτήτων", GetType(uc_fItemGID_and_fSpecialAccountGID))>
    Sub ΚάθεΕπιλογήΑνοίγειΤηνΟθόνηΤηςΚαιΤοΚλείσιμοΤηνΚλείνει(κείμενο As String, οθόνη As Type)
        Dim screen = Άνοιξε(κείμενο)
        Assert.IsType(οθόνη, screen)
        Assert.Equal(DockStyle.Fill, screen.Dock)
        ' The close button is a non-public property found by name, so renaming it breaks this
        ' lookup.
        Dim κλείσιμο = screen.GetType().GetProperty("κλεισιμοBarButtonItem", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        CType(κλείσιμο.GetValue(screen), DevExpress.XtraBars.BarItem).PerformClick()
        Assert.Empty(Global.ElbeNia.My.MyProject.Forms.xf_main.FluentDesignFormContainer1.Controls)
    End Sub

    <Fact>
    Sub ΧωρίςΚλειδίΚαιΜεΆκυροΗΆδειαΑπορρίπτεται()
        File.Delete(Path.Combine(Φάκελος, "lic-ActivationKey.txt"))
        Dim ok As Boolean = True
        ' ok starts as True, so the assertion passes only if the method really returned False.
        Dim said = ΜεΑπαντήσεις(Sub() ok = New xf_main().ΑδειαΧρησηςΒασει_MAC_ADDR_LanAdapter())
        Assert.False(ok)
        Assert.Single(said)
    End Sub

    <Fact>
    Sub ΣτηνΕκκίνησηΣβήνονταιΤα_tmpLayout()
        Dim leftover = Path.Combine(Φάκελος, "_tmpLayout1.xml")
        File.WriteAllText(leftover, "")
        Dim said = ΜεΑπαντήσεις(
            Sub()
                Dim main As New xf_main
                main.Show()
                ' Messages are pumped so that the startup work started by Show can run. The
                ' 20-second cap keeps the test from hanging when the file is never deleted.
                Dim until = Date.Now.AddSeconds(20)
                While File.Exists(leftover) AndAlso Date.Now < until
                    Application.DoEvents()
                End While
                Application.DoEvents()
            End Sub)
        Assert.False(File.Exists(leftover))
        Assert.Contains(said, Function(s) s.Contains("Εκτός άδειας χρήσης"))
    End Sub

End Class
