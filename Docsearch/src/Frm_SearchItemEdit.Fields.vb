' Declares the form's shared fields, an ini folder path under the per-user AppData folder, and the
' constructor and disposal of the designer components.
Partial Public Class Frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    Public syscommon As New StfSystemcommon.getcommon
    Public Master As New StackMasterlist.StackMasterlist
    ''' <summary>
    ''' The path ends without a trailing backslash, so one must be added before a file name.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini"
    Dim continueflag As String = ""
    Dim DocKindfile As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form's cleanup runs even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
