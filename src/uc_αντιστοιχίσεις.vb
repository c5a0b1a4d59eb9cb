Imports System.ComponentModel

''' <summary>
''' What the mapping screens share: a grid over the list of params\{αρχείο}, whose rows can be
''' added, changed and deleted, and Αποθήκευση writes the list back in the form that the
''' conversions read.
''' </summary>
Public Class uc_αντιστοιχίσεις(Of T)

    Private ReadOnly αρχείο As String
    Private ReadOnly λίστα As BindingList(Of T)

    Protected Sub New(ByVal αρχείο As String)
        Me.InitializeComponent()
        Me.αρχείο = αρχείο
        λίστα = New BindingList(Of T)(φέρε())
        GridControl1.DataSource = λίστα
    End Sub

    ''' <summary>
    ''' The list held in params\{αρχείο}, or an empty list when there is no such file.
    ''' </summary>
    Public Shared Function φέρεΑπόΑρχείο(ByVal αρχείο As String) As List(Of T)
        Dim xmlFile As String = My.Application.Info.DirectoryPath & "\params\" & αρχείο
        If Not System.IO.File.Exists(xmlFile) Then Return New List(Of T)
        Dim reader As New System.Xml.Serialization.XmlSerializer(GetType(List(Of T)))
        Using file As New System.IO.StreamReader(xmlFile)
            Return DirectCast(reader.Deserialize(file), List(Of T))
        End Using
    End Function

    Protected Overridable Function φέρε() As List(Of T)
        Return φέρεΑπόΑρχείο(αρχείο)
    End Function

    Protected Overridable Sub αποθήκευσε(ByVal items As List(Of T))
        Dim writer As New System.Xml.Serialization.XmlSerializer(GetType(List(Of T)))
        Using file As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\params\" & αρχείο)
            writer.Serialize(file, items)
        End Using
    End Sub

    Private Sub αποθηκευσηBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles αποθηκευσηBarButtonItem.ItemClick
        Try
            GridView1.CloseEditor()
            GridView1.UpdateCurrentRow()
            αποθήκευσε(λίστα.ToList)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GridView1.DeleteSelectedRows()
    End Sub

    Private Sub κλεισιμοBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles κλεισιμοBarButtonItem.ItemClick
        ' Disposing the control removes it from its host.
        Me.Dispose()
    End Sub

End Class
