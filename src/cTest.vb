' Declares the controls and fields of a Windows Forms form: labels, radio buttons, picture boxes,
' three timers, a Firestore document snapshot, time values, flags and counters.
Imports Google.Cloud.Firestore

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cTest
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause receive the events of these controls.
    ''' </summary>
    Friend WithEvents lblAnswer3 As Label
    Friend WithEvents rbAnswer1 As RadioButton
    Friend WithEvents rbAnswer2 As RadioButton
    Friend WithEvents rbAnswer3 As RadioButton
    Friend WithEvents tmrCheck As Timer
    Friend WithEvents lblProcessing As Label
    Friend WithEvents picQuestion As PictureBox
    Friend WithEvents lbl1 As Label
    Friend WithEvents lbl2 As Label
    Friend WithEvents lbl3 As Label
    Friend WithEvents lbl0 As Label
    Friend WithEvents tmrImage As Timer
    Friend WithEvents tmrTime As Timer
    Friend WithEvents lblLocation3 As Label
    Friend WithEvents lblLocation2 As Label
    Friend WithEvents lblLocation1 As Label
    Friend WithEvents lblQuestion2 As Label
    Friend WithEvents picAttach As PictureBox
    Friend WithEvents picRight As PictureBox
    Friend WithEvents lblWarning As Label

#Region "Global"
    ''' <summary>
    ''' A DocumentSnapshot holds the document as it was read, so later changes in the database need
    ''' a new read to show here.
    ''' </summary>
    Public testDoc As DocumentSnapshot
    Public trainingDoc As Dictionary(Of String, Object)
    Public time As Integer
    Public timeFull As Integer
    Public type As Integer
    Public id As String
    Public start As String

    ''' <summary>
    ''' Each name takes the type written after it, so finished and closeAble are Booleans that start
    ''' as False.
    ''' </summary>
    Public test As String, finished As Boolean, closeAble As Boolean
    ''' <summary>
    ''' Class-level Dim makes these fields Private; finishMap starts as Nothing and the counters at
    ''' 0.
    ''' </summary>
    Dim finishMap As Dictionary(Of String, Object)
    Dim rightCount As Integer
    Dim wrongCount As Integer
    Dim noCount As Integer
#End Region

End Class
