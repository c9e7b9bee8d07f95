Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub DisplayImage()
    End Sub

End Class
