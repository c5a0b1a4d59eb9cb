' Stand-in for DevExpress.XtraSplashScreen and DevExpress.XtraWaitForm (DevExpress is served by no
' registry here), on WinForms: the manager shows the wait form of the given type on the caller's
' thread, hands it the description and the commands, and has it painted while the caller holds the
' thread, without running the user's clicks and keys.
Namespace DevExpress.XtraWaitForm

    Public Class WaitForm
        Inherits XtraEditors.XtraForm

        Public Overridable Sub SetDescription(description As String)
        End Sub

        Public Overridable Sub ProcessCommand(cmd As [Enum], arg As Object)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraSplashScreen

    Public Enum SplashFormStartPosition
        [Default]
        CenterScreen
        Manual
    End Enum

    Public Class SplashScreenManager
        Inherits Component
        Implements IMessageFilter
        Private ReadOnly waitFormType As Type
        Private waitForm As XtraWaitForm.WaitForm
        Public Property ClosingDelay As Integer
        Public Property SplashFormStartPosition As SplashFormStartPosition

        Public Sub New(parentForm As Form, waitFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            Me.waitFormType = waitFormType
        End Sub

        Public ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return waitForm IsNot Nothing AndAlso waitForm.Visible
            End Get
        End Property

        Public Sub ShowWaitForm()
            waitForm = CType(Activator.CreateInstance(waitFormType), XtraWaitForm.WaitForm)
            If SplashFormStartPosition = SplashFormStartPosition.CenterScreen Then waitForm.StartPosition = FormStartPosition.CenterScreen
            waitForm.TopMost = True
            waitForm.Show()
            PaintWaitForm()
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            waitForm.SetDescription(description)
            PaintWaitForm()
        End Sub

        Public Sub SendCommand(cmd As [Enum], arg As Object)
            waitForm.ProcessCommand(cmd, arg)
            PaintWaitForm()
        End Sub

        ''' <summary>
        ''' The caller holds the UI thread while the wait form shows, so the waiting messages are
        ''' handled here, those of the mouse and the keyboard dropped.
        ''' </summary>
        Private Sub PaintWaitForm()
            Application.AddMessageFilter(Me)
            Try
                Application.DoEvents()
            Finally
                Application.RemoveMessageFilter(Me)
            End Try
        End Sub

        ''' <summary>The window frame's mouse messages, the keyboard's and the mouse's.</summary>
        Private Function IsUserInput(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Return m.Msg >= &HA0 AndAlso m.Msg <= &HAD OrElse m.Msg >= &H100 AndAlso m.Msg <= &H109 OrElse m.Msg >= &H200 AndAlso m.Msg <= &H20E
        End Function

        Public Sub CloseWaitForm()
            waitForm.Close()
            waitForm = Nothing
        End Sub
    End Class

End Namespace
