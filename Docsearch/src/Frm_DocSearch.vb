' Declares the field side of a Windows Forms search form. It holds the designer-created controls
' for entering search conditions, which are text boxes, combo boxes and date pickers numbered by
' key item. It also holds two save buttons with save-file and folder dialogs, a storage selector,
' two picture-box toggles, fourteen grid text columns and the form's private working state.
' Because the class is Partial, any other Partial Frm_DocSearch declaration in the assembly
' compiles into this same type and shares every field here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so Handles clauses can bind to it, and assigning a new
    ''' control to one of these fields moves those handlers to the new instance. The lb_ prefixed
    ''' KeyItem fields are TextBox controls, not Labels.
    ''' </summary>
    Friend WithEvents lb_KeyItem6 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Only key items 2 and 3 have a DateTimePicker, and both carry the S suffix. The other key
    ''' items use only text boxes and combo boxes.
    ''' </summary>
    Friend WithEvents dtp_KeyItem3S As System.Windows.Forms.DateTimePicker
    Friend WithEvents txb_KeyItem5 As System.Windows.Forms.TextBox
    Friend WithEvents lb_KeyItem3 As System.Windows.Forms.TextBox
    Friend WithEvents dtp_KeyItem2S As System.Windows.Forms.DateTimePicker
    Friend WithEvents lb_KeyItem5 As System.Windows.Forms.TextBox
    Friend WithEvents txb_KeyItem4 As System.Windows.Forms.TextBox
    Friend WithEvents lb_KeyItem1 As System.Windows.Forms.TextBox
    Friend WithEvents lb_KeyItem2 As System.Windows.Forms.TextBox
    Friend WithEvents cbx_KeyItem7 As System.Windows.Forms.ComboBox
    Friend WithEvents txb_KeyItem3 As System.Windows.Forms.TextBox
    Friend WithEvents cbx_KeyItem6 As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_KeyItem5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_KeyItem4 As System.Windows.Forms.ComboBox
    Friend WithEvents txb_KeyItem2 As System.Windows.Forms.TextBox
    Friend WithEvents cbx_KeyItem3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_KeyItem2 As System.Windows.Forms.ComboBox
    Friend WithEvents txb_KeyItem1 As System.Windows.Forms.TextBox
    Friend WithEvents cbx_KeyItem1 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Savefile As System.Windows.Forms.Button
    Friend WithEvents btn_Savefile_m As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cbx_DocNameSearchMode As System.Windows.Forms.ComboBox
    Friend WithEvents txb_DocName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb_DocExtension As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbx_StorageName As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btn_Spilit1_Close As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Spilit1_Open As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Declaration order here (Column2, Column4, Column1 and so on, three spelled colum) does not
    ''' set display order. The grid shows columns by its Columns collection and DisplayIndex.
    ''' </summary>
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colum6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colum7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colum8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim fields are Private. Reference types such as this list stay Nothing until a
    ''' New instance is assigned, so Add or Count before then throws NullReferenceException.
    ''' </summary>
    Dim Paramlist As List(Of String)

    Dim System_Ini_Folder As String
    Dim System_data_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String

    Dim CtlMode As String
    Dim StorageRootPath As String

    Dim DBFolderPath As String
    Dim DBFilePath As String

    ''' <summary>
    ''' Both lists follow the same rule: they are Nothing until created.
    ''' </summary>
    Dim DataBaselist As List(Of String)
    Dim Selectedlist As List(Of String)

    ''' <summary>
    ''' These fields form eight parallel key slots. For each index n, the fields KeyItemn,
    ''' KeyItemnS, KeyItemnE, KeyDspn, KeyNamen, KeyTypen and KeyWidthn belong together, so adding a
    ''' slot means adding one field to every group.
    ''' </summary>
    Dim KeyItem1 As String
    Dim KeyItem2 As String
    Dim KeyItem3 As String
    Dim KeyItem4 As String
    Dim KeyItem5 As String
    Dim KeyItem6 As String
    Dim KeyItem7 As String
    Dim KeyItem8 As String
    Dim KeyItem1S As String
    Dim KeyItem2S As String
    Dim KeyItem3S As String
    Dim KeyItem4S As String
    Dim KeyItem5S As String
    Dim KeyItem6S As String
    Dim KeyItem7S As String
    Dim KeyItem8S As String
    Dim KeyItem1E As String
    Dim KeyItem2E As String
    Dim KeyItem3E As String
    Dim KeyItem4E As String
    Dim KeyItem5E As String
    Dim KeyItem6E As String
    Dim KeyItem7E As String
    Dim KeyItem8E As String
    ''' <summary>
    ''' These are Char fields and start as the null character Chr(0), not a space. Test them against
    ''' an explicit Char value.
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
    ''' <summary>
    ''' Widths are kept as String, so any arithmetic or layout use needs a numeric conversion first.
    ''' A value of Nothing or a non-numeric value will make that conversion fail.
    ''' </summary>
    Dim KeyWidth1 As String
    Dim KeyWidth2 As String
    Dim KeyWidth3 As String
    Dim KeyWidth4 As String
    Dim KeyWidth5 As String
    Dim KeyWidth6 As String
    Dim KeyWidth7 As String
    Dim KeyWidth8 As String

    Dim Save_TimeStamp As String
    Dim Save_DocKind As String
    Dim Save_DocRegUser As String
    Dim Save_DocAcsCtl As String
    Dim Save_DocSaveLmt As String
    ''' <summary>
    ''' Save_KeyWord1 to Save_KeyWord8 line up one-to-one with the eight key slots above.
    ''' </summary>
    Dim Save_KeyWord1 As String
    Dim Save_KeyWord2 As String
    Dim Save_KeyWord3 As String
    Dim Save_KeyWord4 As String
    Dim Save_KeyWord5 As String
    Dim Save_KeyWord6 As String
    Dim Save_KeyWord7 As String
    Dim Save_KeyWord8 As String
    Dim Save_RegPath As String
    Dim SaveRecord As String

    Dim DeleteTimeStamplist As List(Of String)
    Dim OpeAction As String
    Dim OpeParam1 As String
    Dim OpeParam2 As String
    ''' <summary>
    ''' Put_KeyItem1 to Put_KeyItem8 give an eighth group aligned with the same slot numbering.
    ''' </summary>
    Dim Put_KeyItem1 As String
    Dim Put_KeyItem2 As String
    Dim Put_KeyItem3 As String
    Dim Put_KeyItem4 As String
    Dim Put_KeyItem5 As String
    Dim Put_KeyItem6 As String
    Dim Put_KeyItem7 As String
    Dim Put_KeyItem8 As String
    ''' <summary>
    ''' Holds a DocSearchDialog reference under the field name as spelled. It is Nothing until code
    ''' assigns an instance.
    ''' </summary>
    Dim RecivedText As DocSearchDialog

End Class
