'連続表示の画面 (表示内容は検索の issue で作る)
Public Class Frm_DocViewer
    Inherits System.Windows.Forms.Form

End Class
