' Declares the form's fields, and a constructor that builds its designer-made controls through
' InitializeComponent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 合約文件簽回存檔
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Dim 放大 As Boolean
    Dim 圖片資料庫指定 As String
    Dim DGVX As Integer
    Dim 列高 As Integer
    Dim OldX As Long
    Dim OldY As Long
    Dim drag As Boolean

    ''' <summary>
    ''' The controls exist only after InitializeComponent runs, so any later setup added here
    ''' belongs after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
