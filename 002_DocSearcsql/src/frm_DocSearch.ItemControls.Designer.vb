Partial Class frm_DocSearch
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents dtp_KeyItem8E As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_KeyItem7E As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_KeyItem6E As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_KeyItem5E As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_KeyItem4E As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_KeyItem3E As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_KeyItem2E As System.Windows.Forms.DateTimePicker
    Friend WithEvents lb_SE1 As System.Windows.Forms.TextBox
    Friend WithEvents dtp_KeyItem1E As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_KeyItem1S As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_KeyItem8S As System.Windows.Forms.DateTimePicker
    Friend WithEvents lb_KeyItem8 As System.Windows.Forms.TextBox
    Friend WithEvents txb_KeyItem8 As System.Windows.Forms.TextBox
    Friend WithEvents dtp_KeyItem7S As System.Windows.Forms.DateTimePicker
    Friend WithEvents lb_KeyItem4 As System.Windows.Forms.TextBox
    Friend WithEvents dtp_KeyItem6S As System.Windows.Forms.DateTimePicker
    Friend WithEvents txb_KeyItem7 As System.Windows.Forms.TextBox
    Friend WithEvents lb_KeyItem7 As System.Windows.Forms.TextBox
    Friend WithEvents dtp_KeyItem5S As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbx_KeyItem8 As System.Windows.Forms.ComboBox
    Friend WithEvents txb_KeyItem6 As System.Windows.Forms.TextBox
    Friend WithEvents dtp_KeyItem4S As System.Windows.Forms.DateTimePicker

End Class
