' Handles the machinery form's control events: it reloads the model lists when the type or brand
' combos lose focus, fills the client fields when a machine is marked as owned, and shows either
' the new-machine or the used-machine category boxes depending on the classification. When a model
' is selected and iChange is above zero, its six category codes are read from ModeloMaquinaria
' over the shared Conexiones.Glb_cnnServer connection, which must already be open for
' ExecuteReader to succeed. The image buttons replace the picture box image and dispose the old
' one. The grid handlers store iAccion, iId_Maquinaria or selImagen on the form before opening the
' sale or image dialog modally.
Imports System.Data.SqlClient

Partial Public Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    Private Sub CboTipoMaquinaria_LostFocus(sender As Object, e As EventArgs) Handles CboTipoMaquinaria.LostFocus
        ' Both the model list and the IVA text depend on the type selection; this edit combo
        ' passes False as the last argument, while the filter combos pass True.
        Conexiones.CargaModelosMaquinaria(CboModelo, CboTipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
        txtIVA.Text = Conexiones.TraerIVA_TipoMaquinaria(CboTipoMaquinaria.SelectedValue)
    End Sub

    Private Sub CboTipoMaquinariaFiltro_LostFocus(sender As Object, e As EventArgs) Handles CboTipoMaquinariaFiltro.LostFocus
        ' The filter model list depends on both the filter type and the filter brand, so it is
        ' reloaded when either of the two loses focus.
        Conexiones.CargaModelosMaquinaria(CboModeloFiltro, CboTipoMaquinariaFiltro.SelectedValue, CboMarcaFiltro.SelectedValue, True)
    End Sub

    Private Sub CboMarcaFiltro_LostFocus(sender As Object, e As EventArgs) Handles CboMarcaFiltro.LostFocus
        Conexiones.CargaModelosMaquinaria(CboModeloFiltro, CboTipoMaquinariaFiltro.SelectedValue, CboMarcaFiltro.SelectedValue, True)
    End Sub

    Private Sub TxtIdMaquinariaFiltro_LostFocus(sender As Object, e As EventArgs) Handles TxtIdMaquinariaFiltro.LostFocus
        ' Non-numeric input such as "12a" is cleared without a message, so the filter id is left
        ' either empty or numeric.
        If Not IsNumeric(TxtIdMaquinariaFiltro.Text) Then
            TxtIdMaquinariaFiltro.Text = ""
        Else

        End If
    End Sub

    Private Sub chk_EsPropia_CheckedChanged(sender As Object, e As EventArgs) Handles chk_EsPropia.CheckedChanged
        If chk_EsPropia.Checked Then
            ' An owned machine uses the fixed client code 000000, and the name is then looked up
            ' so the name box matches that code.
            TxtId_Cliente.Text = "000000"
            TxtNomCliente.Text = Conexiones.TraeCliente(Trim(TxtId_Cliente.Text))
            txtDivisionMnueva.Visible = True
            txtDeptoMnueva.Visible = True
            txtFamiliaMnueva.Visible = True
            ' The serial number is locked when iAccion is 2 and editable in every other mode.
            If iAccion = 2 Then TxtSerie.Enabled = False Else TxtSerie.Enabled = True
        Else
            ' Unchecking clears the client fields and hides only the new-machine boxes; the
            ' used-machine boxes keep their current visibility.
            TxtId_Cliente.Text = ""
            TxtNomCliente.Text = ""
            txtDivisionMnueva.Visible = False
            txtDeptoMnueva.Visible = False
            txtFamiliaMnueva.Visible = False
        End If
    End Sub

    Private Sub TxtSerie_LostFocus(sender As Object, e As EventArgs) Handles TxtSerie.LostFocus
        Dim fechaSplit() As String = TxtSerie.Text.Split("0", 6, System.StringSplitOptions.None)
    End Sub

    Private Sub CboClasificacion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboClasificacion.SelectedIndexChanged
        ' While iChange is zero or less, selection changes leave the category boxes as they are.
        If iChange > 0 Then
            ' A classification value of 1 shows the new-machine boxes and hides the used ones; any
            ' other value does the reverse.
            If CboClasificacion.SelectedValue = 1 Then
                txtDivisionMnueva.Visible = True
                txtDeptoMnueva.Visible = True
                txtFamiliaMnueva.Visible = True
                txtDivisionMusada.Visible = False
                txtDeptoMusada.Visible = False
                txtFamiliaMusada.Visible = False
            Else
                txtDivisionMnueva.Visible = False
                txtDeptoMnueva.Visible = False
                txtFamiliaMnueva.Visible = False
                txtDivisionMusada.Visible = True
                txtDeptoMusada.Visible = True
                txtFamiliaMusada.Visible = True
            End If
        End If
    End Sub

    Private Sub CboModelo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboModelo.SelectedIndexChanged
        If iChange > 0 Then
            Dim Str As String = ""
            Dim Comando As SqlCommand
            Dim Registro As SqlDataReader
            Dim cc As Integer = 0
            ' The query is parameterized on the selected model id. If several rows match, the loop
            ' overwrites the boxes each time, so the last row's values remain.
            Str = " select M.MNuevaDivision,M.MNuevaDepto,M.MNuevaFamilia,M.MUsadaDivision,M.MUsadaDepto,M.MUsadaFamilia from ModeloMaquinaria M "
            Str &= " Where M.Id_Modelo = @Id_Modelo"
            Comando = New SqlCommand(Str, Conexiones.Glb_cnnServer)
            Comando.Parameters.AddWithValue("@Id_Modelo", CboModelo.SelectedValue)
            Registro = Comando.ExecuteReader()
            If Registro.HasRows Then
                Do While Registro.Read()
                    txtDivisionMnueva.Text = Trim(Registro.Item("MNuevaDivision"))
                    txtDeptoMnueva.Text = Trim(Registro.Item("MNuevaDepto"))
                    txtFamiliaMnueva.Text = Trim(Registro.Item("MNuevaFamilia"))
                    txtDivisionMusada.Text = Trim(Registro.Item("MUsadaDivision"))
                    txtDeptoMusada.Text = Trim(Registro.Item("MUsadaDepto"))
                    txtFamiliaMusada.Text = Trim(Registro.Item("MUsadaFamilia"))
                Loop
            Else
                ' When no model matches, all six boxes are cleared so codes from the previous
                ' model do not remain.
                txtDivisionMnueva.Text = ""
                txtDeptoMnueva.Text = ""
                txtFamiliaMnueva.Text = ""
                txtDivisionMusada.Text = ""
                txtDeptoMusada.Text = ""
                txtFamiliaMusada.Text = ""
            End If
            ' The reader is closed because, by default, a SqlConnection cannot run another command
            ' while a reader is still open on it.
            Registro.Close()
            Registro = Nothing
            Comando = Nothing
        End If
        ' Visibility is applied again outside the iChange check, so it follows the classification
        ' even when the lookup is skipped.
        If CboClasificacion.SelectedValue = 1 Then
            txtDivisionMnueva.Visible = True
            txtDeptoMnueva.Visible = True
            txtFamiliaMnueva.Visible = True
            txtDivisionMusada.Visible = False
            txtDeptoMusada.Visible = False
            txtFamiliaMusada.Visible = False
        Else
            txtDivisionMnueva.Visible = False
            txtDeptoMnueva.Visible = False
            txtFamiliaMnueva.Visible = False
            txtDivisionMusada.Visible = True
            txtDeptoMusada.Visible = True
            txtFamiliaMusada.Visible = True
        End If
    End Sub

    Private Sub btnbuscar_Click(sender As Object, e As EventArgs) Handles btnbuscar.Click
        Dim open As OpenFileDialog = New OpenFileDialog
        open.Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "
        If (open.ShowDialog() = DialogResult.OK) Then
            Dim anterior As Image = pictureBox1.Image
            ' The old image is disposed only after the new one is assigned, so the box never shows
            ' a disposed image; Image.FromFile keeps the file locked while the image is alive.
            pictureBox1.Image = Image.FromFile(open.FileName)
            If anterior IsNot Nothing Then anterior.Dispose()
            pictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    Private Sub btnBorrarImg_Click(sender As Object, e As EventArgs) Handles btnBorrarImg.Click
        Dim anterior As Image = pictureBox1.Image
        ' The box is cleared before the old image is disposed, so it never paints a disposed
        ' image.
        pictureBox1.Image = Nothing
        If anterior IsNot Nothing Then anterior.Dispose()
    End Sub

    Private Sub txtId_ClienteFiltro_TextChanged(sender As Object, e As EventArgs) Handles txtId_ClienteFiltro.TextChanged

    End Sub

    Private Sub CboTipoMaquinariaFiltro_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboTipoMaquinariaFiltro.SelectedIndexChanged

    End Sub

    Private Sub CmdVenta_Click(sender As Object, e As EventArgs) Handles CmdVenta.Click
        ' With no rows, or on the empty end row, the sale form is not opened.
        If Grid.Rows.Count < 1 OrElse Not IsNumeric(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value) Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        Else
            ' Mode 3 and the selected row's id are set on the form before the sale dialog opens.
            iAccion = 3
            iId_Maquinaria = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString()
            FrmAntMaquinariaVenta.ShowDialog()
        End If
    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        Dim n As Integer = e.RowIndex
        If n < 0 Then
            Exit Sub
        End If
        ' The name check limits this handler to the photo column; the row checks use CurrentCell
        ' rather than e.RowIndex.
        If Grid.Columns(e.ColumnIndex).Name = "ColVerFoto" And Grid.CurrentCell.RowIndex <= Grid.Rows.Count - 1 And Grid.Rows.Count >= 1 Then
            ' Only a cell showing "Ver Foto" opens the viewer, and selImagen takes the ColImagen
            ' value from the same row.
            If Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColVerFoto").Value = "Ver Foto" Then
                selImagen = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColImagen").Value
                FrmSelImagen.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False on every call.
    ''' </summary>
    Public Function MycallBack() As Boolean
        Return False
    End Function
End Class
