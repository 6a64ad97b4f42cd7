Namespace My

    ' Under Mono a screen whose Load sets MdiParent has its handle recreated, and a paint for its form still arrives after the
    ' screen closes. That paint goes to Mono's own window procedure, as for a window without a form, not to the closed form.
    Partial Friend Class MyApplication
        Implements IMessageFilter

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            System.Windows.Forms.Application.AddMessageFilter(Me)
        End Sub

        Private Function 已關閉畫面的重繪(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Dim 畫面 = TryCast(Control.FromHandle(m.HWnd), Form)
            If (m.Msg <> &HF AndAlso m.Msg <> &H85) OrElse 畫面 Is Nothing OrElse Not 畫面.IsDisposed Then Return False
            Call New NativeWindow().DefWndProc(m)
            Return True
        End Function
    End Class
End Namespace
