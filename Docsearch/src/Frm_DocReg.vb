' Declares the state of a Windows Forms document registration form: its WithEvents controls, a set
' of helper objects built once per form instance, and plain configuration fields such as folder
' paths, parameters and six numbered groups of key settings. The constructor builds the controls
' through InitializeComponent. Dispose releases the components container before handing cleanup to
' the base form.
Imports StfSystemcommon
Imports CynoLor
Imports StackMasterlist
Imports stfkinsokustr
Imports stfPutOpelog
Imports System
Imports System.Threading.Thread
Imports SameNameReplace
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_DocReg
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles attach to these controls. Friend makes them
    ''' reachable from any code in the same assembly, not only from this form.
    ''' </summary>
    Friend WithEvents Infomsg1 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents btn_Rtn_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Rtn As System.Windows.Forms.PictureBox
    Friend WithEvents cbx_FolderName As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_CabinetName As System.Windows.Forms.ComboBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents cbx_SyokoName As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cbx_StorageName As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents NotifyIconScan As System.Windows.Forms.NotifyIcon
    Friend WithEvents btn_Clear_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Clear As System.Windows.Forms.PictureBox
    Friend WithEvents btn_inputfile_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_inputfile As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Docsearch As System.Windows.Forms.Button
    Friend WithEvents btn_crtRegFile As System.Windows.Forms.Button
    Friend WithEvents btn_crtRegFile_m As System.Windows.Forms.Button
    Friend WithEvents btn_Docsearch_m As System.Windows.Forms.Button
    Friend WithEvents chk_eDocSave As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_FileOpen As System.Windows.Forms.CheckBox
    Friend WithEvents txb_DocName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_DocName_Clear As System.Windows.Forms.Button
    Friend WithEvents btn_Spilit1_Close As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Spilit1_Open As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' These New initializers run each time a form is constructed, before the constructor body, so
    ''' every form instance holds its own helpers and they already exist when InitializeComponent
    ''' runs.
    ''' </summary>
    Public syscommon As New getcommon
    Public ctlini As New GetSystemCtlini
    Public Master As New StackMasterlist.StackMasterlist
    Public KinsokuStr As New stfkinsokustr.Stfkinsokustr
    Public PutLog As New putopelog
    Public SameNameReplace As New SameNameReplace.SameNameReplace
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' The path is resolved once per form from the current Windows user's roaming application data
    ''' folder, so each user gets a different ini location. It is joined with a leading backslash
    ''' rather than Path.Combine.
    ''' </summary>
    Dim SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini"
    ''' <summary>
    ''' Continuflag and deletefile start as empty strings. The other String fields start as Nothing
    ''' until assigned, so code that reads them must handle Nothing.
    ''' </summary>
    Dim Continuflag As String = ""
    Dim System_Ini_Folder As String
    Dim System_data_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim CtlMode As String
    Dim StorageRootPath As String
    Dim DBFolderPath As String
    Dim ScanFolderPath As String
    Dim ScanPop As String
    ''' <summary>
    ''' Paramlist stays Nothing until a list is assigned to it. Calling its members before that
    ''' throws NullReferenceException.
    ''' </summary>
    Dim Paramlist As List(Of String)
    Dim deletefile As String = ""
    ''' <summary>
    ''' The KeyDsp Char fields default to the null character, not a space, until they are set.
    ''' </summary>
    Dim KeyDsp1 As Char
    Dim KeyDsp2 As Char
    Dim KeyDsp3 As Char
    Dim KeyDsp4 As Char
    Dim KeyDsp5 As Char
    Dim KeyDsp6 As Char
    Dim KeyDsp7 As Char
    Dim KeyDsp8 As Char
    Dim KeyName1 As String
    Dim KeyName2 As String
    Dim KeyName3 As String
    Dim KeyName4 As String
    Dim KeyName5 As String
    Dim KeyName6 As String
    Dim KeyName7 As String
    Dim KeyName8 As String
    Dim KeyType1 As String
    Dim KeyType2 As String
    Dim KeyType3 As String
    Dim KeyType4 As String
    Dim KeyType5 As String
    Dim KeyType6 As String
    Dim KeyType7 As String
    Dim KeyType8 As String
    Dim KeyWidth1 As String
    Dim KeyWidth2 As String
    Dim KeyWidth3 As String
    Dim KeyWidth4 As String
    Dim KeyWidth5 As String
    Dim KeyWidth6 As String
    Dim KeyWidth7 As String
    Dim KeyWidth8 As String
    Dim KeyItem1 As String
    Dim KeyItem2 As String
    Dim KeyItem3 As String
    Dim KeyItem4 As String
    Dim KeyItem5 As String
    Dim KeyItem6 As String
    Dim KeyItem7 As String
    Dim KeyItem8 As String
    Dim Put_KeyItem1 As String
    Dim Put_KeyItem2 As String
    Dim Put_KeyItem3 As String
    Dim Put_KeyItem4 As String
    Dim Put_KeyItem5 As String
    Dim Put_KeyItem6 As String
    Dim Put_KeyItem7 As String
    Dim Put_KeyItem8 As String
    Dim RegfileExtension As String
    Dim OpeAction As String
    Dim OpeParam1 As String
    Dim OpeParam2 As String
    Dim DocAcsCtl As String
    Dim DocSaveLmt As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing True), and
            ' only when components was actually created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
