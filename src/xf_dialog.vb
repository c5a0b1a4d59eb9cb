Public Class xf_dialog

    ''' <summary>
    ''' The two flags show or hide the OK and the Cancel button; OK closes with DialogResult.OK,
    ''' Cancel with DialogResult.Cancel.
    ''' </summary>
    Public Sub New(ByVal οκΟρατό As Boolean, ByVal ακυροΟρατό As Boolean)
        Me.InitializeComponent()
        Me.οκSimpleButton.Visible = οκΟρατό
        Me.ακυροSimpleButton.Visible = ακυροΟρατό
    End Sub

End Class
