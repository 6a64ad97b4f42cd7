' Handles the form's construction and teardown: each instance gets nine read-only DataSets, its
' designer controls are built in the constructor, and designer components are released on
' disposal.
Imports System.Data

Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    'Windows Form 設計工具需要使用到這個。

    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Private ReadOnly ds6 As New DataSet
    Private ReadOnly ds7 As New DataSet
    Private ReadOnly ds8 As New DataSet
    Private ReadOnly ds9 As New DataSet
    Private ReadOnly ds10 As New DataSet
    Private ReadOnly ds11 As New DataSet
    Private ReadOnly ds15 As New DataSet
    Private EDR As Integer = 0

    ''' <summary>
    ''' VB field initializers run before this body, so the DataSets already exist when
    ''' InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Skips components when called from finalization, or when the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing components throws, so the base form always releases its own
            ' resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
