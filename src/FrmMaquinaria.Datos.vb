' Saves edits to a machine record and, for company-owned machines, to its matching warehouse
' article, soft-deletes machines, fills the grid with filtered active machines, and handles the
' new-record and client lookup events. All SQL runs on the shared connection Glb_cnnServer with
' parameters taken from the form controls. The client id field drives chk_EsPropia, and Modificar
' reads that checkbox to decide whether it also writes to alm.Articulos. Eliminar sets estatus to
' 0, and RellenaGrid lists only machines with estatus 1, so deleted machines drop out of the grid
' on the next refresh.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    '*******(Modificar Maquinaria  )*****************************************************************************************************************************
    Private Function Modificar(ByVal IdMaquinaria As Integer) As Boolean
        ' Updates the machine row for IdMaquinaria from the form controls. When chk_EsPropia is
        ' checked it also updates or creates the matching warehouse article, all inside one
        ' transaction. It returns True only after Commit; every other exit rolls back and returns
        ' False. Any runtime error jumps to Merr, which also handles the classification rejection
        ' further down.
        On Error GoTo Merr

        Dim strsql As String
        Dim RegAfec As Integer
        Dim blnExiste As Boolean
        Dim Fi As Byte()

        Glb_cnnServer.Dispose()
        Dim cmdTransaccion As SqlTransaction
        ' This transaction is attached to every command below (SQL, SQL0, SQL1), so the machine
        ' update and the article update or insert commit or roll back together.
        cmdTransaccion = Glb_cnnServer.BeginTransaction

        'identifica el contenido en el picture box 
        If Not IsNothing(pictureBox1.Image) Then
            ' Fi holds the picture as bytes and is reused for both the machine image and the
            ' article image. With no picture it stays Nothing and is later sent as DBNull.
            Fi = ImageToByteArray(pictureBox1.Image)
        Else
            Fi = Nothing
        End If


        blnExiste = False

        strsql = ""
        strsql = strsql & " Update  Maquinaria Set "
        strsql = strsql & " id_cliente    = @id_cliente ,"
        strsql = strsql & " Serie     = @Serie ,"
        strsql = strsql & " SerieMotor     =@SerieMotor ,"
        strsql = strsql & " SerieTransmision  =@SerieTransmision ,"
        ' The articulo column is set only for company-owned machines, and its parameter is added
        ' under the same condition further down, so the SQL text and the parameter list stay in
        ' step.
        If chk_EsPropia.Checked = True Then
            strsql = strsql & " articulo  =  @articulo ,"
        End If
        strsql = strsql & " imagen         =@imagen ,"
        strsql = strsql & " Id_Marca      = @Id_Marca ,"
        strsql = strsql & " Id_Modelo     = @Id_Modelo ,"
        strsql = strsql & " Comentarios   = @Comentarios ,"
        strsql = strsql & " Id_usuario    = @Id_usuario, "
        strsql = strsql & " Es_Propia     = @Es_Propia ,"
        strsql = strsql & " Clasificacion = @Clasificacion ,"
        strsql = strsql & " Fum         =@Fum "
        strsql = strsql & " Where Id_Maquinaria =@Id_Maquinaria "

        Dim SQL As New SqlClient.SqlCommand(strsql, Glb_cnnServer)

        SQL.Parameters.AddWithValue("@id_cliente", Trim(TxtId_Cliente.Text))
        SQL.Parameters.AddWithValue("@Serie", Trim(TxtSerie.Text))
        SQL.Parameters.AddWithValue("@SerieMotor", Trim(txtSerieMotor.Text))
        SQL.Parameters.AddWithValue("@SerieTransmision", Trim(txtSerieTransmision.Text))
        If chk_EsPropia.Checked = True Then
            ' The article key is "M" plus the trimmed serie in upper case, e.g. serie " ab12"
            ' gives "MAB12"; the alm.Articulos update below uses the same key.
            SQL.Parameters.AddWithValue("@articulo", "M" & Trim(TxtSerie.Text.ToUpper))
        End If
        SQL.Parameters.AddWithValue("@Id_Marca", CboMarca.SelectedValue)
        SQL.Parameters.AddWithValue("@Id_Modelo", CboModelo.SelectedValue)
        SQL.Parameters.AddWithValue("@Comentarios", Trim(TxtComentarios.Text))
        SQL.Parameters.AddWithValue("@Id_usuario", Trim(Glb_Id_Usuario))
        ' The checkbox state is stored as 1 or 0.
        SQL.Parameters.AddWithValue("@Es_Propia", IIf(chk_EsPropia.Checked = True, 1, 0))
        SQL.Parameters.AddWithValue("@Clasificacion", Trim(CboClasificacion.SelectedValue))
        SQL.Parameters.AddWithValue("@Id_Maquinaria", IdMaquinaria)
        ' The timestamp is sent as text in yyyy/MM/dd HH:mm:ss form, so the server converts it to
        ' the column's type.
        SQL.Parameters.AddWithValue("@fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        If IsNothing(Fi) Then
            ' The parameter type is fixed to Image so that both DBNull and a byte array bind to
            ' the image column without depending on type inference from the value.
            SQL.Parameters.Add("@Imagen", SqlDbType.Image).Value = DBNull.Value
        Else

            SQL.Parameters.Add("@Imagen", SqlDbType.Image).Value = Fi
        End If

        SQL.Transaction = cmdTransaccion

        RegAfec = SQL.ExecuteNonQuery()
        ' Zero rows means no machine has this Id_Maquinaria. The transaction is rolled back and
        ' the method returns False without going through Merr.
        If RegAfec <= 0 Then
            cmdTransaccion.Rollback()
            MsgBox("Ocurrió Un Error Al Actualizar los Datos", MsgBoxStyle.Critical, "Error En Proceso de Actualización")
            Return blnExiste
        End If

        'Si es propia creo un articulo en la tabla de articulos qu ese usa para creara la orden de trabajo
        RegAfec = 0
        If chk_EsPropia.Checked = True Then

            ' Classification 1 uses the Mnueva division, depto and familia fields, and other
            ' values use the Musada ones. The save is rejected if any of the three contains "X":
            ' e.g. a division "X01" gives InStr 1. The jump to Merr rolls back the machine update
            ' already made.
            If InStr(IIf(CboClasificacion.SelectedValue = 1, txtDivisionMnueva.Text, txtDivisionMusada.Text), "X") > 0 Or InStr(IIf(CboClasificacion.SelectedValue = 1, txtDeptoMnueva.Text, txtDeptoMusada.Text), "X") > 0 Or InStr(IIf(CboClasificacion.SelectedValue = 1, txtFamiliaMnueva.Text, txtFamiliaMusada.Text), "X") > 0 Then
                MsgBox("Reviza la Clasificacion de la Maquinaria para generar el articulo de Almacen [Division,Depto,Familia] , en el catalogo del modelo especificado", MsgBoxStyle.Exclamation, "Clasificacion del Modelo de la Maquina no Valido")
                GoTo Merr
            End If

            strsql = "Update alm.Articulos set "
            ' Both branches build the same column list; the classification only changes the
            ' parameter values bound below.
            If CboClasificacion.SelectedValue = 1 Then
                strsql = strsql & "division =@division ,"
                strsql = strsql & "depto=@depto ,"
                strsql = strsql & "familia=@familia ,"
            Else
                strsql = strsql & "division =@division ,"
                strsql = strsql & "depto=@depto ,"
                strsql = strsql & "familia=@familia,"

            End If
            strsql = strsql & " imagen         =@imagen ,"
            ' nombre joins machine type, brand, model and serie with single spaces between them.
            strsql = strsql & "nombre =@nombre "
            strsql = strsql & " Where Articulo =@Articulo "

            Dim SQL0 As New SqlClient.SqlCommand(strsql, Glb_cnnServer)

            ' Classification 1 takes division, depto and familia from the "Mnueva" fields; every
            ' other value takes them from the "Musada" fields, as the insert below does.
            SQL0.Parameters.AddWithValue("@division", Trim(IIf(CboClasificacion.SelectedValue = 1, txtDivisionMnueva.Text, txtDivisionMusada.Text)))
            SQL0.Parameters.AddWithValue("@depto", Trim(IIf(CboClasificacion.SelectedValue = 1, txtDeptoMnueva.Text, txtDeptoMusada.Text)))
            SQL0.Parameters.AddWithValue("@familia", Trim(IIf(CboClasificacion.SelectedValue = 1, txtFamiliaMnueva.Text, txtFamiliaMusada.Text)))
            SQL0.Parameters.AddWithValue("@nombre", Trim(CboTipoMaquinaria.Text & " " & CboMarca.Text.Trim & " " & CboModelo.Text.Trim & " " & TxtSerie.Text))
            SQL0.Parameters.AddWithValue("@Articulo", Trim("M" & TxtSerie.Text.ToUpper))

            If IsNothing(Fi) Then
                SQL0.Parameters.Add("@Imagen", SqlDbType.Image).Value = DBNull.Value
            Else

                SQL0.Parameters.Add("@Imagen", SqlDbType.Image).Value = Fi
            End If

            SQL0.Transaction = cmdTransaccion
            RegAfec = SQL0.ExecuteNonQuery()
            ' No article row carries this key yet, so one is inserted instead. As a result, the
            ' first save of an owned machine creates its article and later saves update it.
            If RegAfec <= 0 Then


                'Si no se modifica genero uno nuevo


                strsql = "Insert alm.Articulos ("
                strsql = strsql & "articulo, "
                strsql = strsql & "estatus, "
                strsql = strsql & "codigo, "
                strsql = strsql & "CodigoProveedor, "
                strsql = strsql & "division, "
                strsql = strsql & "depto, "
                strsql = strsql & "familia, "
                strsql = strsql & "nombre, "
                strsql = strsql & "iva, "
                strsql = strsql & "marca, "
                strsql = strsql & "unidadvta, "
                strsql = strsql & "tipo, "
                strsql = strsql & "origen, "
                strsql = strsql & "fecha, "
                strsql = strsql & "NombreIngles, "
                strsql = strsql & "fum, "
                strsql = strsql & "id_usuario, "
                strsql = strsql & "unidad_empaque, "
                strsql = strsql & "capacidad_empaque, "
                strsql = strsql & "unidad_operacion, "
                strsql = strsql & "capacidad_operacion, "
                strsql = strsql & "codigobarra, "
                strsql = strsql & "Es_KIT, "
                strsql = strsql & "Imagen,      "
                strsql = strsql & "Inventariable)"

                strsql = strsql & "Values ("
                strsql = strsql & "@articulo, "
                strsql = strsql & "@estatus, "
                ' The server computes codigo inside the insert as the current highest codigo plus
                ' one, within the same transaction.
                strsql = strsql & "(Select max(codigo+1) from alm.Articulos ), "
                strsql = strsql & "@CodigoProveedor, "
                strsql = strsql & "@division, "
                strsql = strsql & "@depto, "
                strsql = strsql & "@familia, "
                strsql = strsql & "@nombre, "
                strsql = strsql & "@iva, "
                strsql = strsql & "@marca, "
                strsql = strsql & "@unidadvta, "
                strsql = strsql & "@tipo, "
                strsql = strsql & "@origen, "
                strsql = strsql & "@fecha, "
                strsql = strsql & "@NombreIngles, "
                strsql = strsql & "@fum, "
                strsql = strsql & "@id_usuario, "
                strsql = strsql & "@unidad_empaque, "
                strsql = strsql & "@capacidad_empaque, "
                strsql = strsql & "@unidad_operacion, "
                strsql = strsql & "@capacidad_operacion, "
                strsql = strsql & "@codigobarra, "
                strsql = strsql & "@Es_KIT, "
                strsql = strsql & "@Imagen,      "
                strsql = strsql & "@Inventariable)"

                Dim SQL1 As New SqlClient.SqlCommand(strsql, Glb_cnnServer)

                ' The insert's key is "M" plus the trimmed serie as typed, without the upper-case
                ' conversion applied to the update's key.
                SQL1.Parameters.AddWithValue("@Articulo", "M" & Trim(TxtSerie.Text))
                SQL1.Parameters.AddWithValue("@estatus", "ACTIVO")
                SQL1.Parameters.AddWithValue("@CodigoProveedor", Trim(TxtSerie.Text))
                If CboClasificacion.SelectedValue = 1 Then
                    SQL1.Parameters.AddWithValue("@division", txtDivisionMnueva.Text.Trim)
                    SQL1.Parameters.AddWithValue("@depto", txtDeptoMnueva.Text.Trim)
                    SQL1.Parameters.AddWithValue("@familia", txtFamiliaMnueva.Text.Trim)
                Else
                    SQL1.Parameters.AddWithValue("@division", txtDivisionMusada.Text.Trim)
                    SQL1.Parameters.AddWithValue("@depto", txtDeptoMusada.Text.Trim)
                    SQL1.Parameters.AddWithValue("@familia", txtFamiliaMusada.Text.Trim)
                End If
                SQL1.Parameters.AddWithValue("@nombre", CboTipoMaquinaria.Text & " " & CboMarca.Text.Trim & " " & CboModelo.Text.Trim & " " & TxtSerie.Text)
                ' A blank IVA box stores 0; otherwise the text is passed as typed.
                SQL1.Parameters.AddWithValue("@iva", IIf(Len(Trim(txtIVA.Text)) <= 0, 0, txtIVA.Text))
                SQL1.Parameters.AddWithValue("@marca", CboMarca.SelectedValue)
                SQL1.Parameters.AddWithValue("@unidadvta", "PZA")
                SQL1.Parameters.AddWithValue("@tipo", "AC FIJO")
                SQL1.Parameters.AddWithValue("@origen", "NACIONAL")
                SQL1.Parameters.AddWithValue("@fecha", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
                SQL1.Parameters.AddWithValue("@NombreIngles", "")
                SQL1.Parameters.AddWithValue("@fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
                ' The article records Glb_Usuario, while the machine row records Glb_Id_Usuario.
                SQL1.Parameters.AddWithValue("@id_usuario", Trim(Glb_Usuario))
                SQL1.Parameters.AddWithValue("@unidad_empaque", "PZA")
                SQL1.Parameters.AddWithValue("@capacidad_empaque", 1)
                SQL1.Parameters.AddWithValue("@unidad_operacion", "PZA")
                SQL1.Parameters.AddWithValue("@capacidad_operacion", 1)
                SQL1.Parameters.AddWithValue("@codigobarra", "")
                SQL1.Parameters.AddWithValue("@Es_KIT", 0)
                If IsNothing(Fi) Then
                    SQL1.Parameters.Add("@Imagen", SqlDbType.Image).Value = DBNull.Value
                Else
                    SQL1.Parameters.Add("@Imagen", SqlDbType.Image).Value = Fi
                End If

                SQL1.Parameters.AddWithValue("@Inventariable", 1)

                SQL1.Transaction = cmdTransaccion
                ' A failing insert raises an error and is handled at Merr, which rolls back the
                ' machine and article updates made earlier in this call.
                SQL1.ExecuteNonQuery()

            End If
        End If


        ' Reached only when the machine update matched a row and, for owned machines, the article
        ' update or insert ran without error.
        cmdTransaccion.Commit()
        Return True

' Shared error exit: it restores the cursor, rolls back whatever this call did, shows the error
' text and returns False. The classification GoTo above also lands here.
Merr:
        Me.Cursor = Cursors.Default
        If cmdTransaccion IsNot Nothing Then cmdTransaccion.Rollback()
        blnExiste = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaMaquinaria )")
        Return blnExiste


    End Function
    '****************************************************************************************************************************************************************
    '*******(Eliminar una Maquinaria)*****************************************************************************************************************************
    Private Function Eliminar(ByVal Id As Integer) As Boolean
        ' Soft delete: sets estatus to 0 instead of removing the row, so RellenaGrid, which lists
        ' only estatus 1, stops showing the machine. It returns False with a message when no row
        ' matched or the command throws.
        Dim strSQL As String
        Dim RegAfec As Integer
        Try
            strSQL = " Update  Maquinaria set estatus = 0 "
            strSQL = strSQL & " Where Id_Maquinaria = @Id_Maquinaria"

            Dim Co As New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
            Co.Parameters.AddWithValue("@Id_Maquinaria", Id)
            ''(Obtiene el numero de Regitros Afectados por la Consulta)
            RegAfec = Co.ExecuteNonQuery
            Co = Nothing
            If RegAfec <= 0 Then
                MsgBox("No Se Pudo Eliminar El Registro ", MsgBoxStyle.Critical, "Error Elimina Maquinaria")
                Return False

            End If
            Return True
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( EliminaMaquinaria )")
            Return False
        End Try
    End Function
    '**************************************************************************************************************************************************************
    '*****( Coloca Datos en al reCordset ) ************************************************************************************************************************
    Private Sub RellenaGrid()
        ' Rebuilds Grid from active machines (estatus 1, id not 0) joined to client, brand, model,
        ' machine type and user. Each filter control that holds a value adds one AND clause and
        ' its parameter; empty filters or "all" choices add nothing. Errors jump to Merr.
        On Error GoTo Merr

        Dim Co As SqlClient.SqlCommand
        Dim Reg As SqlClient.SqlDataReader

        Dim cImagen As String
        Dim strsql As String

        Dim Cont As Integer
        Co = New SqlClient.SqlCommand
        strsql = ""
        strsql = strsql & " Select M.id_Maquinaria,   "
        ' CostoCompra and Acondicionamiento are read as 0 when NULL, and CostoFinal is their sum:
        ' e.g. NULL and 1500 give 0, 1500 and 1500.
        strsql = strsql & " M.id_Cliente, M.Articulo,Coalesce(M.CostoCompra,0) as CostoCompra ,Coalesce(M.Acondicionamiento,0) as Acondicionamiento,Coalesce(M.CostoCompra,0) + Coalesce(M.Acondicionamiento,0) as CostoFinal , Coalesce(M.Oc,'') as OC, Coalesce(M.RecPEd,'') as RecPed,M.Imagen,"
        strsql = strsql & " Coalesce(M.Hrs_MO,0) as Hrs_MO,"
        ' UltimaUbicacion is the address of the newest movement (by U.Fecha) whose linked
        ' inspection has a non-blank TipoTransporte, joined as address, city, state and country.
        ' With no such movement it is an empty string. The alias U here names
        ' MovimientosMaquinaria and is local to this subquery; the outer U is Gob_Usuarios.
        strsql = strsql & " Coalesce((Select Top 1 I.ADir + ' ' + I.ACiudad + ', ' + I.AEdo + ', '+ I.APais  From  MovimientosMaquinaria U "
        strsql = strsql & " Inner Join InspeccionMaq I On U.SerieCheckList = I.Serie and U.FolioCheckList= I.Folio"
        strsql = strsql & " Where U.Id_Maquinaria = M.Id_Maquinaria  and Len(rTrim(I.TipoTransporte)) >0 order by U.Fecha desc"
        strsql = strsql & " ),'') as UltimaUbicacion,"
        strsql = strsql & " M.Serie,Coalesce(M.SerieMotor,'') as SerieMotor,Coalesce(M.SerieTransmision,'') as SerieTransmision ,"
        strsql = strsql & " M.id_Marca,   "
        strsql = strsql & " M.id_Modelo,  "
        strsql = strsql & " M.Comentarios,"
        strsql = strsql & " M.FechaAlta,  "
        strsql = strsql & " M.id_usuario, "
        strsql = strsql & " M.Fum,        "
        strsql = strsql & " C.nombre as Cliente,  "
        strsql = strsql & " M2.Marca,     "
        strsql = strsql & " M3.Modelo,    "
        strsql = strsql & " M3.Id_TipoMaquinaria, "
        strsql = strsql & " T.TipoMaquinaria ,    "
        strsql = strsql & " Coalesce(u.Usuario,'')Usuario"
        strsql = strsql & " From Maquinaria M     "
        strsql = strsql & " inner join  Clientes C on M.id_cliente            = C.Id_cliente      "
        strsql = strsql & " inner join Marcas M2 on M.id_marca                = M2.Id_marca       "
        strsql = strsql & " inner join ModeloMaquinaria  M3 on M.Id_Modelo    = M3.Id_modelo      "
        strsql = strsql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria= M3.Id_TipoMaquinaria "

        ' A left join, so machines whose id_usuario has no user row still appear, with Usuario as
        ' an empty string.
        strsql = strsql & " left join Gob_Usuarios  U on U.id = M.id_usuario                "
        strsql = strsql & " Where M.Id_Maquinaria <> 0    AND                                        "
        strsql = strsql & " M.Estatus = 1  "


        If Trim(TxtIdMaquinariaFiltro.Text) <> "" Then
            strsql = strsql & " And M.id_Maquinaria  = @IdMaquinariaFiltro "
            Co.Parameters.AddWithValue("@IdMaquinariaFiltro", Trim(TxtIdMaquinariaFiltro.Text))
        End If

        If Trim(txtId_ClienteFiltro.Text) <> "" Then
            strsql = strsql & " And M.id_cliente  = @IdClienteFiltro      "
            Co.Parameters.AddWithValue("@IdClienteFiltro", Trim(txtId_ClienteFiltro.Text))
        End If
        If Trim(TxtSerieFiltro.Text) <> "" Then
            ' Matches any serie that contains the filter text anywhere, e.g. "12" matches "A1234".
            strsql = strsql & " And M.Serie       Like('%' + @SerieFiltro + '%')     "
            Co.Parameters.AddWithValue("@SerieFiltro", Trim(TxtSerieFiltro.Text))
        End If

        ' The brand filter applies only when the selected value is not zero and the combo text is
        ' not blank.
        If CboMarcaFiltro.SelectedValue <> "0" And CboMarcaFiltro.SelectedValue <> 0 And Trim(CboMarcaFiltro.Text) <> "" Then
            strsql = strsql & " And M.id_marca    = @IdMarcaFiltro"
            Co.Parameters.AddWithValue("@IdMarcaFiltro", CboMarcaFiltro.SelectedValue)
        End If

        If Trim(CboTipoMaquinariaFiltro.Text) <> "TODOS" And Trim(CboTipoMaquinariaFiltro.Text) <> "TODAS" And Trim(CboTipoMaquinariaFiltro.Text) <> "" Then
            strsql = strsql & " And M3.id_TipoMaquinaria = @IdTipoMaquinariaFiltro"
            Co.Parameters.AddWithValue("@IdTipoMaquinariaFiltro", CboTipoMaquinariaFiltro.SelectedValue)
        End If

        If Trim(CboModeloFiltro.Text) <> "TODOS" And Trim(CboModeloFiltro.Text) <> "TODAS" And Trim(CboModeloFiltro.Text) <> "" Then
            strsql = strsql & " And M.id_modelo = @IdModeloFiltro"
            Co.Parameters.AddWithValue("@IdModeloFiltro", CboModeloFiltro.SelectedValue)

        End If

        ' Classification value 0 means no classification filter.
        If CboClasificacionFiltro.SelectedValue <> 0 Then
            strsql = strsql & " And M.Clasificacion= @ClasificacionFiltro"
            Co.Parameters.AddWithValue("@ClasificacionFiltro", CboClasificacionFiltro.SelectedValue)
        End If
        ' Unchecked lists both owned and customer machines; checked keeps only owned ones.
        If chk_EsPropiaFiltro.Checked = True Then
            strsql = strsql & " And M.Es_Propia = 1"
        End If

        strsql = strsql & " Order By M.Id_Maquinaria                                                                  "
        Co.CommandText = strsql
        Co.Connection = Glb_cnnServer
        Reg = Co.ExecuteReader
        Cont = 0
        Barra.Value = 0
        Me.Cursor = Cursors.WaitCursor
        ' The grid is cleared only after the query has run, so a failing query leaves the previous
        ' rows in place.
        Grid.Rows.Clear()

        If Reg.HasRows = True Then
            Do While Reg.Read

                ' The second column receives the raw image value; the third shows a "Ver Foto"
                ' label only when an image exists.
                If IsDBNull(Reg("Imagen")) Then
                    cImagen = ""
                Else
                    cImagen = "Ver Foto"
                End If


                Grid.Rows.Add(Convert.ToInt32(Reg("Id_Maquinaria")), Reg("imagen"), cImagen,
                              Format(Reg("FechaAlta"), "dd/MM/yyyy"),
                              Trim(Reg("Id_Cliente")),
                              Trim(Reg("Cliente")),
                              Trim(Reg("Marca")),
                              Trim(Reg("TipoMaquinaria")),
                              Trim(Reg("Modelo")),
                              Trim(Reg("Articulo")),
                              Trim(Reg("Serie")),
                              Trim(Reg("SerieMotor")),
                              Trim(Reg("SerieTransmision")),
                              Trim(Reg("OC")),
                              Trim(Reg("RecPed")),
                              FormatCurrency(Reg("CostoCompra"), 2),
                              FormatCurrency(Reg("Acondicionamiento"), 2),
                              FormatCurrency(Reg("CostoFinal"), 2),
                              Reg("Hrs_MO"),
                              Trim(Reg("UltimaUbicacion")),
                              Format(Reg("fum"), "dd/MM/yyyy HH:mm:ss"),
                              Trim(Reg("Usuario")),
                              Trim(Reg("Comentarios")))
                ' Colors flag missing data: cost or labor hours at zero or below are coral,
                ' otherwise green; conditioning at zero or below is gray, otherwise yellow.
                If CDbl(Reg("CostoCompra")) <= 0 Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColCosto").Style.BackColor = Color.LightCoral
                Else
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColCosto").Style.BackColor = Color.LightGreen
                End If
                If CDbl(Reg("Hrs_MO")) <= 0 Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColHrsMO").Style.BackColor = Color.LightCoral
                Else
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColHrsMO").Style.BackColor = Color.LightGreen
                End If
                If CDbl(Reg("Acondicionamiento")) <= 0 Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColAcondicionamiento").Style.BackColor = Color.LightGray
                Else
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColAcondicionamiento").Style.BackColor = Color.LightYellow
                End If

                Cont = Cont + 1
                ' Maximum grows with each row, so Value never exceeds it and the bar stays full
                ' while loading; e.g. after 3 rows both are 3.
                Barra.Maximum = Cont
                Barra.Value = Barra.Value + 1
            Loop
        End If

        '****************************************************************************************************** 
        Grid.Rows.Add("", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
        ' The blank row added just above is always appended, even with no results, and is painted
        ' yellow to mark the end of the list.
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow

        ' The window title shows the count of rows read, not including the blank end row.
        Text = My.Application.Info.ProductName & " (" & Cont & ")" & " Registros Encontrados "

        Me.Cursor = Cursors.Default
        Reg.Close()
        Reg = Nothing
        Co = Nothing

        Exit Sub
Merr:
        ' Closes the reader if it was opened, so the shared connection can run the next command,
        ' and fills the progress bar.
        If Reg IsNot Nothing Then Reg.Close()
        Reg = Nothing
        Co = Nothing
        Me.Cursor = Cursors.Default
        Barra.Value = Barra.Maximum
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGrid )")

    End Sub
    '*********************************************************************************************************************************************************
    '**********************************************************************************************************************************************
    '***************************************************************************************************************************************************

    'Evento Clicn sobre el Boton Mostrar (Coloca Datos en al reCordset) ************************************************************************************************************************
    Private Sub CmdRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        ' Reloads the grid using the current filter values.
        RellenaGrid()
    End Sub
    'Evento Clicn sobre el Boton Nuevo Registro de Maquinaria)************************************************************************************************************************
    Private Sub CmdNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNuevo.Click
        ' iAccion 1 marks the form as adding a new record. The calls that follow reset the
        ' controls and switch to the data tab before the defaults are filled in.
        iAccion = 1 ' nuevo registro
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        Reset()
        SSTab.SelectedTab = TabDatos
        TxtUsuario.Text = Glb_Usuario
        CboMarca.SelectedIndex = 0
        CboTipoMaquinaria.SelectedIndex = 0
        ' Models are loaded after brand and type are set to their first entries, so the model list
        ' matches those two selections.
        CargaModelosMaquinaria(Me.CboModelo, CboTipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
        TxtFum.Text = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        DpFecha.Value = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")

        Text = My.Application.Info.ProductName & " ( Nuevo Regsitro de Maquinaria )"
        TxtId_Cliente.Focus()
    End Sub
    '*********************************************************************************************************************************************************
    '*************************************************************************************************************************
    '**************************************************************************************************************************'
    Private Sub TxtId_Cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtId_Cliente.LostFocus
        ' Errors are ignored, so a failed client lookup leaves the name field as it was and the
        ' owned-machine check still runs.
        On Error Resume Next


        ' A blank id clears both the id and name fields.
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            TxtId_Cliente.Text = ""
            TxtNomCliente.Text = ""
            Exit Sub
        End If

        TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))
        ' Client "000000" marks the machine as company-owned, which makes Modificar write its
        ' article in alm.Articulos; any other id unchecks the box.
        If TxtId_Cliente.Text.Trim = "000000" Then
            chk_EsPropia.Checked = True
        Else
            chk_EsPropia.Checked = False
        End If


    End Sub
    ''' <summary>
    ''' Opens the client selector modally, then copies Glb_IdCliente into the id box and looks up
    ''' its name; errors are ignored.
    ''' </summary>
    Private Sub BtnBuscaCliente_Click(sender As Object, e As EventArgs) Handles BtnBuscaCliente.Click

        On Error Resume Next
        frmSelCliente.ShowDialog()

        TxtId_Cliente.Text = Glb_IdCliente
        TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))

        ' Focus returns to the id box; leaving it later fires the LostFocus handler, which reads
        ' the name again and sets chk_EsPropia.
        TxtId_Cliente.Focus()

    End Sub


End Class
