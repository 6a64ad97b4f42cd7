Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.ApplicationServices
Imports harusametaku

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents 主頁明細_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 報告移交單_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 報告移交_bt As System.Windows.Forms.Button
    Friend WithEvents 視窗2_pl As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents A01_lb As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents CanceL2_bt As System.Windows.Forms.Button
    Friend WithEvents B01_tb As System.Windows.Forms.TextBox
    Friend WithEvents B09_tb As System.Windows.Forms.TextBox
    Friend WithEvents B08_tb As System.Windows.Forms.TextBox
    Friend WithEvents B07_tb As System.Windows.Forms.TextBox
    Friend WithEvents B06_tb As System.Windows.Forms.TextBox
    Friend WithEvents B05_tb As System.Windows.Forms.TextBox
    Friend WithEvents B04_tb As System.Windows.Forms.TextBox
    Friend WithEvents B03_tb As System.Windows.Forms.TextBox
    Friend WithEvents B02_tb As System.Windows.Forms.TextBox
    Friend WithEvents B43_tb As System.Windows.Forms.TextBox
    Friend WithEvents B42_tb As System.Windows.Forms.TextBox
    Friend WithEvents B40_tb As System.Windows.Forms.TextBox
    Friend WithEvents B41_tb As System.Windows.Forms.TextBox
    Friend WithEvents B39_tb As System.Windows.Forms.TextBox
    Friend WithEvents B38_tb As System.Windows.Forms.TextBox
    Friend WithEvents B37_tb As System.Windows.Forms.TextBox
    Friend WithEvents B36_tb As System.Windows.Forms.TextBox
    Friend WithEvents B35_tb As System.Windows.Forms.TextBox
    Friend WithEvents B34_tb As System.Windows.Forms.TextBox
    Friend WithEvents B33_tb As System.Windows.Forms.TextBox
    Friend WithEvents B32_tb As System.Windows.Forms.TextBox
    Friend WithEvents B29_tb As System.Windows.Forms.TextBox
    Friend WithEvents B28_tb As System.Windows.Forms.TextBox
    Friend WithEvents B27_tb As System.Windows.Forms.TextBox
    Friend WithEvents B26_tb As System.Windows.Forms.TextBox
    Friend WithEvents B25_tb As System.Windows.Forms.TextBox
    Friend WithEvents B24_tb As System.Windows.Forms.TextBox
    Friend WithEvents B31_tb As System.Windows.Forms.TextBox
    Friend WithEvents B23_tb As System.Windows.Forms.TextBox
    Friend WithEvents B22_tb As System.Windows.Forms.TextBox
    Friend WithEvents B30_tb As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents B21_tb As System.Windows.Forms.TextBox
    Friend WithEvents B20_tb As System.Windows.Forms.TextBox
    Friend WithEvents B19_tb As System.Windows.Forms.TextBox
    Friend WithEvents B18_tb As System.Windows.Forms.TextBox
    Friend WithEvents B17_tb As System.Windows.Forms.TextBox
    Friend WithEvents B16_tb As System.Windows.Forms.TextBox
    Friend WithEvents B15_tb As System.Windows.Forms.TextBox
    Friend WithEvents B14_tb As System.Windows.Forms.TextBox
    Friend WithEvents B13_tb As System.Windows.Forms.TextBox
    Friend WithEvents B12_tb As System.Windows.Forms.TextBox
    Friend WithEvents B11_tb As System.Windows.Forms.TextBox
    Friend WithEvents B10_tb As System.Windows.Forms.TextBox
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents B46_tb As System.Windows.Forms.TextBox
    Friend WithEvents B45_tb As System.Windows.Forms.TextBox
    Friend WithEvents B44_tb As System.Windows.Forms.TextBox
    Friend WithEvents 縮放2_bt As System.Windows.Forms.Button
    Friend WithEvents J2_PB As System.Windows.Forms.PictureBox
    Friend WithEvents JCS_PB As System.Windows.Forms.PictureBox
    Friend WithEvents 甲方_tb As System.Windows.Forms.TextBox
    Friend WithEvents 主頁_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 請款單_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 新版_ch As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' A Dim at class level is Private. Unlike a local, it keeps its value between event handler
    ''' calls, so whatever one handler leaves here is what the next one sees.
    ''' </summary>
    Dim ESTR As String

    'Excel用全域變數
    Dim xlApp As Excel.Application
    ''' <summary>
    ''' Workbook and Worksheet are Excel objects reached through COM Interop. While a field here
    ''' still references one, that object is not released, and the Excel process behind it can stay
    ''' running after the form stops using it.
    ''' </summary>
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet


    ''' <summary>
    ''' These are fields, so a value set in one mouse or event handler survives until the next one
    ''' runs. Long is 64-bit in Visual Basic, so it holds any Integer coordinate without loss.
    ''' </summary>
    Dim OldX As Long, OldY As Long, drag As Boolean
    ''' <summary>
    ''' A Boolean field starts as False when the form is created and changes only when code assigns
    ''' it.
    ''' </summary>
    Dim 放大 As Boolean

End Class
