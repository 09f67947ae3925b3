Imports System.ComponentModel
Imports Google.Cloud.Firestore

Partial Public Class cTest
    Inherits System.Windows.Forms.Form

    Dim deactiveCount As Int32 = 0                      ' bien dem so lan deactivate
    Public testList As New List(Of String)              ' danh sach bai test
    Public testStatusList As New List(Of Int32)         ' danh sach trang thai
    Public testAnswerList As New List(Of String)        ' danh sach cau tra loi
    Public testLocationList As New List(Of Int32)       ' danh sach vi tri tuong ung trong live
    Public testRandList As New List(Of Int32)           ' danh sach dao

    Public currentTest As Int32 = 1                                 ' bien luu cau dang lam
    Public testMapList As New List(Of Dictionary(Of String, Object))   ' map hien tai hoc sinh dang lam

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form release its resources even when disposing the
        ' components throws.
        Try
            ' Components are disposed only on an explicit Dispose call; when finalizing, disposing
            ' is False and they are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
