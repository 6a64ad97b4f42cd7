' Stand-in for System.Management (WMI), which throws NotImplementedException under Mono: answers WQL queries on Win32_DiskDrive, Win32_PhysicalMedia and MSFT_PhysicalDisk with the disks that Linux lists in /sys/block.
Imports System.Collections
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ManagementException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>Runs "SELECT * | p1, p2 FROM class [WHERE p = 'v' [AND ...]]"; the scope (namespace path) is not needed here.</summary>
    Public Class ManagementObjectSearcher
        Implements IDisposable
        Public ReadOnly Property QueryString As String

        Public Sub New(queryString As String)
            Me.QueryString = queryString
        End Sub

        ''' <summary>
        ''' The scope is ignored, so MSFT_PhysicalDisk is answered here, whereas WMI knows that
        ''' class only in the Windows Storage namespace and gives "Invalid class" elsewhere.
        ''' </summary>
        Public Sub New(scope As String, queryString As String)
            Me.QueryString = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            ' Only equality tests joined by AND are evaluated as WQL does; OR, LIKE and the other
            ' operators are not understood by the parsing below.
            Dim m = Regex.Match(QueryString, "^\s*SELECT\s+(.+?)\s+FROM\s+(\w+)(?:\s+WHERE\s+(.+?))?\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ManagementException("Invalid query")
            Dim 結果 = 實體.列出(m.Groups(2).Value).AsEnumerable()
            If m.Groups(3).Success Then
                For Each 條件 In Regex.Split(m.Groups(3).Value, "\s+AND\s+", RegexOptions.IgnoreCase)
                    Dim c = Regex.Match(條件, "^\s*(\w+)\s*=\s*'?(.*?)'?\s*$")
                    If Not c.Success Then Throw New ManagementException("Invalid query")
                    Dim 名 = c.Groups(1).Value, 值 = c.Groups(2).Value.Replace("\\", "\")
                    結果 = 結果.Where(Function(p) p.ContainsKey(名) AndAlso String.Equals(Convert.ToString(p(名)), 值, StringComparison.OrdinalIgnoreCase)).ToList()
                Next
            End If
            Dim 欄 = m.Groups(1).Value.Trim()
            If 欄 <> "*" Then
                Dim 名單 = 欄.Split(","c).Select(Function(s) s.Trim()).ToList()
                結果 = 結果.Select(Function(p) p.Where(Function(kv) 名單.Contains(kv.Key, StringComparer.OrdinalIgnoreCase)).ToDictionary(Function(kv) kv.Key, Function(kv) kv.Value, StringComparer.OrdinalIgnoreCase))
            End If
            Return New ManagementObjectCollection(結果.Select(Function(p) New ManagementObject(p)).ToList())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable(Of ManagementObject), IDisposable
        Private ReadOnly 項目 As List(Of ManagementObject)

        Friend Sub New(items As List(Of ManagementObject))
            項目 = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return 項目.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of ManagementObject) Implements IEnumerable(Of ManagementObject).GetEnumerator
            Return 項目.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return 項目.GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementBaseObject
        Implements IDisposable
        Friend ReadOnly 屬性 As Dictionary(Of String, Object)

        Friend Sub New(properties As Dictionary(Of String, Object))
            屬性 = properties
        End Sub

        ''' <summary>As WMI, a property that the class or the SELECT list does not hold gives "Not found".</summary>
        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                If Not 屬性.ContainsKey(propertyName) Then Throw New ManagementException("Not found")
                Return 屬性(propertyName)
            End Get
        End Property

        Public Function GetPropertyValue(propertyName As String) As Object
            Return Item(propertyName)
        End Function

        Public ReadOnly Property Properties As PropertyDataCollection
            Get
                Return New PropertyDataCollection(Me)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject
        Friend Sub New(properties As Dictionary(Of String, Object))
            MyBase.New(properties)
        End Sub
    End Class

    Public Class PropertyDataCollection
        Implements IEnumerable(Of PropertyData)
        Private ReadOnly 物件 As ManagementBaseObject

        Friend Sub New(owner As ManagementBaseObject)
            物件 = owner
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                Return New PropertyData(propertyName, 物件(propertyName))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return 物件.屬性.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of PropertyData) Implements IEnumerable(Of PropertyData).GetEnumerator
            Return 物件.屬性.Select(Function(kv) New PropertyData(kv.Key, kv.Value)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class PropertyData
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object
        Friend Sub New(name As String, value As Object)
            Me.Name = name : Me.Value = value
        End Sub
    End Class

    ''' <summary>The physical disks in /sys/block (virtual ones such as loop/zram, CD and floppy drives left out), numbered in name order.</summary>
    Friend Module 實體
        Function 列出(類別 As String) As List(Of Dictionary(Of String, Object))
            Dim 類 = 類別.ToUpperInvariant()
            If Not {"WIN32_DISKDRIVE", "WIN32_PHYSICALMEDIA", "MSFT_PHYSICALDISK"}.Contains(類) Then Throw New ManagementException("Invalid class")
            Dim 清單 As New List(Of Dictionary(Of String, Object))
            Dim 磁碟 = If(Directory.Exists("/sys/block"), Directory.GetDirectories("/sys/block"), {})
            Dim 序 = 0
            For Each d In 磁碟.Where(Function(x) Directory.Exists(Path.Combine(x, "device")) AndAlso Not Regex.IsMatch(Path.GetFileName(x), "^(sr|fd)\d")).OrderBy(Function(x) x, StringComparer.Ordinal)
                ' DeviceID, Name and Tag are Linux paths such as /dev/sda, not the
                ' \\.\PHYSICALDRIVE0 form WMI gives, and Index counts disks in name order rather
                ' than by the system's disk number.
                Dim 名 = "/dev/" & Path.GetFileName(d)
                Dim 型號 = 讀(d, "device/model")
                Dim 序號 = 讀(d, "device/serial", "serial", "device/wwid", "wwid")
                ' Each class carries only the properties set below, so asking for any other
                ' property that WMI would return, often as null, throws "Not found" here.
                Dim p As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                Select Case 類
                    Case "WIN32_DISKDRIVE"
                        p("DeviceID") = 名 : p("Name") = 名 : p("Index") = CUInt(序)
                        p("Model") = 型號 : p("Caption") = 型號 : p("SerialNumber") = 序號
                        p("MediaType") = If(讀(d, "removable") = "1", "Removable Media", "Fixed hard disk media")
                        Dim 區塊 As ULong
                        ' Size is the /sys sector count times 512, the full capacity, while WMI
                        ' derives it from the reported disk geometry and usually gives slightly
                        ' less.
                        If ULong.TryParse(讀(d, "size"), 區塊) Then p("Size") = 區塊 * 512UL
                    Case "WIN32_PHYSICALMEDIA"
                        p("Tag") = 名 : p("SerialNumber") = 序號
                    Case Else
                        ' MediaType: 3 = HDD (rotational), 4 = SSD, 0 = unspecified.
                        p("DeviceId") = CStr(序) : p("FriendlyName") = 型號 : p("SerialNumber") = 序號
                        Dim 旋轉 = 讀(d, "queue/rotational")
                        p("MediaType") = CUShort(If(旋轉 = "1", 3, If(旋轉 = "0", 4, 0)))
                End Select
                清單.Add(p)
                序 += 1
            Next
            Return 清單
        End Function

        ''' <summary>The first of the files that exists and is not empty, trimmed.</summary>
        Private Function 讀(d As String, ParamArray 檔 As String()) As String
            For Each f In 檔
                Dim p = Path.Combine(d, f)
                If File.Exists(p) Then
                    Dim s = File.ReadAllText(p).Trim()
                    If s <> "" Then Return s
                End If
            Next
            Return ""
        End Function
    End Module

End Namespace
