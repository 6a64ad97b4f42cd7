' Stand-in for the DotNetBarcode library (not served by any registry): class DotNetBarcode in namespace System (where `New DotNetBarcode` and `Imports System.DotNetBarcode` find it), drawing QR codes with ZXing.Net.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports ZXing
Imports ZXing.QrCode

Namespace System
    Public Class DotNetBarcode
        ''' <summary>Barcode kinds. A class of constants: an Enum would bring Enum.Format into files that import Types, hiding VB's Format.</summary>
        Public NotInheritable Class Types
            Public Const QRCode As Integer = 0
            Private Sub New()
            End Sub
        End Class

        Public Property Type As Integer = Types.QRCode
        ''' <summary>Width of the blank margin around the code, in modules.</summary>
        Public Property QRQuitZone As Integer = 4

        ''' <summary>Draws Data as a QR code with its top-left corner (margin included) at X, Y, each module Size pixels square; empty Data draws nothing.</summary>
        Public Sub QRWriteBar(Data As String, X As Single, Y As Single, Size As Single, g As Graphics)
            If String.IsNullOrEmpty(Data) Then Return
            Dim 參數 As New Dictionary(Of EncodeHintType, Object) From {{EncodeHintType.MARGIN, QRQuitZone}}
            If Data.Any(Function(ch) AscW(ch) > 255) Then 參數(EncodeHintType.CHARACTER_SET) = "UTF-8"
            Dim 點陣 = New QRCodeWriter().encode(Data, BarcodeFormat.QR_CODE, 0, 0, 參數)
            g.FillRectangle(Brushes.White, X, Y, 點陣.Width * Size, 點陣.Height * Size)
            For 列 = 0 To 點陣.Height - 1
                For 欄 = 0 To 點陣.Width - 1
                    If 點陣(欄, 列) Then g.FillRectangle(Brushes.Black, X + 欄 * Size, Y + 列 * Size, Size, Size)
                Next
            Next
        End Sub
    End Class
End Namespace
