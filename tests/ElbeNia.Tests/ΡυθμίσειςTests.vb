''' <summary>
''' Checks the settings screens by going through their own grids and save buttons and then reading
''' the result through the converters. The constructor writes defaults with one liquidity account,
''' two project mappings and empty trade and entity mappings. ΠρόσθεσεΚαιΑποθήκευσε adds a row to a
''' mapping screen's BindingList and saves, expecting no messages. Lookups are then called on
''' uc_Form1 and uc_Form2 instances created separately from the edited screens. The tests cover
''' adding rows, deleting the selected row, and checking that defaults keep the fields that were not
''' edited.
''' </summary>
Public Class ΡυθμίσειςTests

    Public Sub New()
        Γράψε("προεπιλογές.xml", New προεπιλογέςClass With {.ΤύποςΠαραστατικού = "ΜΣΘ", .Version = "3", .CurrencyRate = 1,
              ._ΛογαριασμόςΤαμείουGUID = New List(Of fLiquidityAccountGID) From {New fLiquidityAccountGID With {.excel = "K1", .entersoft = "LA-1"}}})
        Γράψε("fADProjectGID.xml", New List(Of fADProjectGID) From {
              New fADProjectGID With {.excel = "P1", .entersoft = "PRJ-1"}, New fADProjectGID With {.excel = "P2", .entersoft = "PRJ-2"}})
        Γράψε("fTradeAccountGID.xml", New List(Of fTradeAccountGID))
        Γράψε("fItemGID_and_fSpecialAccountGID.xml", New List(Of fItemGID_and_fSpecialAccountGID))
    End Sub

    ''' <summary>Adds a row through the screen's grid source, as its new-item row does, and saves.</summary>
    Private Function ΠρόσθεσεΚαιΑποθήκευσε(Of T)(μενού As String, γραμμή As T) As uc_αντιστοιχίσεις(Of T)
        Dim screen = CType(Άνοιξε(μενού), uc_αντιστοιχίσεις(Of T))
        CType(screen.GridControl1.DataSource, ComponentModel.BindingList(Of T)).Add(γραμμή)
        ' An empty list means the save raised no messages.
        Assert.Empty(ΜεΑπαντήσεις(Sub() screen.αποθηκευσηBarButtonItem.PerformClick()))
        Return screen
    End Function

    <Fact>
    Sub ΓραμμήΠουΑποθηκεύτηκεΤηΒρίσκουνΟιΜετατροπές()
        ΠρόσθεσεΚαιΑποθήκευσε("Έργα", New fADProjectGID With {.excel = "P7", .entersoft = "PRJ-7"})
        ΠρόσθεσεΚαιΑποθήκευσε("Εμπορικοί λογαριασμοί", New fTradeAccountGID With {.excel = "E7", .csv = "C7", .entersoft = "TA-7"})
        ΠρόσθεσεΚαιΑποθήκευσε("Κωδικοί οντοτήτων", New fItemGID_and_fSpecialAccountGID With {.excel = "70.00", .entersoft = "SPEC-70", .ΕίδοςΛογαριασμού = ΕίδοςΛογαριασμού.ΕιδικόςΛογαριασμός})
        ΠρόσθεσεΚαιΑποθήκευσε("Χρηματικοί λογαριασμοί", New fLiquidityAccountGID With {.excel = "K7", .entersoft = "LA-7"})

        ' These are new form instances, so a passing lookup shows the value came from the saved
        ' files and not from the edited screen.
        Dim αρθρο As New uc_Form1, πληρωμές As New uc_Form2
        Assert.Equal("PRJ-7", Κάλεσε(αρθρο, "φερεfADProjectGID", "P7"))
        ' P1 was written by the constructor, so saving the added row P7 kept the existing rows as
        ' well.
        Assert.Equal("PRJ-1", Κάλεσε(αρθρο, "φερεfADProjectGID", "P1"))
        Assert.Equal("TA-7", Κάλεσε(αρθρο, "φερεFTradeAccountGID", "E7"))
        ' The same saved trade row is found by its excel code from uc_Form1 and by its csv code
        ' from uc_Form2.
        Assert.Equal("TA-7", Κάλεσε(πληρωμές, "φερεFTradeAccountGID", "C7"))
        Assert.Equal(ΕίδοςΛογαριασμού.ΕιδικόςΛογαριασμός, αρθρο.ΕύρεσηΕίδουςΛογαριασμού("70.00").ΕίδοςΛογαριασμού)
        Assert.Equal("LA-7", Κάλεσε(πληρωμές, "φερεFLiquidityAccountGID", "K7"))
        Assert.Equal("LA-1", Κάλεσε(πληρωμές, "φερεFLiquidityAccountGID", "K1"))
        Dim προ = New προεπιλογέςClass().φέρε()
        ' Saving the mapping screens left the constructor's defaults unchanged.
        Assert.Equal({"ΜΣΘ", "3"}, {προ.ΤύποςΠαραστατικού, προ.Version})
    End Sub

    <Fact>
    Sub ΗΕπιλεγμένηΓραμμήΣβήνεται()
        Dim screen = CType(Άνοιξε("Έργα"), uc_fADProjectGID)
        Dim grid = CType(screen.GridControl1.Controls(0), DataGridView)
        ' Row 0 is P1, the first project written by the constructor.
        grid.CurrentCell = grid.Rows(0).Cells(0)
        screen.BarButtonItem1.PerformClick()
        Assert.Empty(ΜεΑπαντήσεις(Sub() screen.αποθηκευσηBarButtonItem.PerformClick()))
        ' A code with no mapping gives an empty string, and the other row P2 survives the delete.
        Assert.Equal("", Κάλεσε(New uc_Form1, "φερεfADProjectGID", "P1"))
        Assert.Equal("PRJ-2", Κάλεσε(New uc_Form1, "φερεfADProjectGID", "P2"))
    End Sub

    <Fact>
    Sub ΟιΠροεπιλογέςΚρατούνΌσαΔενΆλλαξαν()
        Dim screen As New uc_προεπιλογές
        ' Only ADReasoning is edited on the grid's selected object before saving.
        CType(screen.PropertyGridControl1.SelectedObject, προεπιλογέςClass).ADReasoning = "Μισθοδοσία"
        Assert.Empty(ΜεΑπαντήσεις(Sub() screen.αποθηκευσηBarButtonItem.PerformClick()))
        Dim προ = New προεπιλογέςClass().φέρε()
        ' The fields that were not edited keep the constructor's values, for example CurrencyRate
        ' 1 still prints as 1 and the single cash account is still K1.
        Assert.Equal({"Μισθοδοσία", "ΜΣΘ", "3", "1", "K1"}, {προ.ADReasoning, προ.ΤύποςΠαραστατικού, προ.Version, προ.CurrencyRate.ToString, προ._ΛογαριασμόςΤαμείουGUID.Single().excel})
    End Sub

End Class
