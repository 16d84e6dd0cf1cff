' 作業中の仮置き（各 issue で置き換える）
Class Frm_envstep2
    Inherits Form
End Class
Class Frm_envstep3
    Inherits Form
End Class
