' Builds report SQL and drives the report and refresh buttons for the workshop service form,
' switching on the name of the tab currently selected in SSTab. EstableceSqlReporte assembles
' query text from the form's current sPedido or MovimientoTaller values. The report button either
' loads service movements from a stored-procedure call into dtTempRptServicio and shows them in a
' new FrmReporte viewer, or hands off to GeneraReportePedidos. The refresh button reloads
' whichever grid belongs to the selected tab, so both buttons act on that tab.
Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the report query for the given option. Option 1 gives one row per order line of the
    ''' order in sPedido, and option 3 gives one header row per reception matching MovimientoTaller.
    ''' Any other value, including 2, returns an empty string. Filter values are trimmed and single
    ''' quotes are doubled before going inside the quoted literal, so O'Brien becomes O''Brien.
    ''' </summary>
    Private Function EstableceSqlReporte(ByVal iOpt As Integer) As String
        Dim sSql As String


        EstableceSqlReporte = ""
        sSql = ""

        If iOpt = 1 Then


            sSql = sSql & " Select  R.movimiento,R.Folio,R.Id_Maquinaria,R.Folio,R.FechaRecepcion,coalesce(P.CodigoAutorizacion,0) as CodigoAutorizacion, "
            sSql = sSql & " R.Concepto,Coalesce(R.Comentarios,'') as Comentarios,C.id_cliente,C.nombre as Cliente,"
            sSql = sSql & " ST.Id_Sucursal as Taller,SP.Id_Sucursal as Almacen ,E.Id_Empresa, "
            sSql = sSql & " M2.marca,T.TipoMaquinaria,m3.modelo,M.serie,Coalesce(U.nombre,'') as Recibio,"
            ' Correlated subquery picks the highest case number linked to this reception, giving 0
            ' when none exists.
            sSql = sSql & " (Select CoalEsce (Max(Caso),0) From Casos Where ServicioTaller = R.movimiento) As Caso ,"
            sSql = sSql & " P.Pedido,p.fecha as fechapedido,pd.Articulo,a.nombre as Descripcion,Pd.Pedida as cantidad,Pd.recibida as Entregada ,Pd.Pendiente as pendiente,devuelta, pd.PrecioVenta as precio ,pd.ImpIvaPrecioVenta as impuesto ,Pd.ImportePrecioVenta   as Importe,"
            sSql = sSql & " P.totalPrecioVenta,C.RFC as RFC_Cli,"
            sSql = sSql & " C.direccion + ' ' + C.entrecalles + ' ' + C.colonia + ' ' + C.ciudad + ' ' + C.edo + ' ' + C.pais + '      CP ' + C.cpostal  as DirCliente, "
            sSql = sSql & " COALESCE(Ta.solicitante,'') AS Solicitante,Coalesce(U2.nombre,'') as Autorizo,Em.Nombre  as Mecanico "
            sSql = sSql & " From RecepcionMaquinaria R  "
            sSql = sSql & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria  "
            sSql = sSql & " inner join Clientes C on M.id_cliente=C.Id_cliente   "
            sSql = sSql & " inner join Marcas M2 on M.id_marca=M2.Id_marca  "
            sSql = sSql & " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo "
            sSql = sSql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria "
            sSql = sSql & " inner join Gob_Empresas  E on E.Id = R.Id_Empresa  "
            ' ST resolves the workshop branch by matching the reception's Id_sucursal_Taller to a
            ' branch Id within the same company, and yields its Id_Sucursal as Taller. SP below
            ' does the same for the supplying branch, yielding Almacen.
            sSql = sSql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            sSql = sSql & " From "
            sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)ST"
            sSql = sSql & " ON ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa"
            sSql = sSql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            sSql = sSql & " From "
            sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)SP"
            sSql = sSql & " ON SP.Id = R.Id_sucursal_Proveedor  and SP.Id_Empresa=E.Id_empresa"
            ' Because the order, its detail lines and their articles are inner joins, a reception
            ' without order lines returns no rows.
            sSql = sSql & " inner join PedidosTaller  P on r.Movimiento  = P.Movimiento"
            sSql = sSql & " inner join PedidosTallerDet  Pd on P.pedido   = pd.pedido  "
            sSql = sSql & " inner join alm.Articulos A  on Pd.Articulo=A.Articulo "
            ' Employee and authorization lookups are left joins, so a missing mechanic, approver
            ' or receiver still keeps the row. The Coalesce calls above turn those gaps into empty
            ' strings, while Mecanico is returned as it is.
            sSql = sSql & " left join  Nom_Empleados Em  on R.id_empleado=Em.Id_Empleado  "
            sSql = sSql & " left join  TareasAumentosLimites  Ta on Ta.idAumento =p.CodigoAutorizacion  "
            sSql = sSql & " left join Nom_Empleados U2 on Ta.idResponsable=U2.Id_Empleado  "
            sSql = sSql & " left join Nom_Empleados U on r.id_usuario_Recibio=u.Id_Empleado   "


            sSql = sSql & " where P.pedido ='" & sPedido.Trim.Trim.Replace("'", "''") & "'"

            ' Renglon keeps order lines in their entry sequence within each folio.
            sSql = sSql & " Order By R.folio,Pd.Renglon"


        ElseIf iOpt = 2 Then

        ElseIf iOpt = 3 Then

            ' Uses the same header columns and joins as option 1 but without the order tables, so
            ' a reception appears even when it has no orders.
            sSql = sSql & "  Select  R.movimiento,R.Folio,R.Id_Maquinaria,R.Folio,R.FechaRecepcion, "
            sSql = sSql & " R.Concepto,Coalesce(R.Comentarios,'') as Comentarios,C.id_cliente,C.nombre as Cliente, "
            sSql = sSql & " ST.Id_Sucursal as Taller,SP.Id_Sucursal as Almacen ,E.Id_Empresa,  M2.marca,T.TipoMaquinaria,"
            sSql = sSql & " m3.modelo,M.serie,Coalesce(U.nombre,'') as Recibio, (Select CoalEsce (Max(Caso),0) From Casos Where ServicioTaller = R.movimiento) As Caso , "
            sSql = sSql & " C.RFC as RFC_Cli, C.direccion + ' ' + C.entrecalles + ' ' + C.colonia + ' ' + C.ciudad + ' ' + C.edo + ' ' + C.pais + "
            sSql = sSql & " '      CP ' + C.cpostal  as DirCliente,  Em.Nombre  as Mecanico  "
            sSql = sSql & " From RecepcionMaquinaria R   "
            sSql = sSql & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria   "
            sSql = sSql & " inner join Clientes C on M.id_cliente=C.Id_cliente    "
            sSql = sSql & " inner join Marcas M2 on M.id_marca=M2.Id_marca   "
            sSql = sSql & " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo  "
            sSql = sSql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria  "
            sSql = sSql & " inner join Gob_Empresas  E on E.Id = R.Id_Empresa   "
            sSql = sSql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            sSql = sSql & " From "

            sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)ST"
            sSql = sSql & " ON ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa"
            sSql = sSql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            sSql = sSql & " From "
            sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)SP"
            sSql = sSql & " ON SP.Id = R.Id_sucursal_Proveedor  and SP.Id_Empresa=E.Id_empresa"
            sSql = sSql & " left join  Nom_Empleados Em  on R.id_empleado=Em.Id_Empleado               "
            sSql = sSql & " left join Nom_Empleados U on r.id_usuario_Recibio=u.Id_Empleado               "
            sSql = sSql & " where R.movimiento='" & MovimientoTaller.Trim.Trim.Replace("'", "''") & "'"

            sSql = sSql & " Order By R.folio"
        End If
        Return (sSql)
    End Function
    Private Sub BtnReporteResumido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReporte.Click
        Dim sCrystal As String

        ' Tab names are trimmed and upper-cased so the match ignores case and spacing; tabs other
        ' than the two listed do nothing.
        Select Case SSTab.SelectedTab.Name.Trim.ToUpper

            Case "TABSERVICIOS"

                If MovimientoTaller.Trim.Length <= 0 Then

                    MsgBox("No ahi ningun registro seleccionado, verifica la informacion", MsgBoxStyle.Exclamation, "Reporte de Servicios")
                    Exit Sub

                End If

                ' Clearing first keeps rows from an earlier report out of this one, since Load
                ' adds to what the table already holds.
                dtTempRptServicio.Clear()
                dtTempRptServicio.Load(Conexiones.SP_RptMovtosTaller(MovimientoTaller))

                Dim Rep As New FrmReporte
                sCrystal = "RptMovtosTaller.rpt"
                ' The report file sits under the global report root, in a subfolder named after
                ' the current module. The form-level Reporte document must be loaded before its
                ' data source is set.
                Reporte.Load(GlbRutaAccesoReportes & "\" & Glb_Modulo & "\" & sCrystal)

                Reporte.SetDataSource(dtTempRptServicio)
                ' Each click opens a new non-modal viewer window, so several reports can be open
                ' at once.
                Rep.Visor.ReportSource = Reporte
                Rep.WindowState = FormWindowState.Maximized
                Rep.Show()

            Case "TABPEDIDOS"
                ' An empty orders grid skips the report with no message.
                If GridPedidos.Rows.Count > 0 Then
                    GeneraReportePedidos()
                End If


        End Select


    End Sub

    ''' <summary>
    ''' Reloads only the grid of the tab being viewed, using the same tab-name matching as the
    ''' report button.
    ''' </summary>
    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        Select Case SSTab.SelectedTab.Name.Trim.ToUpper

            Case "TABPEDIDOS"

                RellenaGridPedidos()

            Case "TABSERVICIOS"

                RellenaGridServicios()

        End Select

    End Sub
End Class
