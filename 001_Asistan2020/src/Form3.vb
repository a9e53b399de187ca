Friend Class Form3
    Inherits System.Windows.Forms.Form
End Class
