Friend Class Form18
    Inherits System.Windows.Forms.Form
End Class
