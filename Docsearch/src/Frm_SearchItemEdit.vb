' Declares, in a partial Windows Forms class, the controls and per-slot state for a dialog that
' edits up to eight keyed items. Each slot n gets its own set of fields with the suffix n (display
' character, name, type, width, item value and content value) rather than one array entry. Because
' of this, any change to a slot has to touch every field in that set.
Imports StackMasterlist
Imports ElnerenSystemcommon
Imports CynoLor
Imports licenseencr
Imports licensedecr
Imports PutMasterlist
Imports stfkinsokustr
Imports elnerenPutOpelog
Imports SameNameReplace
Imports ZalviniaRegOpe
Imports tempSystemctl
Imports versioncheck
Imports Docserchinitial

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Despite the lb_ prefix, these fields are TextBox controls, and WithEvents lets handlers
    ''' attach through Handles clauses. lb_ boxes exist only for slots 1, 2, 3 and 5, combo boxes
    ''' for slots 1 to 7, txb_ boxes for slots 1 to 4, and a date picker only for slot 2.
    ''' </summary>
    Friend WithEvents lb_KeyItem3 As TextBox
    Friend WithEvents dtp_KeyItem2 As DateTimePicker
    Friend WithEvents lb_KeyItem5 As TextBox
    Friend WithEvents txb_KeyItem4 As TextBox
    Friend WithEvents lb_KeyItem1 As TextBox
    Friend WithEvents lb_KeyItem2 As TextBox
    Friend WithEvents cbx_KeyItem7 As ComboBox
    Friend WithEvents txb_KeyItem3 As TextBox
    Friend WithEvents cbx_KeyItem6 As ComboBox
    Friend WithEvents cbx_KeyItem5 As ComboBox
    Friend WithEvents cbx_KeyItem4 As ComboBox
    Friend WithEvents txb_KeyItem2 As TextBox
    Friend WithEvents cbx_KeyItem3 As ComboBox
    Friend WithEvents cbx_KeyItem2 As ComboBox
    Friend WithEvents txb_KeyItem1 As TextBox
    Friend WithEvents cbx_KeyItem1 As ComboBox
    ''' <summary>
    ''' These buttons are PictureBox controls, so clicks reach handlers through the PictureBox Click
    ''' event.
    ''' </summary>
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents btn_Set2_e As PictureBox

    '***共通--------------------------------------------------
    '著作権表示
    Private System_Ini_Folder As String
    ''' <summary>
    ''' The folder paths have no initializer, so each one is Nothing until assigned.
    ''' </summary>
    Private System_data_Folder As String
    Private System_Env_Folder As String
    Private System_Log_Folder As String

    '省略可能項目用
    '文書種別選択肢
    ''' <summary>
    ''' The list is Nothing until an instance is assigned, so Add or Count before that throws
    ''' NullReferenceException.
    ''' </summary>
    Private DocKindlist As List(Of String)
    Private DeleteString As String

    'KeyPush用
    Private KeyDsp1 As Char
    ''' <summary>
    ''' KeyDsp fields are Char, so each holds a single character and defaults to the null character
    ''' until set.
    ''' </summary>
    Private KeyDsp2 As Char
    Private KeyDsp3 As Char
    Private KeyDsp4 As Char
    Private KeyDsp5 As Char
    Private KeyDsp6 As Char
    Private KeyDsp7 As Char
    Private KeyDsp8 As Char

    Private KeyName1 As String
    Private KeyName2 As String
    Private KeyName3 As String
    Private KeyName4 As String
    Private KeyName5 As String
    Private KeyName6 As String
    Private KeyName7 As String
    Private KeyName8 As String

    Private KeyType1 As String
    Private KeyType2 As String
    Private KeyType3 As String
    Private KeyType4 As String
    Private KeyType5 As String
    Private KeyType6 As String
    Private KeyType7 As String
    Private KeyType8 As String

    ''' <summary>
    ''' Widths are stored as String, so any size calculation must convert them first, and that
    ''' conversion fails on non-numeric text.
    ''' </summary>
    Private KeyWidth1 As String
    Private KeyWidth2 As String
    Private KeyWidth3 As String
    Private KeyWidth4 As String
    Private KeyWidth5 As String
    Private KeyWidth6 As String
    Private KeyWidth7 As String
    Private KeyWidth8 As String

    '項目データ
    Private IndexItem1 As String
    ''' <summary>
    ''' IndexItem n and ContentItem n belong to the same slot. As Strings, both start as Nothing
    ''' rather than empty.
    ''' </summary>
    Private IndexItem2 As String
    Private IndexItem3 As String
    Private IndexItem4 As String
    Private IndexItem5 As String
    Private IndexItem6 As String
    Private IndexItem7 As String
    Private IndexItem8 As String

    '検索値データ
    Private ContentItem1 As String
    Private ContentItem2 As String
    Private ContentItem3 As String
    Private ContentItem4 As String
    Private ContentItem5 As String
    Private ContentItem6 As String
    Private ContentItem7 As String
    Private ContentItem8 As String

End Class
