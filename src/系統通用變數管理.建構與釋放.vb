' Builds the form's designer controls on construction and, on disposal, releases its component
' container before the base form cleans up.
Partial Public Class 系統通用變數管理
    Inherits System.Windows.Forms.Form

    Private ReadOnly ds4 As New DataSet
    Private ReadOnly 對話框(4) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            ' Sits in Finally so the base form's cleanup still runs if releasing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
