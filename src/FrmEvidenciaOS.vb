''' <summary>
''' Lets the user attach up to ten images to picture boxes pb1 to pb10 and returns them as encoded
''' bytes. Each button btnN is paired with its box by name: the "btn" prefix is dropped and the rest
''' is used as the box suffix. Chosen files are loaded into the matching box, and
''' ObtenerImagenesEnBytes later reads every box back into a ten-slot array. Loading the form clears
''' all boxes first, disposing any image they hold.
''' </summary>
Public Class FrmEvidenciaOS

    Private Shared Accion As Integer

    ' Función para seleccionar imagen
    Private Sub SeleccionarImagenPara(pb As PictureBox)
        Using ofd As New OpenFileDialog()
            ofd.Filter = "Image (*.jpg, *.jpeg)|*.jpg;*.jpeg|Portable Network Graphics (*.png)|*.png|Todos los archivos (*.*)|*.*"
            If ofd.ShowDialog() = DialogResult.OK Then
                Dim nuevaImagen As Image
                Try
                    ' If the file is not a readable image, a warning is shown and the box keeps
                    ' its current image.
                    nuevaImagen = Image.FromFile(ofd.FileName)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End Try
                If pb.Image IsNot Nothing Then
                    ' Image.FromFile keeps the file open until the image is disposed, so the old
                    ' image is released once the new one has loaded.
                    pb.Image.Dispose()
                End If
                pb.Image = nuevaImagen
                pb.SizeMode = PictureBoxSizeMode.StretchImage
            End If
        End Using
    End Sub

    ' Función para obtener las imágenes como arreglo de bytes
    Public Function ObtenerImagenesEnBytes() As Byte()()
        ' Slot i-1 holds box pbi, so pb1 goes to index 0. Missing or empty boxes leave their slot
        ' as Nothing, so callers must check each entry.
        Dim imagenesEnBytes(9)() As Byte ' Inicializar el arreglo para 10 imágenes

        Try
            For i As Integer = 1 To 10
                ' Passing True searches nested containers too, so boxes placed inside panels are
                ' still found.
                Dim pb As PictureBox = DirectCast(Controls.Find("pb" & i, True).FirstOrDefault(), PictureBox)

                If pb IsNot Nothing AndAlso pb.Image IsNot Nothing Then
                    Using ms As New IO.MemoryStream()
                        ' Saving with RawFormat keeps the loaded file's encoding, so a PNG is
                        ' stored as PNG bytes.
                        pb.Image.Save(ms, pb.Image.RawFormat)
                        imagenesEnBytes(i - 1) = ms.ToArray()
                    End Using
                End If
            Next
        Catch ex As Exception
            Throw
        End Try

        Return imagenesEnBytes
    End Function

    ' Evento Click para los botones de imagen
    Private Sub BotonesImagen_Click(sender As Object, e As EventArgs) Handles btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click, btn10.Click
        Dim btn As Button = DirectCast(sender, Button)
        ' For example, btn7 gives "7", which finds pb7.
        Dim indicePb As String = btn.Name.Replace("btn", "")
        Dim pb As PictureBox = DirectCast(Controls.Find("pb" & indicePb, True).FirstOrDefault(), PictureBox)

        If pb IsNot Nothing Then
            SeleccionarImagenPara(pb)
        End If
    End Sub

    Private Sub FrmEvidenciaOS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LimpiarPictureBoxes()
    End Sub

    Private Sub LimpiarPictureBoxes()
        For i As Integer = 1 To 10
            Dim pb As PictureBox = DirectCast(Controls.Find("pb" & i, True).FirstOrDefault(), PictureBox)
            If pb IsNot Nothing Then
                If pb.Image IsNot Nothing Then
                    pb.Image.Dispose()
                End If
                ' Clearing the reference stops the box from drawing an image that has already been
                ' disposed.
                pb.Image = Nothing
            End If
        Next
    End Sub

    ' Cierra el formulario
    Private Sub CmdCancelar_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

End Class
