' 作業中の仮置き（各 issue で置き換える）
Partial Class Frm_DocReg
    Sub Show_KeyEdit()
    End Sub
End Class
Partial Class Frm_crtRegFile
    Sub Show_KeyEdit()
    End Sub
End Class
Partial Class Frm_DocSearch
    Sub InitializeComponent()
    End Sub
End Class
