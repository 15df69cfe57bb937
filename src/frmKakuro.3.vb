Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class 'End of class statement for class frmKakuro
End Namespace 'End of namespace statement for namespace Kakuro
