' Stand-in for DevExpress.XtraSplashScreen and DevExpress.XtraWaitForm (DevExpress is served by no
' registry here), on WinForms: the manager shows the wait form of the given type on the caller's
' thread and hands it the description and the commands.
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
            waitForm.Refresh()
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            waitForm.SetDescription(description)
            waitForm.Refresh()
        End Sub

        Public Sub SendCommand(cmd As [Enum], arg As Object)
            waitForm.ProcessCommand(cmd, arg)
            waitForm.Refresh()
        End Sub

        Public Sub CloseWaitForm()
            waitForm.Close()
            waitForm = Nothing
        End Sub
    End Class

End Namespace
