Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

End Class
End Namespace
