' 作業中の仮置き（各 issue で置き換える）
Partial Class Frm_DocReg
    Sub Show_KeyEdit()
    End Sub
End Class
Partial Class Frm_crtRegFile
    Sub Show_KeyEdit()
    End Sub
End Class
Class Frm_envstep2
    Inherits Form
End Class
Class Frm_envstep3
    Inherits Form
End Class
