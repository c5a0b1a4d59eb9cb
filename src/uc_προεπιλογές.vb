''' <summary>
''' Shows every field of the stored defaults, or of new empty defaults when none are stored, and
''' saves them with Αποθήκευση.
''' </summary>
Public Class uc_προεπιλογές

    Public Sub New()
        Me.InitializeComponent()
        PropertyGridControl1.SelectedObject = προεπιλογέςClass.φέρεΉΝέες()
    End Sub

    Private Sub αποθηκευσηBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles αποθηκευσηBarButtonItem.ItemClick
        Try
            Dim προ As προεπιλογέςClass = CType(PropertyGridControl1.SelectedObject, προεπιλογέςClass)
            προ.ΑποθηκευσεΣεΑρχείο(προ)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub κλεισιμοBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles κλεισιμοBarButtonItem.ItemClick
        ' Disposing the control removes it from its host.
        Me.Dispose()
    End Sub

End Class
