' Declares a Windows Forms window with numbered upload slots built from text boxes, accept check
' boxes, and browse, clear and download buttons, plus open and save file dialogs and a save
' button. It also keeps a string-keyed map, a loaded flag, and Firestore listener and document
' references as state.
Imports Google.Cloud.Firestore
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class fAttaches
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents txtUpload6 As TextBox
    Friend WithEvents chkAccept6 As CheckBox
    Friend WithEvents btnDownload5 As Button
    Friend WithEvents btnBrowse5 As Button
    Friend WithEvents btnClear5 As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents txtUpload5 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents btnDownload1 As Button
    Friend WithEvents btnBrowse1 As Button
    Friend WithEvents btnClear1 As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents txtUpload1 As TextBox
    Friend WithEvents chkAccept5 As CheckBox
    Friend WithEvents chkAccept1 As CheckBox
    Friend WithEvents chkRequire1 As CheckBox
    Friend WithEvents fileUpload As OpenFileDialog
    Friend WithEvents fileDownload As SaveFileDialog
    Friend WithEvents btnSave As Button
    Friend WithEvents lbl1 As Label

    Dim registerMap As Dictionary(Of String, Object)
    Dim loaded As Boolean
    ''' <summary>
    ''' FirestoreChangeListener is the handle the Firestore client returns from a Listen call, and
    ''' stopping it ends that snapshot stream.
    ''' </summary>
    Dim FCL As FirestoreChangeListener
    Dim docRef As DocumentReference
End Class
