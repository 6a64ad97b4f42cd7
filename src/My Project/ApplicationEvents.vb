Namespace My

    Partial Friend Class MyApplication

        ' Mono raises this for every exception of the UI thread. A screen closed after its Load set MdiParent still gets
        ' a paint under Mono, for which its disposed form throws: nothing is left to paint, and the program goes on.
        ' Any other exception is written out and ends the program, as Mono does when no handler is set.
        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Dim 已關閉 = TryCast(e.Exception, ObjectDisposedException)
            If 已關閉 IsNot Nothing AndAlso GetType(Form).IsAssignableFrom(Type.GetType(已關閉.ObjectName)) Then e.ExitApplication = False : Return
            Console.WriteLine(e.Exception.ToString())
        End Sub
    End Class
End Namespace
