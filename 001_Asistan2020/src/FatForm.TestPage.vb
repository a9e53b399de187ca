Partial Public Class FatForm
   Inherits System.Windows.Forms.Form

   Private Sub Command1_Click(sender As Object, e As EventArgs) Handles Command1.Click
      ' Cancel or closing the dialog prints nothing and leaves the form as it is.
      If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
      ' The whole page, margins added back as in FatForm_Load, in hundredths of an inch; "/"
      ' gives a Double that CInt rounds, e.g. 850 → 425.
      Me.Width = CInt((PrintDocument1.DefaultPageSettings.Bounds.Width + 2 * PrintDocument1.DefaultPageSettings.Bounds.X) / 2)
      Me.Height = CInt((PrintDocument1.DefaultPageSettings.Bounds.Height + 2 * PrintDocument1.DefaultPageSettings.Bounds.Y) / 2)
      PrintDocument1.Print()

   End Sub
End Class
