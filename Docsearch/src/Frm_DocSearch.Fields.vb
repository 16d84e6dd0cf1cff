' Holds per-instance state for the form: five public helper objects created with it, a folder path
' made from the current user's roaming application data folder plus a fixed subfolder, and a flag
' starting empty. The constructor only runs InitializeComponent. Dispose frees the components
' container only when disposing is true, and calls the base Dispose in Finally so it runs even if
' that throws.
Partial Public Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

#Region "編集領域"

    'コントロール領域
    Public syscommon As StfSystemcommon.getcommon = New StfSystemcommon.getcommon()
    Public ctlini As CynoLor.GetSystemCtlini = New CynoLor.GetSystemCtlini()
    Public Master As StackMasterlist.StackMasterlist = New StackMasterlist.StackMasterlist()
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public PutLog As stfPutOpelog.putopelog = New stfPutOpelog.putopelog()

    'ワーク領域
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    Dim SysComPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini"
    Dim Continuflag As String = ""

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
