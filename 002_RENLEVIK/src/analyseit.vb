Namespace RENLEVIK
''' <summary>
''' The standard-script analysis writes its report into RichTextBox1.
''' </summary>
Public Class analyseit
End Class
End Namespace
