Friend Class Form21
    Inherits System.Windows.Forms.Form
End Class
