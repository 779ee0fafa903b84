Namespace RENLEVIK
''' <summary>
''' Shows the help PDF that ships beside the program in the Reader control.
''' </summary>
Public Class HelpPDF

    Private Sub HelpPDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AxAcroPDF1.LoadFile(System.IO.Path.Combine(Application.StartupPath, "Help.pdf"))
    End Sub
End Class
End Namespace
