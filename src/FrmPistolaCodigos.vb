''' <summary>
''' A form whose load handler is empty, so opening it runs nothing.
''' </summary>
Public Class FrmPistolaCodigos

    Private Sub FrmPistolaCodigos_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
End Class
