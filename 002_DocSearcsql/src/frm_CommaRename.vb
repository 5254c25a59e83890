'Frm_SysCtlMenu.Show_CommaRename が開く画面 (開く操作がないため空のフォーム)
Public Class frm_CommaRename
    Inherits System.Windows.Forms.Form

End Class
