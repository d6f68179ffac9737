' Lets the user fill in a for-sale machinery record (price, currency, year, hours, location and up
' to four photos) and saves it to the MaquinariaEnVenta table through the shared SQL Server
' connection from Conexiones. On load the form fills the location combo, then looks up the row for
' iId_Maquinaria. If a row exists, its values and photos go into the controls and the shared
' Accion flag is set to 2 (update); otherwise it is set to 1 (insert). CmdInsertar checks the
' required fields and then calls InsertarMaquinaria or ModificarMaquinaria according to Accion. A
' successful insert switches the flag to 2, so later clicks update the same row.
Imports Guifreaks.NavigationBar
Imports System.Data.OleDb
Public Class FrmAntMaquinariaVenta

    ''' <summary>
    ''' The four btnbuscar handlers are identical except for the picture box they fill: box 1 is the
    ''' front photo, 2 the rear, 3 the right side and 4 the left side, matching the column each one
    ''' is saved to.
    ''' </summary>
    Private Sub btnbuscar_Click(sender As Object, e As EventArgs) Handles btnbuscar.Click
        Dim file As New OpenFileDialog
        ' The filter holds three display/pattern pairs, so the first choice lists both .jpg and
        ' .jpeg files and the last one lists every file.
        file.Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "
        If file.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Image.FromFile keeps the chosen file open while the image is in use, and a file that
            ' is not a valid image raises an exception here.
            pictureBox1.Image = Image.FromFile(file.FileName)
            pictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    Private Sub btnbuscar2_Click(sender As Object, e As EventArgs) Handles btnbuscar2.Click
        Dim file As New OpenFileDialog
        file.Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "
        If file.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox2.Image = Image.FromFile(file.FileName)
            PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub


    Private Sub btnbuscar3_Click(sender As Object, e As EventArgs) Handles btnbuscar3.Click
        Dim file As New OpenFileDialog
        file.Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "
        If file.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox3.Image = Image.FromFile(file.FileName)
            PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    Private Sub btnbuscar4_Click(sender As Object, e As EventArgs) Handles btnbuscar4.Click
        Dim file As New OpenFileDialog
        file.Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "
        If file.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox4.Image = Image.FromFile(file.FileName)
            PictureBox4.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

#Region "CONSULTAS GENERALES"
    ''' <summary>
    ''' Accion is Shared, so its value is common to every instance of this form: 1 means the next
    ''' save inserts and 2 means it updates; CargaDatosVenta and a successful insert set it.
    ''' </summary>
    Private Shared Accion As Integer

    ''' <summary>
    ''' Builds a parameterized INSERT from the form controls and runs it on the shared connection.
    ''' It returns True only if ExecuteNonQuery finished without raising; any runtime error jumps to
    ''' Err_Renamed.
    ''' </summary>
    Private Function InsertarMaquinaria() As Boolean
        On Error GoTo Err_Renamed
        Dim cmd As SqlClient.SqlCommand
        Dim Sql As String
        Dim SqlImg = Nothing
        Dim SqlImg2 = Nothing
        Dim SqlImg3 = Nothing
        Dim SqlImg4 = Nothing
        Dim swError As Boolean

        Call Conexiones.Glb_cnnServer.Dispose()
        swError = False

        ' Only boxes that hold an image are converted; the others leave their variable as Nothing,
        ' which is sent as DBNull below.
        If IsNothing(pictureBox1.Image) = False Then
            SqlImg = Conexiones.ImageToByteArray(pictureBox1.Image)
        End If

        If IsNothing(PictureBox2.Image) = False Then
            SqlImg2 = Conexiones.ImageToByteArray(PictureBox2.Image)
        End If

        If IsNothing(PictureBox3.Image) = False Then
            SqlImg3 = Conexiones.ImageToByteArray(PictureBox3.Image)
        End If

        If IsNothing(PictureBox4.Image) = False Then
            SqlImg4 = Conexiones.ImageToByteArray(PictureBox4.Image)
        End If

        ' The text values are passed as strings through AddWithValue, so SQL Server converts them
        ' to the column types; text that cannot convert fails at ExecuteNonQuery and ends in the
        ' error handler.
        Sql = ""
        Sql = Sql & " Insert into MaquinariaEnVenta "
        Sql = Sql & " (Id_MaquinariaEnVta, "
        Sql = Sql & " ImgFrontal, "
        Sql = Sql & " ImgTrasera, "
        Sql = Sql & " ImgLateralDer, "
        Sql = Sql & " ImgLateralIzq, "
        Sql = Sql & " Precio, "
        Sql = Sql & " Moneda, "
        Sql = Sql & " Anio, "
        Sql = Sql & " Horas, "
        Sql = Sql & " Ubicacion, "
        Sql = Sql & " Id_Usuario, "
        Sql = Sql & " Fum )"
        Sql = Sql & " Values ("
        Sql = Sql & "@Id_Maquinaria, "
        Sql = Sql & "@ImgFrontal, "
        Sql = Sql & "@ImgTrasera, "
        Sql = Sql & "@ImgLateralDer, "
        Sql = Sql & "@ImgLateralIzq, "
        Sql = Sql & "@Precio, "
        Sql = Sql & "@Moneda, "
        Sql = Sql & "@Anio, "
        Sql = Sql & "@Horas, "
        Sql = Sql & "@Ubicacion, "
        Sql = Sql & "@Id_Usuario, "
        Sql = Sql & "@Fum) "

        cmd = New SqlClient.SqlCommand(Sql, Conexiones.Glb_cnnServer())

        cmd.Parameters.AddWithValue("@Id_Maquinaria", TxtId_maquinaria.Text)

        ' The image parameters are typed explicitly as SqlDbType.Image, so either a byte array or
        ' DBNull.Value can be sent for the same binary column.
        If IsNothing(SqlImg) = True Then
            cmd.Parameters.Add("@ImgFrontal", SqlDbType.Image).Value = DBNull.Value
        Else
            cmd.Parameters.Add("@ImgFrontal", SqlDbType.Image).Value = SqlImg
        End If

        If IsNothing(SqlImg2) = True Then
            cmd.Parameters.Add("@ImgTrasera", SqlDbType.Image).Value = DBNull.Value
        Else
            cmd.Parameters.Add("@ImgTrasera", SqlDbType.Image).Value = SqlImg2
        End If

        If IsNothing(SqlImg3) = True Then
            cmd.Parameters.Add("@ImgLateralDer", SqlDbType.Image).Value = DBNull.Value
        Else
            cmd.Parameters.Add("@ImgLateralDer", SqlDbType.Image).Value = SqlImg3
        End If

        If IsNothing(SqlImg4) = True Then
            cmd.Parameters.Add("@ImgLateralIzq", SqlDbType.Image).Value = DBNull.Value
        Else
            cmd.Parameters.Add("@ImgLateralIzq", SqlDbType.Image).Value = SqlImg4
        End If

        cmd.Parameters.AddWithValue("@Precio", TxtPrecio.Text)
        cmd.Parameters.AddWithValue("@Moneda", CmbMoneda.Text)
        cmd.Parameters.AddWithValue("@Anio", TxtAno.Text)
        cmd.Parameters.AddWithValue("@Horas", TxtHoras.Text)
        cmd.Parameters.AddWithValue("@Ubicacion", CmbUbicacion.Text)
        cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        ' Fum is sent as formatted text, not as a DateTime, so it relies on the server converting
        ' that string.
        cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))

        cmd.ExecuteNonQuery()
        cmd = Nothing
        InsertarMaquinaria = True

        MsgBox("La maquinaria se inserto exitosamente.", vbOKOnly, "Operacion exitosa")
        Exit Function

' The error path restores the cursor, returns False and shows the runtime error text, so Accion
' stays unchanged.
Err_Renamed:

        Me.Cursor = Cursors.Default
        InsertarMaquinaria = False
        MsgBox(Err().Description, vbOKOnly, "Error ( InsertarMaquinaria )")

    End Function

    ''' <summary>
    ''' Sends the same parameter set as InsertarMaquinaria, but as an UPDATE keyed on the id. It
    ''' calls ImageToByteArray on every box without checking it first; only a Nothing result from
    ''' that call becomes DBNull. All four image columns are overwritten on each save.
    ''' </summary>
    Private Function ModificarMaquinaria() As Boolean
        On Error GoTo Err_Renamed
        Dim cmd As SqlClient.SqlCommand
        Dim Sql As String
        Dim SqlImg = Nothing
        Dim SqlImg2 = Nothing
        Dim SqlImg3 = Nothing
        Dim SqlImg4 = Nothing
        Dim swError As Boolean

        Call Conexiones.Glb_cnnServer.Dispose()
        swError = False

        SqlImg = Conexiones.ImageToByteArray(pictureBox1.Image)

        SqlImg2 = Conexiones.ImageToByteArray(PictureBox2.Image)

        SqlImg3 = Conexiones.ImageToByteArray(PictureBox3.Image)

        SqlImg4 = Conexiones.ImageToByteArray(PictureBox4.Image)

        Sql = ""
        Sql = Sql & " Update MaquinariaEnVenta set"
        Sql = Sql & " ImgFrontal        = @ImgFrontal, "
        Sql = Sql & " ImgTrasera        = @ImgTrasera, "
        Sql = Sql & " ImgLateralDer     = @ImgLateralDer, "
        Sql = Sql & " ImgLateralIzq     = @ImgLateralIzq, "
        Sql = Sql & " Precio            = @Precio, "
        Sql = Sql & " Moneda            = @Moneda, "
        Sql = Sql & " Anio              = @Anio, "
        Sql = Sql & " Horas             = @Horas, "
        Sql = Sql & " Ubicacion         = @Ubicacion, "
        Sql = Sql & " Id_Usuario        = @Id_Usuario, "
        Sql = Sql & " Fum               = @Fum "
        ' If no row has this id, the UPDATE affects zero rows and the success message is still
        ' shown.
        Sql = Sql & " Where Id_MaquinariaEnVta = @Id_Maquinaria "

        cmd = New SqlClient.SqlCommand(Sql, Conexiones.Glb_cnnServer())

        cmd.Parameters.AddWithValue("@Id_Maquinaria", TxtId_maquinaria.Text)

        If IsNothing(SqlImg) = True Then
            cmd.Parameters.Add("@ImgFrontal", SqlDbType.Image).Value = DBNull.Value
        Else
            cmd.Parameters.Add("@ImgFrontal", SqlDbType.Image).Value = SqlImg
        End If

        If IsNothing(SqlImg2) = True Then
            cmd.Parameters.Add("@ImgTrasera", SqlDbType.Image).Value = DBNull.Value
        Else
            cmd.Parameters.Add("@ImgTrasera", SqlDbType.Image).Value = SqlImg2
        End If

        If IsNothing(SqlImg3) = True Then
            cmd.Parameters.Add("@ImgLateralDer", SqlDbType.Image).Value = DBNull.Value
        Else
            cmd.Parameters.Add("@ImgLateralDer", SqlDbType.Image).Value = SqlImg3
        End If

        If IsNothing(SqlImg4) = True Then
            cmd.Parameters.Add("@ImgLateralIzq", SqlDbType.Image).Value = DBNull.Value
        Else
            cmd.Parameters.Add("@ImgLateralIzq", SqlDbType.Image).Value = SqlImg4
        End If

        cmd.Parameters.AddWithValue("@Precio", TxtPrecio.Text)
        cmd.Parameters.AddWithValue("@Moneda", CmbMoneda.Text)
        cmd.Parameters.AddWithValue("@Anio", TxtAno.Text)
        cmd.Parameters.AddWithValue("@Horas", TxtHoras.Text)
        cmd.Parameters.AddWithValue("@Ubicacion", CmbUbicacion.Text)
        cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))

        cmd.ExecuteNonQuery()
        cmd = Nothing
        ModificarMaquinaria = True
        MsgBox("La maquinaria se modifico exitosamente.", vbOKOnly, "Operacion exitosa")
        Exit Function

Err_Renamed:

        Me.Cursor = Cursors.Default
        ModificarMaquinaria = False
        MsgBox(Err().Description, vbOKOnly, "Error ( ModificarMaquinaria )")

    End Function


    ''' <summary>
    ''' Insert and update share this button. The required-field and front-photo checks run first,
    ''' and Accion then chooses the operation.
    ''' </summary>
    Private Sub CmdInsertar_Click(sender As Object, e As EventArgs) Handles CmdInsertar.Click
        If TxtId_maquinaria.Text = "" Or TxtPrecio.Text = "" Or CmbUbicacion.Text = "" Or TxtHoras.Text = "" Or TxtAno.Text = "" Then
            MsgBox("Por favor llene todos los campos.", vbInformation, "Campos vacios")
            Exit Sub
        End If
        If IsNothing(pictureBox1.Image) Then
            MsgBox("Por favor cargue al menos la imagen frontal.", vbInformation, "Falta imagen")
            Exit Sub
        End If
        ' After a successful insert Accion becomes 2, so a second click updates the row just
        ' created instead of inserting a duplicate id. If Accion is neither 1 nor 2, the click
        ' does nothing.
        If Accion = 1 Then
            If InsertarMaquinaria() Then Accion = 2
        ElseIf Accion = 2 Then
            ModificarMaquinaria()
        End If
    End Sub

    ''' <summary>
    ''' Resets every input. Picture boxes are set to Nothing so a later InsertarMaquinaria treats
    ''' them as missing photos.
    ''' </summary>
    Sub LimpiaCampos()
        TxtHoras.Clear()
        TxtAno.Clear()
        TxtId_maquinaria.Clear()
        TxtPrecio.Clear()
        CmbMoneda.SelectedIndex = 0
        CmbUbicacion.SelectedIndex = 0
        pictureBox1.Image = Nothing
        PictureBox2.Image = Nothing
        PictureBox3.Image = Nothing
        PictureBox4.Image = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Fills the location combo with the distinct Ubicacion values already stored, grouped so each
    ''' appears once, and adds one blank entry.
    ''' </summary>
    Sub CargaCmbUbicacion()
        Dim sSql As String
        Dim cmd As SqlClient.SqlDataAdapter
        Dim dsDatos As DataSet

        sSql = " Select Ubicacion from MaquinariaEnVenta group by ubicacion"

        cmd = New SqlClient.SqlDataAdapter(sSql, Conexiones.Glb_cnnServer())
        dsDatos = New DataSet("ds")
        cmd.Fill(dsDatos)


        ' The blank row is appended after the query rows, so it is last in the list.
        dsDatos.Tables(0).Rows.Add(New Object() {""})

        CmbUbicacion.DataSource = dsDatos.Tables(0)
        CmbUbicacion.ValueMember = dsDatos.Tables(0).Columns(0).Caption.ToString()
        ' Index 0 is the first stored location. It is the blank entry only when the table has no
        ' rows.
        CmbUbicacion.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads the row whose id matches the trimmed iId_Maquinaria into the controls and sets Accion
    ''' to 2 if one is found, or to 1 if none is. Any runtime error jumps to SalirConError, which
    ''' leaves Accion as it was.
    ''' </summary>
    Function CargaDatosVenta() As Boolean
        On Error GoTo SalirConError
        Dim cmd As SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader
        Dim Sql As String

        Sql = ""
        Sql = Sql & "Select Precio, "
        Sql = Sql & "coalesce(ImgFrontal,'') as ImgFrontal, "
        Sql = Sql & "coalesce(ImgTrasera,'') as ImgTrasera, "
        Sql = Sql & "coalesce(ImgLateralDer,'') as ImgLateralDer, "
        Sql = Sql & "coalesce(ImgLateralIzq,'') as ImgLateralIzq, "
        Sql = Sql & "Horas, "
        Sql = Sql & "Anio, "
        Sql = Sql & "Moneda, "
        Sql = Sql & "Ubicacion "
        Sql = Sql & "from MaquinariaEnVenta where Id_MaquinariaEnVta = @Id_MaquinariaEnVta"
        cmd = New SqlClient.SqlCommand(Sql, Conexiones.Glb_cnnServer())
        cmd.Parameters.AddWithValue("@Id_MaquinariaEnVta", Trim(iId_Maquinaria))
        rd = cmd.ExecuteReader()

        CargaDatosVenta = False
        ' Only the first matching row is read.
        If rd.HasRows Then
            rd.Read()
            ' A NULL value in any of these columns cannot be converted to a string for Trim, so it
            ' raises and ends in the error handler.
            TxtPrecio.Text = Trim(rd("Precio"))
            TxtAno.Text = Trim(rd("Anio"))
            TxtHoras.Text = Trim(rd("Horas"))
            CmbMoneda.Text = Trim(rd("Moneda"))
            CmbUbicacion.Text = Trim(rd("Ubicacion"))

            ' A picture box is filled only when the column's text form is non-blank after
            ' trimming. Otherwise the box keeps what it already had.
            If rd.Item("ImgFrontal").ToString.Trim.Length > 0 Then
                pictureBox1.Image = Conexiones.ByteArrayToImage(rd("ImgFrontal"))
                pictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            If rd.Item("ImgTrasera").ToString.Trim.Length > 0 Then
                PictureBox2.Image = Conexiones.ByteArrayToImage(rd("ImgTrasera"))
                PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            If rd.Item("ImgLateralDer").ToString.Trim.Length > 0 Then
                PictureBox3.Image = Conexiones.ByteArrayToImage(rd("ImgLateralDer"))
                PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            If rd.Item("ImgLateralIzq").ToString.Trim.Length > 0 Then
                PictureBox4.Image = Conexiones.ByteArrayToImage(rd("ImgLateralIzq"))
                PictureBox4.SizeMode = PictureBoxSizeMode.StretchImage
            End If

            Accion = 2
        Else
            Accion = 1
        End If
        rd.Close()

        cmd = Nothing
        rd = Nothing
        Exit Function

SalirConError:
        cmd = Nothing
        rd = Nothing
        CargaDatosVenta = False
        MsgBox(Err.Description, vbOKOnly, "Error ( TraerDatosSucursal )")

    End Function


    ''' <summary>
    ''' CargaCmbUbicacion must run before CargaDatosVenta: binding the data source resets the
    ''' selection, which would overwrite the stored location that CargaDatosVenta writes into
    ''' CmbUbicacion.Text.
    ''' </summary>
    Private Sub FrmMaquinariaVenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CmbMoneda.SelectedIndex = 0
        CmbUbicacion.SelectedIndex = 0
        TxtId_maquinaria.Text = Trim(iId_Maquinaria)
        CargaCmbUbicacion()
        CargaDatosVenta()
    End Sub

    ''' <summary>
    ''' Cancel clears the fields before closing; nothing is saved.
    ''' </summary>
    Private Sub CmdCancelar_Click(sender As Object, e As EventArgs) Handles CmdCancelar.Click
        LimpiaCampos()
        Me.Close()
    End Sub
End Class
