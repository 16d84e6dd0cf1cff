Partial Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

    Friend WithEvents txb_Item8S As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item6E As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item6S As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item7E As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item7S As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item5E As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item5S As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item4E As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item4S As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item2E As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item2S As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item3E As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item3S As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item1E As System.Windows.Forms.TextBox
    Friend WithEvents txb_Item1S As System.Windows.Forms.TextBox
    Friend WithEvents lb_SE8 As System.Windows.Forms.TextBox
    Friend WithEvents lb_SE7 As System.Windows.Forms.TextBox
    Friend WithEvents lb_SE6 As System.Windows.Forms.TextBox
    Friend WithEvents lb_SE5 As System.Windows.Forms.TextBox
    Friend WithEvents lb_SE4 As System.Windows.Forms.TextBox
    Friend WithEvents lb_SE3 As System.Windows.Forms.TextBox
    Friend WithEvents lb_SE2 As System.Windows.Forms.TextBox
    Friend WithEvents dtp_KeyItem8E As DateTimePicker
    Friend WithEvents dtp_KeyItem7E As DateTimePicker
    Friend WithEvents dtp_KeyItem6E As DateTimePicker
    Friend WithEvents dtp_KeyItem5E As DateTimePicker
    Friend WithEvents dtp_KeyItem4E As DateTimePicker
    Friend WithEvents dtp_KeyItem3E As DateTimePicker
    Friend WithEvents dtp_KeyItem2E As DateTimePicker
    Friend WithEvents lb_SE1 As TextBox
    Friend WithEvents dtp_KeyItem1E As DateTimePicker
    Friend WithEvents dtp_KeyItem1S As DateTimePicker
    Friend WithEvents dtp_KeyItem8S As DateTimePicker
    Friend WithEvents lb_KeyItem8 As TextBox
    Friend WithEvents txb_KeyItem8 As TextBox
    Friend WithEvents dtp_KeyItem7S As DateTimePicker
    Friend WithEvents lb_KeyItem4 As TextBox
    Friend WithEvents dtp_KeyItem6S As DateTimePicker
    Friend WithEvents txb_KeyItem7 As TextBox
    Friend WithEvents lb_KeyItem7 As TextBox
    Friend WithEvents dtp_KeyItem5S As DateTimePicker
    Friend WithEvents Cbx_KeyItem8 As ComboBox
    Friend WithEvents txb_KeyItem6 As TextBox
    Friend WithEvents dtp_KeyItem4S As DateTimePicker
End Class
