Partial Public Class formadmin
    Inherits System.Windows.Forms.Form
End Class
