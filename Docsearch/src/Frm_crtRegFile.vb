' Declares the designer half of a Windows form that has eight numbered key slots, each with a
' label text box, an entry text box, a combo box and a date picker, plus five txb_Item*S text
' boxes. It also holds private fields named for per-key settings, folder paths and file lists.
' Visual Basic runs the field initializers, including the four helper objects, before the
' constructor body, and then InitializeComponent builds the controls. Dispose releases the
' designer's component container before handing off to the base form.
Imports Docserchinitial
Imports System.Runtime.InteropServices
Imports CynoLor
Imports System.Environment
Imports System.ComponentModel
Imports StfSystemcommon
Imports System.Security.Policy
Imports System.ComponentModel.Design
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_crtRegFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The helper objects declared below already exist when InitializeComponent runs, because field
    ''' initializers run before the rest of this body.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed if disposing the container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True)
            ' and only when a container was created; on the finalizer path they are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each form instance creates its own copies of these four objects, and they are public, so
    ''' code outside the form can reach them through it.
    ''' </summary>
    Public syscommon As StfSystemcommon.getcommon = New StfSystemcommon.getcommon
    Public ctlini As CynoLor.GetSystemCtlini = New CynoLor.GetSystemCtlini
    Public Master As StackMasterlist.StackMasterlist = New StackMasterlist.StackMasterlist
    Public PutMasterlist As PutMasterlist.PutMasterlist = New PutMasterlist.PutMasterlist

    ''' <summary>
    ''' WithEvents lets Handles clauses in the form's code bind to these controls' events.
    ''' </summary>
    Friend WithEvents txb_Item5S As TextBox
    Friend WithEvents txb_Item4S As TextBox
    Friend WithEvents txb_Item3S As TextBox
    Friend WithEvents txb_Item2S As TextBox
    Friend WithEvents txb_Item1S As TextBox
    ''' <summary>
    ''' Key numbers 1 to 8 each have a dtp_, lb_, txb_ and cbx_ control; Cbx_KeyItem8 differs only
    ''' in case, which Visual Basic ignores in identifiers.
    ''' </summary>
    Friend WithEvents dtp_KeyItem1 As DateTimePicker
    Friend WithEvents dtp_KeyItem8 As DateTimePicker
    Friend WithEvents lb_KeyItem8 As TextBox
    Friend WithEvents txb_KeyItem8 As TextBox
    Friend WithEvents dtp_KeyItem7 As DateTimePicker
    Friend WithEvents lb_KeyItem4 As TextBox
    Friend WithEvents dtp_KeyItem6 As DateTimePicker
    Friend WithEvents txb_KeyItem7 As TextBox
    Friend WithEvents lb_KeyItem7 As TextBox
    Friend WithEvents dtp_KeyItem5 As DateTimePicker
    Friend WithEvents Cbx_KeyItem8 As ComboBox
    Friend WithEvents txb_KeyItem6 As TextBox
    Friend WithEvents dtp_KeyItem4 As DateTimePicker
    Friend WithEvents lb_KeyItem6 As TextBox
    Friend WithEvents dtp_KeyItem3 As DateTimePicker
    Friend WithEvents txb_KeyItem5 As TextBox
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

    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Built from the current user's roaming application-data folder, with a fixed subpath appended
    ''' by plain string concatenation, so the result has no trailing separator.
    ''' </summary>
    Private SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini"
    ''' <summary>
    ''' Dim at class level means Private; the lists here start as Nothing until something assigns
    ''' them, while Continuflag starts as an empty string.
    ''' </summary>
    Dim Paramlist As List(Of String)
    Dim Continuflag As String = ""
    Private System_Ini_Folder As String
    Private System_data_Folder As String
    Private System_Env_Folder As String
    Private System_Log_Folder As String
    Private DBFolderPath As String
    Private StorageRootPath As String
    Private KeyItem1 As String
    Private KeyItem2 As String
    Private KeyItem3 As String
    Private KeyItem4 As String
    Private KeyItem5 As String
    Private KeyItem6 As String
    Private KeyItem7 As String
    Private KeyItem8 As String
    ''' <summary>
    ''' These Char fields hold Chr(0) until something sets them.
    ''' </summary>
    Private KeyDsp1 As Char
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
    ''' The widths are stored as strings, so any arithmetic on them needs a conversion first.
    ''' </summary>
    Private KeyWidth1 As String
    Private KeyWidth2 As String
    Private KeyWidth3 As String
    Private KeyWidth4 As String
    Private KeyWidth5 As String
    Private KeyWidth6 As String
    Private KeyWidth7 As String
    Private KeyWidth8 As String
    Private DocRegFileNamelist As List(Of String)
    Dim DGVRow As Integer

    Private DocRegFilelist As List(Of String)
    Private DataBaselist As List(Of String)
End Class
