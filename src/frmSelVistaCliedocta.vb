''' <summary>
''' Shows one client account document, a credit note of series NCA or NCR, read-only. Load fills the
''' branch, salesperson and document-type combos and then calls consultar. consultar takes the
''' document key from TxtRecibeMov, TraerDatos copies the matching Cliedocta row into the controls,
''' CargaDatosCliente adds the client's name, status and balances, and every input is then disabled.
''' AccionNotasC holds the mode (1 or 2 capture, 3 consult, 0 idle) and decides which validations
''' and client lookups run. iOpcEx1 switches off automatic recalculation while data is being loaded,
''' and iSelectTab lets through only the tab changes the code itself asks for.
''' </summary>
Public Class frmSelVistaCliedocta
    Dim Estatuscve_documento As String
    Dim NumDocto As String
    Dim iPlazo As Integer = 0
    ''' <summary>
    ''' Form mode: 1 and 2 allow capture and client lookup, 3 is set by consultar, and 0 is set
    ''' after accepting or cancelling.
    ''' </summary>
    Dim AccionNotasC As Integer
    Dim AccionNotasCDet As Integer
    ''' <summary>
    ''' Transaction passed to the command in ModificaXmlcve_documento; it is not begun or committed
    ''' here.
    ''' </summary>
    Dim Transa As SqlClient.SqlTransaction
    Dim dtDatosCredido As New DataTable("DatosCredito")
    Dim dtDetallePedidoVta As New DataTable("DetallePedidoVta")
    Dim RowTemDetalle As DataRow
    Dim rowTempCredito As DataRow
    Dim iOpGpoCredito As Integer = 0
    ''' <summary>
    ''' Set to 0 while TraerDatos fills the controls, so the TextChanged and SelectedIndexChanged
    ''' handlers do not recompute IVA, overwrite the series or replace the salesperson; it goes back
    ''' to 1 only after a document is found.
    ''' </summary>
    Dim iOpcEx1 As Integer = 0
    Dim iPrecioxCliente As Integer = 0
    Dim sEstatusAutorizacion As Integer = 0
    Dim sConceptoAutorizacion As String = ""
    Dim iTienePrecioAutorizado As Integer = 0
    ''' <summary>
    ''' One-shot permission read by SSTab_Selecting; ResetTABS sets it to 1 just before a tab change
    ''' made in code.
    ''' </summary>
    Dim iSelectTab As Integer
    Dim sCve_Documento As String
    Dim sPoliza As String
    Dim sEstatus As String
    Dim sTipoDocto As String
    Dim sAutorizado As String = ""
    Dim sAccion As String = ""
    ''' <summary>
    ''' Puts the capture fields back to defaults: empty text, zero amounts, currency Pesos and
    ''' exchange rate 1. CargaDatosCliente also calls it when a client is not found.
    ''' </summary>
    Private Sub Reset()
        DpFecha.Value = Format(Date.Today, "dd/MM/yyyy")
        txtCliente.Focus()
        txtCliente.Text = ""
        txtNombreCliente.Text = ""
        TxtConcepto.Text = ""
        TxtFolioMovimiento.Text = ""
        TxtEstatusCliente.Text = ""
        TxtReferencia.Text = ""
        TxtSaldoActual.Text = Val(0)
        TxtSaldoNormal.Text = Val(0)
        TxtSaldoVencido.Text = Val(0)
        TxtSaldoPorAplicar.Text = Val(0)
        txtImporte.Text = Val(0)
        TxtImpIva.Text = Val(0)
        txtTotal.Text = Val(0)
        CboMoneda.Text = "Pesos"
        txtTipoCambio.Text = CDbl("1.0")

    End Sub
    Private Sub frmSelVistaCliedocta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'SE ESTAN LLENANDO LOS COMBOS QUE PERMITIRAN FILTRAR LAS CUENTAS
        pubRellenarCboSucursales(cboSucursal, Glb_Id_Empresa, {Glb_GrupoUsuario, False, ""})
        pubRellenarCbos(CboVendedor, "vendedores", "id_vendedor", "Nombre", False, True)
        pubRellenarCbos(CmbTipoDocumento, "tipodoctos", "serie", "tipo", False, True)

        ' Switched on only after the combos are filled, so the selection below already runs the
        ' series sync in CmbTipoDocumento_SelectedIndexChanged.
        iOpcEx1 = 1

        If CmbTipoDocumento.Items.Count > 0 Then
            CmbTipoDocumento.SelectedIndex = 0
            txtSerie.Text = CmbTipoDocumento.SelectedValue
        End If

        ' Default 16 percent; TraerDatos replaces it with the rate derived from the loaded
        ' document.
        CboIVA.Text = 16

        cboSucursal.SelectedIndex = 0
        CboMoneda.SelectedIndex = 0
        ' Runs last, after the combos have values, so TraerDatos can select the document's branch,
        ' series and salesperson in them; TxtRecibeMov must already hold the key when Load runs.
        consultar()
    End Sub
    Private Sub frmSelVistaCliedocta_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        ' Fits the tab control to the height left above the action frame; any error during
        ' resizing is ignored.
        SSTab.Height = Me.Height - FrameAcciones.Height - 40
    End Sub
    ''' <summary>
    ''' Enables the capture controls only in mode 1; in any other mode nothing changes, and
    ''' TxtReferencia is left as it was.
    ''' </summary>
    Private Sub ActivaControles()
        If AccionNotasC = 1 Then
            'Grupo Sucursales
            cboSucursal.Enabled = True
            'Grupo Tipo de Documento
            CmbTipoDocumento.Enabled = True
            CboMoneda.Enabled = True
            txtTipoCambio.Enabled = True
            CboIVA.Enabled = True
            DpFecha.Enabled = True
            TxtFolioMovimiento.Enabled = False
            'Grupo Cliente
            txtCliente.Enabled = True
            BtnBuscarCliente.Enabled = True
            TxtConcepto.Enabled = True
            txtImporte.Enabled = True
            TxtImpIva.Enabled = False
            txtTotal.Enabled = False
        End If
    End Sub
    Private Sub DesActivaControles()
        'Grupo Sucursales
        cboSucursal.Enabled = False
        'Grupo Tipo de Documento
        CmbTipoDocumento.Enabled = False
        CboMoneda.Enabled = False
        txtTipoCambio.Enabled = False
        CboIVA.Enabled = False
        DpFecha.Enabled = False
        TxtFolioMovimiento.Enabled = False
        'Grupo Cliente
        txtCliente.Enabled = False
        BtnBuscarCliente.Enabled = False
        TxtReferencia.Enabled = False
        TxtConcepto.Enabled = False
        txtImporte.Enabled = False
        TxtImpIva.Enabled = False
        txtTotal.Enabled = False
    End Sub
    ''' <summary>
    ''' Builds the lookup query for one document; iOpc is not used. The type join also matches
    ''' branch and company, so a series defined for another branch cannot duplicate the row.
    ''' Nullable text columns are coalesced to empty strings.
    ''' </summary>
    Private Function EstableceSql(ByVal iOpc As Integer) As String
        Dim sSql As String
        sSql = ""
        sSql += " Select Coalesce(Doc.TempAccion,'') as Accion,Coalesce(Doc.TempAutorizado,'') as Autorizado,doc.id_Sucursal,cve_documento,Doc.Fecha,t.tipo,Doc.sEstatus AS ESTATUS,Doc.Referencia, "
        sSql += " doc.serie,doc.numero as Folio ,Doc.Id_Cliente,C.NOMBRE as NombreCliente,doc.id_vendedor,"
        sSql += " Concepto, doc.moneda, doc.tcambio, doc.importe, doc.iva, doc.total, doc.saldodocto,coalesce(cfdi_uuid,'') as cfdi_uuid,coalesce(cfdi_canc_acuse,'') as cfdi_canc_acuse,"
        sSql += " Coalesce(Doc.Poliza,'') as Poliza,Coalesce(Doc.PolizaCancelacion,'') as PolizaCancelacion, "
        sSql += " Doc.fum, Doc.id_usuario"
        sSql += " From Cliedocta  Doc "
        sSql += " inner join Clientes C on Doc.id_cliente=C.id_cliente  "
        sSql += " inner join tipodoctos T on T.serie=Doc.Serie "
        sSql += " Where Doc.serie in('NCA','NCR') and doc.id_sucursal=t.id_sucursal and doc.id_empresa=t.id_empresa "
        sSql += " And Doc.Id_Empresa = @IdEmpresa "
        sSql += " And Doc.cve_documento  = @CveDocumento"
        Return sSql
    End Function
    Private Sub CmdSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSalir.Click

        Reset()
        Me.Close()
    End Sub
    Public Sub consultar()
        ' Mode 3 must be set before TraerDatos and ResetTABS, because ResetTABS picks its branch
        ' from it.
        AccionNotasC = 3
        sCve_Documento = TxtRecibeMov.Text
        If TraerDatos() Then
            DesActivaControles()
            ResetTABS()
            Me.Text = My.Application.Info.ProductName & " ( Consultando DOCUMENTO )"
        Else
            MsgBox("El DOCUMENTO Seleccionado no se localizo, refresca los datos e intenta de nuevo", MsgBoxStyle.Critical, "DOCUMENTO no Localizado")
        End If
    End Sub
    ''' <summary>
    ''' Arms iSelectTab before SelectTab, because SSTab_Selecting cancels any tab change made while
    ''' the flag is 0.
    ''' </summary>
    Public Sub ResetTABS()
        If AccionNotasC = 1 Or AccionNotasC = 2 Or AccionNotasC = 3 Or AccionNotasC = 4 Then

            iSelectTab = 1

            SSTab.SelectTab(TabCaptura)
        ElseIf AccionClientes = 0 Then

            iSelectTab = 1

        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the query finds at least one row; on any error it closes the reader,
    ''' shows the message and returns False.
    ''' </summary>
    Public Function TraerDatos() As Boolean
        On Error GoTo L0
        ' Turned off so that setting txtImporte and the combos below does not set off
        ' recalculation or series sync.
        iOpcEx1 = 0
        Dim Tbl As String = EstableceSql(2)
        Dim Cmd As New SqlClient.SqlCommand(Tbl, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@IdEmpresa", Glb_Id_Empresa.Trim())
        Cmd.Parameters.AddWithValue("@CveDocumento", Trim(sCve_Documento.Trim()))
        Dim Dr As SqlClient.SqlDataReader = Cmd.ExecuteReader
        TraerDatos = False

        If Dr.HasRows Then
            ' If more than one row matches, each row overwrites the controls and the last one read
            ' stays.
            While Dr.Read()
                cboSucursal.Text = Trim(Dr("id_sucursal"))
                CmbTipoDocumento.SelectedValue = Dr("Serie").ToString.Trim
                CboMoneda.Text = Dr("Moneda")
                txtTipoCambio.Text = Dr("tcambio")
                ' Derives the IVA percentage from the stored amounts; for example iva 16 and
                ' importe 100 give 16. A zero importe divides by 1 instead, so there is no
                ' division error.
                CboIVA.Text = Math.Round(((Dr("iva") * 100) / IIf(Dr("importe") <> 0, Dr("importe"), 1)), 2)
                TxtFolioMovimiento.Text = Dr("folio")
                DpFecha.Value = Format(Dr("Fecha"), "dd/MM/yyyy")
                CboVendedor.SelectedValue = Dr("id_vendedor").ToString.Trim
                TxtConcepto.Text = Dr("Concepto").ToString.Trim
                txtImporte.Text = Dr("importe")
                TxtImpIva.Text = Dr("iva")
                txtTotal.Text = Dr("Total")
                txtSerie.Text = Dr("SERIE").ToString.Trim
                txtCliente.Text = Trim(Dr("Id_Cliente"))
                TxtReferencia.Text = Trim(Dr("Referencia"))
            End While
            TraerDatos = True


            ' Called while iOpcEx1 is still 0, so the client's default salesperson does not
            ' replace the one stored on the document.
            CargaDatosCliente()
            iOpcEx1 = 1
        End If
        Dr.Close()
        Cmd = Nothing
        Dr = Nothing
        Exit Function
L0:
        If Not Dr Is Nothing Then Dr.Close()
        Cmd = Nothing
        Dr = Nothing
        TraerDatos = False
        MsgBox(Err.Description, , "Error ( TraerDatos )")
    End Function
    ''' <summary>
    ''' Field checks run only in capture modes 1 and 2; each failed check shows a message, moves
    ''' focus where it can and stops.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If AccionNotasC = 1 Or AccionNotasC = 2 Then
            If txtCliente.Text.Trim.Length <= 0 Then

                MsgBox("No es posible registrar una cotizacion sin haber especificado el cliente, Verifica Codigo de Cliente Para Continuar", MsgBoxStyle.Critical, "Cliente Incorrecto para Cotizacion")
                txtCliente.Focus()
                Exit Sub
            End If
            If Glb_Id_Empresa.Trim.Length <= 0 Then

                MsgBox("No es posible registrar una cotizacion sin haber especificado la Empresa, Favor de Verificar", MsgBoxStyle.Critical, "Empresa Incorrecta")
                Exit Sub
            End If
            If cboSucursal.Text.Trim.Length <= 0 Then

                MsgBox("No es posible registrar una cotizacion sin haber especificado la sucursal, Favor de Verificar", MsgBoxStyle.Critical, "Sucursal Incorrecta")
                cboSucursal.Focus()
                Exit Sub
            End If
            If txtSerie.Text.Trim.Length <= 0 Then

                MsgBox("El Tipo de Docuemnto no tiene Serie", MsgBoxStyle.Critical, "Serie Incorrecta")
                TxtConcepto.Focus()
                Exit Sub
            End If
            If TxtConcepto.Text.Trim.Length <= 0 Then

                MsgBox("El Campo Concepto es obligatorio", MsgBoxStyle.Critical, "Concepto Incorrecto")
                TxtConcepto.Focus()
                Exit Sub
            End If
            If TxtReferencia.Text.Trim.Length = 0 Then
                MsgBox("El Campo Referencia es obligatorio", MsgBoxStyle.Critical, "Referencia de Factura Incorrecta")
                TxtReferencia.Focus()
                Exit Sub
            End If

        End If

        ' sVal holds the header values in a fixed order: company, branch, client, salesperson,
        ' series, concept, date, currency, rate, amount, IVA, total and reference.
        Dim sVal(13) As String
        Dim sNew(4) As String
        Dim Fecha As DateTime = DpFecha.Value
        Fecha.Add(Now.TimeOfDay)
        sVal(0) = Glb_Id_Empresa.Trim
        sVal(1) = cboSucursal.Text.Trim
        sVal(2) = txtCliente.Text.Trim
        sVal(3) = CboVendedor.SelectedValue
        sVal(4) = txtSerie.Text.Trim
        sVal(5) = TxtConcepto.Text.Trim
        sVal(6) = DpFecha.Text
        sVal(7) = CboMoneda.Text.Trim
        sVal(8) = txtTipoCambio.Text
        sVal(9) = txtImporte.Text
        sVal(10) = TxtImpIva.Text
        sVal(11) = txtTotal.Text
        sVal(12) = TxtReferencia.Text
        Select Case AccionNotasC
            Case 1
                ' Treats a zero in sNew(2) as success and shows sNew(1) as the folio; any other
                ' value shows an error and leaves the form in capture mode.
                If Val(sNew(2)) = 0 Then
                    MsgBox("La " & CmbTipoDocumento.Text & " se registro con correctamente con Serie " & txtSerie.Text & "- Folio " & sNew(1), MsgBoxStyle.Information, CmbTipoDocumento.Text & " " & sNew(0))
                Else
                    MsgBox("La " & CmbTipoDocumento.Text & " no pudo registrarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, CmbTipoDocumento.Text)
                    Exit Sub
                End If
        End Select

        ' Back to idle, and the form is cleared and locked only after a successful pass.
        AccionNotasC = 0

        Reset()
        DesActivaControles()
        ResetTABS()

    End Sub
    Private Sub txtCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.LostFocus
        If txtCliente.Text.Trim.Length > 0 Then
            ' Looks up the client only while capturing, so leaving the field in consult mode keeps
            ' the loaded data.
            If AccionNotasC = 1 Or AccionNotasC = 2 Then CargaDatosCliente()
        End If
    End Sub
    ''' <summary>
    ''' TraeDatosCliente returns an array with a found flag in element 0, name in 1, status in 3,
    ''' salesperson in 4 and balances in 5 to 8; a flag of "0" clears the whole form through Reset.
    ''' </summary>
    Private Sub CargaDatosCliente()
        On Error GoTo L0
        Dim sDatos As Array
        sDatos = TraeDatosCliente(Trim(txtCliente.Text), CboMoneda.Text, txtSerie.Text.Trim, 2, "", "")


        If sDatos(0) <> "0" Then
            txtNombreCliente.Text = sDatos(1)
            TxtEstatusCliente.Text = sDatos(3)
            ' Applies the client's salesperson only when iOpcEx1 is 1, that is, outside
            ' TraerDatos.
            If iOpcEx1 = 1 Then CboVendedor.SelectedValue = sDatos(4)

            TxtSaldoActual.Text = Val(sDatos(5))
            TxtSaldoNormal.Text = Val(sDatos(6))
            TxtSaldoVencido.Text = Val(sDatos(7))
            TxtSaldoPorAplicar.Text = Val(sDatos(8))
        Else
            Reset()
        End If
        Exit Sub
L0:
        MsgBox(Err.Number.ToString & Err.Description)
    End Sub
    ''' <summary>
    ''' Updates the Facturas row with the given key inside Transa. The date and modification stamp
    ''' are put into the text as yyyy/MM/dd; client, name, user and key go in as parameters. Returns
    ''' False after showing the error.
    ''' </summary>
    Private Function ModificaXmlcve_documento(ByVal Cve_Documento As String) As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        Sql += " Update Facturas Set "

        Sql += " Fecha         = '" & Format(DpFecha.Value, "yyyy/MM/dd") & "',"
        Sql += " Cliente       = @Cliente,      "
        Sql += " NomFac        = @NomFac,"
        Sql += " Fum           = '" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "',"
        Sql += " id_Usuario    = @IdUsuario           "
        Sql += " Where Cve_Documento   = @CveDocumento    "
        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Cliente", Trim(txtCliente.Text))
        Cmd.Parameters.AddWithValue("@NomFac", Trim(txtNombreCliente.Text))
        Cmd.Parameters.AddWithValue("@IdUsuario", Trim(Glb_Usuario))
        Cmd.Parameters.AddWithValue("@CveDocumento", Trim(Cve_Documento))
        Cmd.ExecuteNonQuery()
        Cmd = Nothing
        Return True
L0:
        Cmd = Nothing
        ModificaXmlcve_documento = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ModificaXmlcve_documento )")
    End Function
    ''' <summary>
    ''' Leaves capture without saving: mode 0, controls locked and cleared, and the consult title
    ''' restored.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccionNotasC = 0
        DesActivaControles()
        Reset()
        ResetTABS()
        CmdSalir.Enabled = True
        Me.Text = My.Application.Info.ProductName & " Consulta de Documentos de Clientes "
    End Sub
    Private Sub BtnBuscarArticulo_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        frmSelCliente.ShowDialog()
        txtCliente.Text = Glb_IdCliente
        CargaDatosCliente()
    End Sub
    ''' <summary>
    ''' Recomputes IVA and total from the amount and the IVA percent while iOpcEx1 is 1. For
    ''' example, amount 100 at 16 gives IVA 16.00 and total 116.00; text that is empty or not
    ''' numeric counts as 0.
    ''' </summary>
    Sub CalcularTotalArticulo()
        If iOpcEx1 = 1 Then
            Dim dPIva As Double = Val(CboIVA.Text)
            Dim dPrecioX As Double = IIf(txtImporte.Text.Trim.Length > 0 And IsNumeric(txtImporte.Text), txtImporte.Text, 0)
            Dim dIva As Double = dPrecioX * (dPIva / 100)
            Dim dSubT As Double = dPrecioX + dIva

            TxtImpIva.Text = FormatNumber(dIva, 2)
            txtTotal.Text = FormatNumber(dSubT, 2)
        End If
    End Sub


    Private Sub BtnBuscarCliente_Click(sender As Object, e As EventArgs) Handles BtnBuscarCliente.Click
        On Error Resume Next
        If AccionNotasC = 1 Or AccionNotasC = 2 Then
            frmSelCliente.ShowDialog()
            txtCliente.Text = Glb_IdCliente
            CargaDatosCliente()
        End If
    End Sub

    Private Sub CmbTipoDocumento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTipoDocumento.SelectedIndexChanged

        ' Copies the selected type's series into txtSerie; while TraerDatos is loading it is
        ' skipped, so the series stays the one read from the document.
        If iOpcEx1 = 1 Then
            If CmbTipoDocumento.Items.Count > 0 Then
                txtSerie.Text = CmbTipoDocumento.SelectedValue

            Else
                MsgBox("No se han lozalizado Tipos de Documentos para este proceso, favor de verificarlo", MsgBoxStyle.Exclamation, "No se Localizo el Tipo de Documento")

            End If
        End If
    End Sub

    Private Sub cboSucursal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSucursal.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Every change to the amount recalculates IVA and total; during loading the iOpcEx1 check in
    ''' CalcularTotalArticulo stops this.
    ''' </summary>
    Private Sub txtImporte_TextChanged(sender As Object, e As EventArgs) Handles txtImporte.TextChanged
        CalcularTotalArticulo()
    End Sub

    ''' <summary>
    ''' The rate is applied when the IVA combo loses focus, not on each keystroke.
    ''' </summary>
    Private Sub CboIVA_LostFocus(sender As Object, e As EventArgs) Handles CboIVA.LostFocus
        CalcularTotalArticulo()
    End Sub

    Private Sub SSTab_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles SSTab.Selecting
        ' Lets one tab change through and then clears the flag, so user clicks on tabs are
        ' cancelled until ResetTABS arms it again.
        If iSelectTab = 1 Then
            e.Cancel = False
            iSelectTab = 0
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub cmdModificar_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub btnAplicarA_Click(sender As Object, e As EventArgs) Handles btnAplicarA.Click
        On Error Resume Next
        If txtCliente.Text.Trim.Length <= 0 Then


        Else
            If AccionNotasC = 1 Or AccionNotasC = 2 Then



            End If

        End If

    End Sub

End Class
