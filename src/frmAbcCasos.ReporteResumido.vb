' Builds a summary report of workshop-service cases. CmdResumidoServicio_Click turns the priority
' and status checkboxes into quoted IN lists and assembles one SQL query that joins cases, clients
' and machinery reception data. It appends the optional filters, copies each result row into
' dtTempRptCasosResumido and loads rptCasosServicioResumido.rpt into a new FrmReporte window. That
' table, the report object Reporte, rowTemp and the company globals are shared state declared
' outside this file, so the column names set here must match the table's. btnExportarExcel_Click
' separately passes the form's Grid to ExportaraExcel after a yes/no prompt.
Imports System.Data.SqlClient
Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the filter controls and runs the query on the connection from Glb_cnnServer. The
    ''' report viewer opens only when at least one row comes back; with no rows nothing is shown and
    ''' no message appears.
    ''' </summary>
    Private Sub CmdResumidoServicio_Click(sender As Object, e As EventArgs) Handles CmdResumidoServicio.Click
        Dim Consulta As String
        Dim FiltroConsulta As String = ""
        ' Prioridad and FiltroConsulta each collect a comma-separated list of quoted literals that
        ' later goes inside a SQL IN clause.
        Dim Prioridad As String = ""


        If chkPrioridadTodos.Checked = False Then
            If chkPrioridadAlta.Checked = True Then Prioridad = "'ALTA'"
            If chkPrioridadNormal.Checked = True Then
                If Prioridad.Trim.Length > 0 Then
                    Prioridad = Prioridad & ",'NORMAL'"
                Else
                    Prioridad = "'NORMAL'"
                End If
            End If

            If chkPrioridadBaja.Checked = True Then
                If Prioridad.Trim.Length > 0 Then
                    Prioridad = Prioridad & ",'BAJA'"
                Else
                    Prioridad = "'BAJA'"
                End If
            End If
        End If


        If chkEstatusTodos.Checked = False Then
            If Me.chkEstatusActivo.Checked = True Then FiltroConsulta = "'ACTIVO'"
            If chkEstatusCancelado.Checked = True Then
                If FiltroConsulta.Trim.Length > 0 Then
                    FiltroConsulta = FiltroConsulta & ",'CANCELADO'"
                Else
                    FiltroConsulta = "'CANCELADO'"
                End If
            End If
            If chkEstatusDetenido.Checked = True Then
                If FiltroConsulta.Trim.Length > 0 Then
                    FiltroConsulta = FiltroConsulta & ",'DETENIDO'"
                Else
                    FiltroConsulta = "'DETENIDO'"
                End If
            End If

            If chklEstatusFinalizado.Checked = True Then
                If FiltroConsulta.Trim.Length > 0 Then
                    FiltroConsulta = FiltroConsulta & ",'FINALIZADO'"
                Else
                    FiltroConsulta = "'FINALIZADO'"
                End If
            End If
        End If

        ' Fields from the Se derived table are wrapped in COALESCE because the left join leaves
        ' them null for cases with no reception record. The reader loop relies on this when it
        ' calls Trim on them.
        Consulta = "  Select convert(nvarchar(10),Caso) as Caso,ServicioTaller,  FechaCreacion ,"
        Consulta = Consulta & " COALESCE(Se.id_empresa,'') as Empresa ,coalesce(Se.Proveedor,'') as Proveedor,coalesce(Se.Taller ,'') as Taller ,     "
        Consulta = Consulta & " Casos.id_Cliente,      C.nombre As NomCliente,   "
        Consulta = Consulta & " coalesce(Se.Concepto,'') as Concepto ,       EstatusCaso,       id_FolioServicio,  Prioridad,"
        Consulta = Consulta & " AsignadoA, Id_MecanicoResponsable,  coalesce(Se.FechaRecepcion ,'') as FechaRecepcion ,"
        Consulta = Consulta & " coalesce(convert(nvarchar(10),Se.Id_Maquinaria),'') as id_maquinaria, coalesce(Se.marca,'') as Marca,coalesce(Se.tipomaquinaria,'') as TipoMaquinaria,coalesce(Se.modelo,'') as Modelo,coalesce(Se.Serie,'') as Serie,     "
        Consulta = Consulta & " ( Select nombre  From Gob_Usuarios N where N.id = Casos.Asignadoa) As Responsable,  "
        Consulta = Consulta & " coalesce(( Select nombre  From Nom_Empleados N where N.id_empleado = Se.id_empleado),'') As Mecanico,  "
        Consulta = Consulta & " ( Select nombre  From Gob_Usuarios N Where N.id = Casos.genera) As Genera  ,"

        ' FACTURA and COTIZACION take the highest value among the order detail lines whose order's
        ' Movimiento equals the case's ServicioTaller. When there are no such lines they give an
        ' empty string.
        Consulta = Consulta & " COALESCE((Select MAX(D.Factura)  "
        Consulta = Consulta & " FROM  PedidosTallerDet D  "
        Consulta = Consulta & " inner join Pedidostaller P on P.Pedido=D.Pedido  "
        Consulta = Consulta & " Where P.Movimiento=CASOS.ServicioTaller ),'') AS FACTURA ,"

        Consulta = Consulta & " COALESCE((Select MAX(D.Cotizacion)  "
        Consulta = Consulta & " FROM  PedidosTallerDet D  "
        Consulta = Consulta & " inner join Pedidostaller P on P.Pedido=D.Pedido  "
        Consulta = Consulta & " Where P.Movimiento=CASOS.ServicioTaller ),'') AS COTIZACION,"

        ' All four article counts use the same base: detail lines with Pedida above zero and a
        ' status other than Cancelado or Eliminado. Pendientes also needs Cotizacion and Factura
        ' both to be empty, null or starting with X. enCotizacion needs a non-empty Cotizacion and
        ' a Factura without FACT. Facturados needs FACT somewhere in Factura.
        Consulta = Consulta & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =CASOS.ServicioTaller and d.pedida>0 and d.estatus<>'Cancelado' and d.estatus<>'Eliminado' ) as Art_Totales,"

        Consulta = Consulta & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =CASOS.ServicioTaller and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' and (upper(d.Cotizacion) like 'X%' or d.Cotizacion is null or len(rtrim(d.Cotizacion)) =0) and (upper(d.Factura ) like 'X%' or d.Factura  is null or len(rtrim(d.Factura )) =0)) as Art_Pendientes,"

        Consulta = Consulta & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =CASOS.ServicioTaller and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' and d.Factura not like '%FACT%' and  len(rtrim(d.Cotizacion)) >0 ) as Art_enCotizacion,"

        Consulta = Consulta & " (select count(Articulo) from pedidostallerdet d inner join pedidostaller P on p.pedido=d.pedido  where P.movimiento =CASOS.ServicioTaller and d.pedida>0 and d.estatus<>'Cancelado'  and d.estatus<>'Eliminado' and d.Factura like '%FACT%' ) as Art_Facturados"

        Consulta = Consulta & " From Clientes C "
        Consulta = Consulta & " inner join Casos Casos on C.id_cliente =Casos.id_Cliente "

        ' Se gathers, for each reception, the company, the workshop and supplier branch ids (each
        ' branch must belong to the reception's company), and the machine's make, type, model and
        ' serial. Because these are inner joins, a reception missing any lookup gives no Se row,
        ' and its case shows blanks.
        Consulta = Consulta & " Left Join "
        Consulta = Consulta & " (Select R.Movimiento ,R.FechaRecepcion,  E.id_empresa,St.id_sucursal as Taller,Sp.id_sucursal as Proveedor,R.Concepto ,"
        Consulta = Consulta & " R.Id_Maquinaria,M2.Marca, T.TipoMaquinaria, M3.Modelo, M.Serie,R.id_empleado "

        Consulta = Consulta & " From RecepcionMaquinaria  R"
        Consulta = Consulta & " inner join Empresas  E on E.Id = R.Id_Empresa         "
        Consulta = Consulta & " inner join Sucursales  ST on ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa     "
        Consulta = Consulta & " inner join Sucursales  SP on SP.Id = R.Id_sucursal_Proveedor  And SP.Id_Empresa=E.Id_empresa"
        Consulta = Consulta & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria      "
        Consulta = Consulta & " inner join Marcas M2 on M.id_marca=M2.Id_marca                    "
        Consulta = Consulta & " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo      "
        Consulta = Consulta & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria  "
        Consulta = Consulta & " ) Se on Se.Movimiento  =Casos.ServicioTaller"

        ' Only SERVICIO TALLER cases are reported. Every later condition is appended with And
        ' after this Where.
        Consulta = Consulta & " Where  Casos.TipoCaso='SERVICIO TALLER'"
        '-----Buscar los Casos de el Servicio  
        Dim FiltroCasos = ""
        If TxtFiltro.Text.Trim.Length > 0 Then
            ' When CboFiltrar is set to CASO, the text must equal the case number; any other
            ' choice matches it against id_FolioServicio.
            If CboFiltrar.Text.Trim.ToUpper = "CASO" Then
                FiltroCasos = FiltroCasos & " And Casos.Caso = @Filtro"
            Else
                ' A numeric filter of 0 ("0" or "00") gives an exact folio match; any other text
                ' matches as a suffix.
                If IsNumeric(TxtFiltro.Text) AndAlso TxtFiltro.Text = 0 Then
                    Consulta = Consulta & " And Casos.id_FolioServicio = @Filtro"
                Else
                    ' Suffix match, so a filter of 123 matches any folio ending in 123.
                    FiltroCasos = FiltroCasos & " And Casos.id_FolioServicio like '%' + @Filtro"
                End If
            End If
        End If
        If FiltroCasos.Trim.Length > 0 Then Consulta = Consulta & FiltroCasos

        If Trim(TxtIdClienteConsulta.Text) <> "" Then
            Consulta = Consulta & " And Casos.id_Cliente = @IdCliente"
        End If

        If chkEstatusTodos.Checked = False Then
            If FiltroConsulta.Trim.Length > 0 Then

            Else
                FiltroConsulta = "''"

            End If
            Consulta = Consulta & " And Casos.EstatusCaso IN (" & Trim(FiltroConsulta) & ")"
        End If
        Dim FiltrarGenera As Boolean = False
        ' A SelectedValue of 0 means no creator filter. FiltrarGenera records whether the @Genera
        ' placeholder was added, so the parameter is supplied only when the query uses it.
        If CboGenero.SelectedValue <> 0 Then
            Consulta = Consulta & " And  Casos.Genera = @Genera"
            FiltrarGenera = True
        End If

        ' Priority gets the same empty-list handling as status: no ticked box gives IN ('').
        If chkPrioridadTodos.Checked = False Then
            If Prioridad.Trim.Length > 0 Then

            Else
                Prioridad = "''"

            End If
            Consulta = Consulta & " And Casos.Prioridad IN (" & Trim(Prioridad) & ")"
        End If


        ' Both dates are sent as yyyy/MM/dd literals and both bounds are inclusive.
        If chkPorFechas.Checked = True Then
            Consulta = Consulta & " And Casos.FechaCreacion  >= '" & Format(DpFechaIni.Value, "yyyy/MM/dd") & "'      "
            Consulta = Consulta & " And Casos.FechaCreacion  <= '" & Format(DpFechaFin.Value, "yyyy/MM/dd") & "'      "
        End If

        Consulta = Consulta & " Order By Caso Desc    "

        ' Each parameter is added under the same condition that inserted its placeholder, so every
        ' @ name in the text gets a value. @Filtro is needed in both branches of the folio filter.
        Dim cmd As New SqlCommand(Consulta, Glb_cnnServer())
        If TxtFiltro.Text.Trim.Length > 0 Then cmd.Parameters.AddWithValue("@Filtro", Trim(TxtFiltro.Text))
        If Trim(TxtIdClienteConsulta.Text) <> "" Then cmd.Parameters.AddWithValue("@IdCliente", Trim(TxtIdClienteConsulta.Text))
        If FiltrarGenera Then cmd.Parameters.AddWithValue("@Genera", CboGenero.SelectedValue)
        Dim dtr As SqlDataReader
        dtr = cmd.ExecuteReader
        Cursor = Cursors.WaitCursor

        ' The shared table is cleared on each run, so the report holds only this query's rows.
        dtTempRptCasosResumido.Rows.Clear()
        If dtr.HasRows Then
            Do While dtr.Read
                rowTemp = dtTempRptCasosResumido.NewRow

                ' Dates are stored as yyyy/MM/dd strings. Text columns are trimmed, and the client
                ' name is upper-cased.
                rowTemp("FolioCaso") = Trim(dtr("Caso"))
                rowTemp("ServicioTaller") = Trim(dtr("ServicioTaller"))
                rowTemp("FechaAltaCaso") = Format(dtr("FechaCreacion"), "yyyy/MM/dd")
                rowTemp("Empresa") = Trim(dtr("Empresa"))
                rowTemp("Sucursal_Taller") = Trim(dtr("Taller"))
                rowTemp("Sucursal_Proveedor") = Trim(dtr("Proveedor"))
                rowTemp("Id_Cliente") = Trim(dtr("Id_Cliente"))
                rowTemp("Cliente") = Trim(dtr("NomCliente").ToString.ToUpper)
                ' Id_Maquinaria and the Factura, Cotizacion and count columns are copied as the
                ' reader returns them, without trimming.
                rowTemp("Id_Maquinaria") = dtr("Id_Maquinaria")
                rowTemp("TipoMaquinaria") = Trim(dtr("TipoMaquinaria"))
                rowTemp("Marca") = Trim(dtr("Marca"))
                rowTemp("Modelo") = Trim(dtr("Modelo"))
                rowTemp("Serie") = Trim(dtr("Serie"))
                rowTemp("ConceptoServicio") = Trim(dtr("Concepto"))
                rowTemp("FechaRecepcion") = Format(dtr("FechaRecepcion"), "yyyy/MM/dd")
                rowTemp("EstatusCaso") = Trim(dtr("EstatusCaso"))
                ' Genera and Responsable are not wrapped in COALESCE, so a case whose user id has
                ' no match in Gob_Usuarios gives DBNull here; ToString makes it an empty string.
                rowTemp("Genera") = Trim(dtr("Genera").ToString)
                rowTemp("Responsable") = Trim(dtr("Responsable").ToString)
                rowTemp("Mecanico") = Trim(dtr("Mecanico"))
                rowTemp("Factura") = dtr("Factura")
                rowTemp("Cotizacion") = dtr("Cotizacion")
                rowTemp("Art_Totales") = dtr("Art_Totales")
                rowTemp("Art_Pendientes") = dtr("Art_Pendientes")
                rowTemp("Art_enCotizacion") = dtr("Art_enCotizacion")
                rowTemp("Art_Facturados") = dtr("Art_Facturados")
                dtTempRptCasosResumido.Rows.Add(rowTemp)
            Loop

            ' DatosEmpresa receives the company selected on the main MDI form. It runs before the
            ' formula fields below are set from the company globals.
            DatosEmpresa(MdiPrincipal.CboEmpresas.Text.Trim())
            Dim Visor As New FrmReporte

            ' The report file is loaded from the folder in GlbRutaAccesoReportes.
            NombreReporteCrystal = "rptCasosServicioResumido.rpt"
            Reporte.Load(GlbRutaAccesoReportes & "\" & NombreReporteCrystal)

            ' Each formula value is wrapped in single quotes so the report treats it as a string
            ' literal.
            Reporte.DataDefinition.FormulaFields("GLb_NombreEmpresa").Text = "'" & Trim(GLb_NombreEmpresa) & "'"
            Reporte.DataDefinition.FormulaFields("Detalle1").Text = "'" & Trim(Glb_CiudadEdoPaisEmpresa) & "'"
            Reporte.DataDefinition.FormulaFields("Detalle2").Text = "'" & Trim(Glb_DomicilioEmpresa) & "'"
            Reporte.DataDefinition.FormulaFields("RFCEmpresa").Text = "'" & Trim(Glb_Rfc_Empresa) & "'"
            Reporte.DataDefinition.FormulaFields("TelEmpresa").Text = "'" & Trim(Glb_TelefonoEmpresa) & "'"
            ' The filled table becomes the report's data source. The report is then attached to
            ' the viewer control inside FrmReporte and shown maximized, without blocking this
            ' form.
            Reporte.SetDataSource(dtTempRptCasosResumido)
            Visor.Visor.ReportSource = Reporte

            Visor.WindowState = FormWindowState.Maximized
            Visor.Show()
        End If
        ' The reader is closed only after the report window has been shown, or right away when
        ' there were no rows.
        dtr.Close()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Exports the form's Grid, not the report data built above. Nothing happens unless the user
    ''' answers Yes.
    ''' </summary>
    Private Sub btnExportarExcel_Click(sender As Object, e As EventArgs) Handles btnExportarExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", vbQuestion + vbYesNo, "Exportar a Excel") = vbYes Then
            Cursor = Cursors.WaitCursor
            ExportaraExcel(Me.Grid, Me, "")
            Cursor = Cursors.Default
        End If
    End Sub
End Class
