' Loads the workshop service orders that match the form's filter controls into GridServicios and
' colours each row by parts status, service type and order status. RellenaGridServicios builds one
' SQL query with per-order subqueries. It appends a condition for each filter that is set, binding
' typed text as parameters, then runs the query on the shared Glb_cnnServer connection and adds
' one grid row per result. The colour rules run in a fixed order, so later ones override earlier
' ones. A successful load writes the match count into the form title and sets AutorizaFactura to
' "NO", while any error ends in a message box.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Imaging

Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the whole grid from scratch on each call, so each filter control's current value
    ''' decides which orders appear.
    ''' </summary>
    Private Sub RellenaGridServicios()
        ' Any failure, from building the query to reading a row, jumps to ErrorGrid. Rows already
        ' added stay in the grid, and the title and AutorizaFactura are left unchanged.
        On Error GoTo ErrorGrid
        Dim Sql As String
        Dim Parametros As New List(Of SqlParameter)


        Sql = " Select  E.id_empresa as Empresa,R.Caso,R.Folio ,R.Movimiento ,R.Estatus,"
        ' FolioCheck shows the inspection for the same movement as Serie--Folio; for example,
        ' serie A and folio 15 give "A--15", and "--" is shown when there is none. A movement with
        ' two inspections makes this scalar subquery fail, which reaches the error handler.
        Sql = Sql & " Coalesce((Select Serie + '--' + convert(nvarchar(10),Folio)  from InspeccionMaq where Movimiento=R.movimiento),'--') as FolioCheck,  "
        Sql = Sql & " R.TipoServicio, R.FechaRecepcion, R.FechaCompromiso,"
        Sql = Sql & " R.Id_Maquinaria, M.serie,Coalesce(M.SerieMotor,'') as SerieMotor,Coalesce(M.SerieTransmision,'') as SerieTransmision,"
        Sql = Sql & " M2.Marca, T.TipoMaquinaria, M3.Modelo,"
        Sql = Sql & " C.id_cliente,C.nombre as Cliente,   R.Concepto, R.id_Empleado,"
        ' An employee id of zero or below shows 'No Especificado '; a positive id with no matching
        ' employee shows an empty name.
        Sql = Sql & " case when r.id_empleado <=0 then 'No Especificado ' else coalesce((select e.nombre  from Nom_Empleados e where e.id_empleado=r.id_empleado),'') end  as mecanico , "
        Sql = Sql & " ST.id_sucursal as Sucursal_Taller,SP.clave as CveSucursal_Proveedor,SP.id_sucursal as Sucursal_Proveedor ,     "
        Sql = Sql & " M2.marca,T.TipoMaquinaria,                 "
        Sql = Sql & " Ca.TipoCaso,Ca.EstatusCaso,  "
        Sql = Sql & " Coalesce(U.nombre,'') as Recibio,                       "
        Sql = Sql & " Coalesce(R.NumPedidos,0) as NumPedidos,"
        Sql = Sql & " Coalesce(R.CantidadArticulos,0) as CantidadArticulos,"
        Sql = Sql & " Coalesce(R.TotalHorasReales,0) as  TotalHorasReales,"
        Sql = Sql & " Coalesce(R.TotalHorasFacturables,0) as  TotalHorasFacturables,"
        Sql = Sql & " Coalesce(R.CostoNeto,0) as  CostoNeto,"
        Sql = Sql & " Coalesce(R.PrecioVentaNeto,0) as  PrecioVentaNeto,"
        Sql = Sql & " Coalesce((Select Usuario From Gob_Usuarios U1 Where U1.Id= R.Id_Usuario),'' )Usuario, M.Es_Propia   ,"
        Sql = Sql & " R.AutorizaFactura,R.Fum,"
        ' Call and comment counts are per case, so every order sharing a case shows the same
        ' numbers.
        Sql = Sql & " (select count(L.Id) From Casos_Llamadas L where L.Caso=R.caso ) as Nllamadas,"
        Sql = Sql & " (select count(O.Id) From Casos_Observaciones O where O.Caso=R.caso ) as Ncomentarios,"

        ' Art_Totales counts the order lines of every parts request on this movement with a
        ' positive requested quantity whose status is neither Cancelado nor Eliminado; the three
        ' counts below use the same base set.
        Sql = Sql & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  "
        Sql = Sql & " where P.movimiento =R.movimiento and d.pedida>0 and d.estatus<>'Cancelado' and d.estatus<>'Eliminado' ) as Art_Totales, "
        ' A line is pending when both Cotizacion and Factura are blank, null or start with X in
        ' any case, meaning it has neither a real quote nor a real invoice.
        Sql = Sql & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =R.movimiento and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' and "
        Sql = Sql & " (upper(d.Cotizacion) like 'X%' or d.Cotizacion is null or len(rtrim(d.Cotizacion)) =0) and (upper(d.Factura ) like 'X%' or d.Factura  is null or len(rtrim(d.Factura )) =0)) as Art_Pendientes, "
        ' Lines with a non-blank quote whose Factura lacks FACT count as in quotation; lines whose
        ' Factura contains FACT count as invoiced.
        Sql = Sql & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =R.movimiento and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' "
        Sql = Sql & " and d.Factura not like '%FACT%' and  len(rtrim(d.Cotizacion)) >0 ) as Art_enCotizacion, (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  "
        Sql = Sql & " where P.movimiento =R.movimiento and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' and d.Factura like '%FACT%' ) as Art_Facturados, "
        Sql = Sql & " R.Accion "
        Sql = Sql & " From RecepcionMaquinaria R                "
        Sql = Sql & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria                                      "
        Sql = Sql & " inner join Clientes C on M.id_cliente=C.Id_cliente                                                "
        Sql = Sql & " inner join Marcas M2 on M.id_marca=M2.Id_marca                                                    "
        Sql = Sql & " inner join ModeloMaquinaria  M3 on M.Id_Modelo = M3.Id_modelo                                     "
        Sql = Sql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria                         "
        Sql = Sql & " inner join Gob_Empresas  E on E.Id = R.Id_Empresa                                         "

        ' ST maps the order's workshop branch to a branch of the same company. The inner join
        ' drops orders whose branch has no such mapping.
        Sql = Sql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        Sql = Sql & " From "
        Sql = Sql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)ST"
        Sql = Sql & " ON ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa"

        ' SP is the same mapping joined a second time, for the supplying branch, with the same
        ' drop rule.
        Sql = Sql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        Sql = Sql & " From "
        Sql = Sql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)SP"
        Sql = Sql & " ON SP.Id = R.Id_sucursal_Proveedor  and SP.Id_Empresa=E.Id_empresa"

        ' Left joins keep orders that have no case or no receiving employee; those columns come
        ' back null or as the coalesced empty name.
        Sql = Sql & " left join Casos  Ca on Ca.Caso =R.Caso     "
        Sql = Sql & " left join Nom_Empleados U on r.id_usuario_Recibio=u.id_empleado "

        ' Orders with an empty or null folio are always excluded, whatever filters are set.
        Sql = Sql & " Where R.Folio <> ''  "


        If chk_EsPropiaFiltro.Checked = True Then
            Sql = Sql & " and  M.Es_Propia =1 "
        End If


        ' Matches machines whose serial contains the typed text anywhere; the text is trimmed
        ' first.
        If TxtSerieFiltro.Text.Trim.Length > 0 Then
            Sql = Sql & " And M.Serie like '%' + @Serie + '%'"
            Parametros.Add(New SqlParameter("@Serie", TxtSerieFiltro.Text.Trim))
        End If

        If Trim(CboEstatus.Text) <> "TODOS" Then
            Sql = Sql & " And R.Estatus = @Estatus                     "
            Parametros.Add(New SqlParameter("@Estatus", CboEstatus.Text))
        End If


        ' The company filter is always applied, using the company selected in the main MDI window.
        Sql = Sql & " And  E.ID = @Empresa                    "
        Parametros.Add(New SqlParameter("@Empresa", CStr(MdiPrincipal.CboEmpresas.SelectedValue)))

        If txtId_ClienteFiltro.Text.Length > 0 Then
            Sql = Sql & " And  C.id_cliente = @Cliente         "
            Parametros.Add(New SqlParameter("@Cliente", txtId_ClienteFiltro.Text))
        End If

        ' A branch value of "0" or a blank one means no branch filter; the marca, tipo, modelo and
        ' mecánico filters below treat 0 the same way.
        If (CboTallerFiltro.SelectedValue <> "0" And CboTallerFiltro.SelectedValue.ToString.Trim.Length > 0) Then
            Sql = Sql & " And R.Id_Sucursal_Taller = @Taller"
            Parametros.Add(New SqlParameter("@Taller", CboTallerFiltro.SelectedValue))
        End If
        If (CboMarcaFiltro.SelectedValue <> 0 And CboMarcaFiltro.SelectedValue.ToString.Trim.Length > 0) Then
            Sql = Sql & " And M2.id_marca = @Marca"
            Parametros.Add(New SqlParameter("@Marca", CStr(CboMarcaFiltro.SelectedValue)))
        End If
        If CboTipoFiltro.SelectedValue <> 0 Then
            Sql = Sql & " And T.id_TipoMaquinaria = @Tipo"
            Parametros.Add(New SqlParameter("@Tipo", CStr(CboTipoFiltro.SelectedValue)))
        End If
        If CboModeloFiltro.SelectedValue <> 0 Then
            Sql = Sql & " And M3.id_modelo = @Modelo"
            Parametros.Add(New SqlParameter("@Modelo", CStr(CboModeloFiltro.SelectedValue)))
        End If

        If CboMecanico.SelectedValue <> 0 Then
            Sql = Sql & " And R.id_empleado= @Mecanico"
            Parametros.Add(New SqlParameter("@Mecanico", CboMecanico.SelectedValue))
        End If

        ' The leading wildcard only, so the movement must end with the typed text; for example,
        ' 123 matches OT-0123 but not 1234.
        If Len(Trim(txtMovFiltro.Text)) > 0 Then
            Sql = Sql & " And R.movimiento like '%' + @Movimiento"
            Parametros.Add(New SqlParameter("@Movimiento", txtMovFiltro.Text))
        End If

        ' Builds an IN list of fixed quoted literals from the checked service types, putting a
        ' comma before every entry after the first.
        Dim TiposServicios As String = ""

        If chk_SeFacturable.Checked = True Then
            TiposServicios = TiposServicios & " 'FACTURABLE'"
        End If

        If chk_SePropio.Checked = True Then
            If Len(Trim(TiposServicios)) > 0 Then
                TiposServicios = TiposServicios & ",'PROPIO'"
            Else
                TiposServicios = TiposServicios & "  'PROPIO'"
            End If

        End If

        If chk_SeGarantia.Checked = True Then
            If Len(Trim(TiposServicios)) > 0 Then
                TiposServicios = TiposServicios & " ,'GARANTIA'"
            Else
                TiposServicios = TiposServicios & "  'GARANTIA'"
            End If

        End If

        If chk_SeReproceso.Checked = True Then
            If Len(Trim(TiposServicios)) > 0 Then
                TiposServicios = TiposServicios & " ,'REPROCESO'"
            Else
                TiposServicios = TiposServicios & "  'REPROCESO'"
            End If

        End If
        If chk_SeConcesion.Checked = True Then
            If Len(Trim(TiposServicios)) > 0 Then
                TiposServicios = TiposServicios & " ,'CONCESION'"
            Else
                TiposServicios = TiposServicios & "  'CONCESION'"
            End If

        End If


        If chk_SePDI.Checked = True Then
            If Len(Trim(TiposServicios)) > 0 Then
                TiposServicios = TiposServicios & " ,'PDI'"
            Else
                TiposServicios = TiposServicios & "  'PDI'"
            End If

        End If
        If chk_VtaAnticipada.Checked = True Then
            If Len(Trim(TiposServicios)) > 0 Then
                TiposServicios = TiposServicios & " ,'VTA_ANTICIPADA'"
            Else
                TiposServicios = TiposServicios & "  'VTA_ANTICIPADA'"
            End If

        End If

        If chk_SeLevantamiento.Checked = True Then
            If Len(Trim(TiposServicios)) > 0 Then
                TiposServicios = TiposServicios & " ,'LEVANTAMIENTO'"
            Else
                TiposServicios = TiposServicios & "  'LEVANTAMIENTO'"
            End If

        End If
        ' With FACTURABLE and GARANTIA checked this gives in ( 'FACTURABLE' ,'GARANTIA'), and with
        ' no box checked every service type is shown.
        If Len(Trim(TiposServicios)) > 0 Then Sql = Sql & " And R.TipoServicio in (" & TiposServicios & ")"


        Sql = Sql & " Order By R.folio,R.FechaRecepcion "


        ' ExecuteReader needs Glb_cnnServer to be open already, and this reader must be closed
        ' before the connection runs another reader.
        Dim CMD As New SqlCommand(Sql, Glb_cnnServer)
        CMD.Parameters.AddRange(Parametros.ToArray())
        Dim Rs As SqlDataReader = CMD.ExecuteReader


        Dim Reg As Integer = 0
        Cursor = Cursors.WaitCursor
        ' Clears the earlier results so the grid and the count in the title describe only this
        ' query.
        If Not GridServicios.Rows.Count < 0 Then
            GridServicios.Rows.Clear()
        End If

        If Rs.HasRows = True Then

            While Rs.Read

                ' Assigning a null Accion or count to these typed variables throws, which sends
                ' the load to the error handler.
                Dim Accion As String = Rs("Accion")
                Dim Art_Totales As Double = Rs("Art_Totales")
                Dim Art_Pendientes As Double = Rs("Art_Pendientes")
                Dim Art_Facturados As Double = Rs("Art_Facturados")
                Dim nLlamadas As Integer = Rs("Nllamadas")
                Dim nComentarios As Integer = Rs("NComentarios")

                ' Cell positions follow this argument order: 0 Folio, 1 Accion, 2 Caso, 3
                ' FolioCheck, 4 TipoServicio. The styling below addresses cells by these indexes.
                GridServicios.Rows.Add(Convert.ToInt32(Rs("Folio")),
                                       Accion,
                                       Rs("Caso"),
                                       Rs("FolioCheck"),
                                       Trim(Rs("TipoServicio")),
                                       Trim(Rs("Movimiento")),
                                       Format(Rs("FechaRecepcion"), "dd/MM/yyyy"),
                                       Format(Rs("FechaCompromiso"), "dd/MM/yyyy"),
                                       nLlamadas,
                                       nComentarios,
                                       Trim(Rs("Id_Maquinaria")),
                                       Trim(Rs("Serie")),
                                       Trim(Rs("SerieMotor")),
                                       Trim(Rs("SerieTransmision")),
                                       Trim(Rs("Marca")),
                                       Trim(Rs("TipoMaquinaria")),
                                       Trim(Rs("Modelo")),
                                       Trim(Rs("Id_Cliente")),
                                       Trim(Rs("Cliente")),
                                       Trim(Rs("Concepto")),
                                       Trim(Rs("Id_Empleado")),
                                       Trim(Rs("Mecanico")),
                                       Trim(Rs("Sucursal_Taller")),
                                       Trim(Rs("Sucursal_Proveedor")),
                                       Rs("NumPedidos"),
                                       Rs("CantidadArticulos"),
                                       Rs("TotalHorasReales"),
                                       Rs("TotalHorasFacturables"),
                                       FormatNumber(Rs("CostoNeto"), 2),
                                       FormatNumber(Rs("PrecioVentaNeto"), 2),
                                       Rs("Estatus"),
                                       Format(Rs("fum"), "dd/MM/yyyy HH:mm:ss"),
                                       Rs("Es_propia"),
                                       Rs("TipoCaso"),
                                       Rs("EstatusCaso"))




                ' An order without a case (caso 0) gets its Accion cell marked in dark orchid.
                If Trim(Rs("caso")) = "0" Then
                    GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(1).Style.BackColor = Color.DarkOrchid
                End If

                ' Row colour by parts: green when every counted line is invoiced, orange when some
                ' are invoiced and some still pending, light yellow otherwise, and grey when there
                ' are no lines. For example, 5 lines with 2 invoiced and 3 pending give orange,
                ' while 5 lines with none invoiced give light yellow.
                If Art_Totales > 0 Then
                    If Art_Totales = Art_Facturados And Art_Totales > 0 Then
                        GridServicios.Rows.Item(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LimeGreen
                    Else
                        If Art_Pendientes > 0 And Art_Facturados > 0 Then
                            GridServicios.Rows.Item(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Orange
                        Else
                            GridServicios.Rows.Item(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightYellow

                        End If
                    End If
                Else
                    GridServicios.Rows.Item(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray

                End If

                ' Only the service-type cell is recoloured, and a type not listed keeps the row
                ' colour.
                Select Case Trim(UCase(Rs("TipoServicio")))
                    Case "GARANTIA"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.DarkSlateGray
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White

                    Case "PROPIO"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.Yellow
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.Black

                    Case "FACTURABLE"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.SaddleBrown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White
                    Case "REPROCESO"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.SaddleBrown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White

                    Case "VTA_ANTICIPADA"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.PaleTurquoise
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White

                    Case "CONCESION"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.Coral
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White

                    Case "PDI"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.Brown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White


                    Case "LEVANTAMIENTO"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.Magenta
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White
                End Select

                ' Runs after the parts colouring, so a cancelled order is always black with red
                ' text, whatever its parts status.
                Select Case Trim(UCase(Rs("Estatus")))
                    Case "CANCELADO"

                        GridServicios.Rows.Item(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Black
                        GridServicios.Rows.Item(GridServicios.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Red

                End Select


                ' This runs last, so the first four cells keep a white background whatever colour
                ' the row gets, except cell 1 of an order whose case is 0.
                GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                If Trim(Rs("caso")) <> "0" Then GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(1).Style.BackColor = Color.White
                GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(2).Style.BackColor = Color.White
                GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(3).Style.BackColor = Color.White


                Reg = Reg + 1


            End While

        End If
        ' The title shows the product name with the number of rows added, which is 0 when nothing
        ' matched.
        Text = My.Application.Info.ProductName & " (" & Reg & ") Registros Encontrados "

        Cursor = Cursors.Default
        ' Releases the reader so the shared connection can serve the next command.
        Rs.Close()
        Rs = Nothing
        CMD = Nothing

        ' Reached only after a full load; an error exit leaves AutorizaFactura as it was.
        AutorizaFactura = "NO"
        Exit Sub

' Closes the reader only if it was opened, restores the cursor and shows the error text.
ErrorGrid:
        If Rs IsNot Nothing Then Rs.Close()
        Rs = Nothing
        CMD = Nothing
        Cursor = Cursors.Default
        MsgBox(Err.Description, vbOKOnly, "Error (RellenaGridPedidos)")
    End Sub


End Class
