''' <summary>
''' Shows the image built from NetVariables.selImagen on load, stretched to the picture box; the
''' return button closes the form.
''' </summary>
Public Class FrmSelImagen

    Private Sub FrmSelImagen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        pBox.Image = Conexiones.ByteArrayToImage(NetVariables.selImagen)
        ' StretchImage ignores the image's aspect ratio, so images may distort.
        pBox.SizeMode = PictureBoxSizeMode.StretchImage

    End Sub

    Private Sub CmdRegresar_Click(sender As Object, e As EventArgs) Handles CmdRegresar.Click
        Close()
    End Sub
End Class
