''' <summary>
''' Wait form whose caption text and progress bar are driven by the caller: SetDescription updates
''' the label, and ProcessCommand takes δειξεProgressBar commands with an integer argument.
''' </summary>
Public Class WaitForm1

    Public Overrides Sub SetDescription(ByVal description As String)
        MyBase.SetDescription(description)
        Me.descriptionLabel.Text = description
    End Sub

    ''' <summary>
    ''' The commands of δειξεProgressBar set the progress bar's maximum, minimum and value.
    ''' </summary>
    Public Overrides Sub ProcessCommand(ByVal cmd As System.Enum, ByVal arg As Object)
        MyBase.ProcessCommand(cmd, arg)
        Select Case CType(cmd, δειξεProgressBar)
            Case δειξεProgressBar.progressBar_μεγιστο
                Me.ProgressBar1.Maximum = CInt(arg)
            Case δειξεProgressBar.progressBar_ελαχιστο
                Me.ProgressBar1.Minimum = CInt(arg)
            Case δειξεProgressBar.progressBar_τιμη
                ' A value outside the current Minimum to Maximum range throws, so callers send the
                ' bounds before the value.
                Me.ProgressBar1.Value = CInt(arg)
        End Select
    End Sub

    Public Enum δειξεProgressBar
        progressBar_μεγιστο
        progressBar_ελαχιστο
        progressBar_τιμη
    End Enum

End Class
