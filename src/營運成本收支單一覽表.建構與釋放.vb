' Partial Windows Forms class whose constructor builds the controls through InitializeComponent
' and whose Dispose override releases the component container before the base form. It declares
' the form's controls plus form-level datasets, counters and Excel interop objects.
Imports System.Windows
Imports System.Management
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 營運成本收支單一覽表
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base Dispose still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 餘2_lb As Label
    Friend WithEvents 美金支出_tb As TextBox
    Friend WithEvents 支出2_lb As Label
    Friend WithEvents 美金現金_tb As TextBox
    Friend WithEvents 現金2_lb As Label
    Friend WithEvents 語言_dgv As DataGridView
    Friend WithEvents 到_lb As Label

    ''' <summary>
    ''' ReadOnly fixes only which DataSet each field refers to; the tables inside can still change.
    ''' </summary>
    ReadOnly ds As New DataSet
    ReadOnly ds1 As New DataSet
    ReadOnly ds2 As New DataSet
    Dim ds4 As New DataSet
    Dim DTP As String
    Dim N1 As Integer
    Dim N2 As Integer
    ''' <summary>
    ''' Upper bound 0 makes this a one-element array.
    ''' </summary>
    Dim 對話框(0) As String
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
    Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
End Class
