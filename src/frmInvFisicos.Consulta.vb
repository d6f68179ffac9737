' Drives the query side of the physical inventory form. It lists count headers filtered by
' company, branch, fiscal year and period, colours them by status in Grid, and switches the form
' between browsing and editing. Load formats both grids, fills the filter and capture combos and
' builds the in-memory detail table once. RellenaGrid takes its SQL from EstableceSql and binds
' values from the same combos, so both read the same filter state. New and Modify set
' AccionInvFisico first, then swap the action buttons for Aceptar/Cancela and enable the capture
' frame; Modify goes ahead only for a count whose status is 0.
Imports System
Imports System.Data.SqlClient

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Partial Public Class frmInvFisicos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the form can handle its events; cmdModificar makes it visible
    ''' together with the text path box and browse button.
    ''' </summary>
    Private WithEvents BtnCargaTxt As System.Windows.Forms.Button

#Region "Funciones"
    ''' <summary>
    ''' Each column is looked up by name, so renaming a column in the designer makes Columns(name)
    ''' return Nothing and this fails on load. Dates and status are centred and money and counts are
    ''' right-aligned.
    ''' </summary>
    Private Sub FormateaGrid()
        'Formatear las propiedades del grid
        Grid.Columns("ColAccion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColEjercicio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColPeriodo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFechaApertura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFechaCierre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColTotalCostoSistema").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColTotalCostoFisico").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColNumArticulos").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns("ColEstatus").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)

        'Grid de captura
        GridArti.Columns("ColCostoTotalSistema").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridArti.Columns("ColCostoTotalFisico").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridArti.Columns("ColCostoPromedio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


    End Sub
    ''' <summary>
    ''' Adds the detail columns to dtDetalleInvFisico and must run only once per table, because
    ''' adding an existing column name throws. Quantities are Decimal while costs are Double, so
    ''' arithmetic that mixes them needs an explicit conversion.
    ''' </summary>
    Public Sub CrearDtDetalleArticulos()
        dtDetalleInvFisico.Columns.Add("Articulo", GetType(String))
        dtDetalleInvFisico.Columns.Add("Descripcion", GetType(String))
        dtDetalleInvFisico.Columns.Add("ExistenciaSistema", GetType(Decimal))
        dtDetalleInvFisico.Columns.Add("ExistenciaFisica", GetType(Decimal))
        dtDetalleInvFisico.Columns.Add("Diferencia", GetType(Decimal))
        dtDetalleInvFisico.Columns.Add("ExistenciaActual", GetType(Decimal))
        dtDetalleInvFisico.Columns.Add("CostoPromedio", GetType(Double))
        dtDetalleInvFisico.Columns.Add("CostoTotalSistema", GetType(Double))
        dtDetalleInvFisico.Columns.Add("CostoTotalExistenciaFisica", GetType(Double))
        dtDetalleInvFisico.Columns.Add("AjusteEntradas", GetType(Decimal))
        dtDetalleInvFisico.Columns.Add("AjusteSalidas", GetType(Decimal))
        dtDetalleInvFisico.Columns.Add("Arancel", GetType(String))
        dtDetalleInvFisico.Columns.Add("Movimiento", GetType(String))
    End Sub

    ''' <summary>
    ''' Puts the capture side back to its starting state: today's opening date, no stock action, an
    ''' empty detail table and the default label.
    ''' </summary>
    Private Sub Reset()
        'Inicializar las variables generales 
        Me.DpFechaApertura.Value = DateTime.Today
        iOpcEx1 = 0 'Accion Sobre Existencia 0 = Ninguna ; 1 = Actual-Fisico

        'Al limpiar grid, de manera automatica se llama a la funcion eliminaarticulo, que realiza la actualizacion de los costos
        'y elimina si el item ya fue persistido del detalle de inventarios fisicos
        dtDetalleInvFisico.Rows.Clear()
        Call resetArticulo()

    End Sub

    ''' <summary>
    ''' Only the label is reset here; the capture fields themselves are not touched.
    ''' </summary>
    Public Sub resetArticulo()
        'Procedimiento que limpia solo el area de captura del articulos
        lblEtiqueta.Text = "Generando Registro de Inventario Fisico"
    End Sub
#End Region
#Region "Eventos"
    Private Sub frmInvFisicos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Formatear el aspecto del Grid
        Call FormateaGrid()
        ' iOpcCbos stays 0 while the combos are filled and selected, and becomes 1 only once both
        ' branch combos have a selection.
        iOpcCbos = 0

        'Rellenar el combo de sucursales
        pubRellenarCboSucursales(CboSucursalConsulta, Glb_Id_Empresa, {Glb_GrupoUsuario, True})
        pubRellenarCboSucursales(cboSucursal, Glb_Id_Empresa, {Glb_GrupoUsuario, False})

        'Rellenar el combo de usuarios
        pubRellenarCbos(CboResponsableConsulta, "Gob_Usuarios", "id", "Nombre", True, True)
        pubRellenarCbos(CboResponsable, "Gob_Usuarios", "id", "Nombre", False, True)

        'Rellenar el combo de Divisiones
        CargaDivisiones(CboDivisionConsulta, True)
        CargaDepartamentos(CboDeptoConsulta, "", True)
        ' Families depend on the division and department already chosen, so this has to come after
        ' both of those combos are filled.
        CargaFamilias(CboFamiliaConsulta, CboDivisionConsulta.SelectedValue, CboDeptoConsulta.SelectedValue, True)

        'Inicializar el combo de responsable
        If Me.CboResponsableConsulta.Items.Count > 0 Then
            ' Chooses the entry whose value is 0 when there is one; the Items check avoids
            ' touching an empty combo.
            Me.CboResponsableConsulta.SelectedValue = 0
        End If

        'Inicializar los combos
        CboSucursalConsulta.SelectedIndex = 0
        cboSucursal.SelectedIndex = 0
        iOpcCbos = 1

        'Procedimiento para crear la tabla de detalle de inventario fisico
        Call CrearDtDetalleArticulos()

    End Sub

    Private Sub frmInvFisicos_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Errors are ignored here, so if one height assignment fails the remaining ones still run
        ' and resizing never shows a message.
        On Error Resume Next
        SSTab.Height = Me.Height - FrameAcciones.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
        GridArti.Height = SSTab.Height - FrameVenta.Height - 30
    End Sub

#Region "Botones"

    ''' <summary>
    ''' The Activa/DesActiva pairs are used together: while a record is being edited the main
    ''' actions are off and only Aceptar/Cancela are on, and the reverse while browsing.
    ''' </summary>
    Private Sub ActivaAcciones()
        Me.cmdNuevo.Enabled = True
        Me.cmdModificar.Enabled = True
        Me.cmdConsultar.Enabled = True
        Me.cmdEliminar.Enabled = True
        Me.cmdRefrescar.Enabled = True
        Me.BtnExportarAExcel.Enabled = True
    End Sub

    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True

    End Sub

    Private Sub DesActivaAcciones()
        Me.cmdNuevo.Enabled = False
        Me.cmdModificar.Enabled = False
        Me.cmdConsultar.Enabled = False
        Me.cmdEliminar.Enabled = False
        Me.cmdRefrescar.Enabled = False
        Me.BtnExportarAExcel.Enabled = False
    End Sub

    Private Sub DesActivaOpciones()

        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False

    End Sub

    ''' <summary>
    ''' Any AccionInvFisico other than 1 or 2 only enables the frame. A new count may choose its
    ''' branch, while a modified one keeps its branch and may change only its opening date.
    ''' </summary>
    Private Sub ActivaControles()
        Me.FrameVenta.Enabled = True
        If AccionInvFisico = 1 Then
            'Nuevo
            Me.cboSucursal.Enabled = True

        ElseIf AccionInvFisico = 2 Then
            'Modificar
            Me.DpFechaApertura.Enabled = True
            Me.cboSucursal.Enabled = False
        End If

    End Sub

    Private Sub DesActivaControles()
        Me.FrameVenta.Enabled = False
    End Sub

    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefrescar.Click
        Call RellenaGrid()
    End Sub

    ''' <summary>
    ''' Each filter is appended only when its combo has text. Example: branch "TODAS", year filled
    ''' and month blank gives only the company and Ejercicio conditions. Totals come from correlated
    ''' subqueries over the detail rows of each movimiento.
    ''' </summary>
    Private Function EstableceSql() As String
        Dim lsSql As String = ""
        lsSql = lsSql & " select F.Movimiento,F.Id_Sucursal,F.Ejercicio,F.Periodo,   "
        ' An open count has no closing date: its FechaCierre comes back null and shows blank.
        lsSql = lsSql & " Coalesce(F.Estatus,0) as Estatus ,F.FechaApertura,F.FechaCierre,"
        lsSql = lsSql & " (select nombre from Gob_Usuarios where id=F.responsable) as Responsable,"
        lsSql = lsSql & " (select Sum(CostoPromedio * ExistenciaSistema) from invfisicosdet where movimiento= F.movimiento) as CostoTotalSistema,"
        lsSql = lsSql & " (select Sum(CostoPromedio * ExistenciaFisica) from invfisicosdet where movimiento= F.movimiento) as CostoTotalFisico,"
        lsSql = lsSql & " (select count(Articulo) from invfisicosdet where movimiento= F.movimiento) as NumArticulos,"
        lsSql = lsSql & " F.Fum, F.Id_Usuario"
        lsSql = lsSql & " From invfisicos F"

        lsSql = lsSql & " Where "
        lsSql = lsSql & " F.Id_Empresa = @Id_Empresa "
        If Not CboSucursalConsulta.Text.Trim.ToUpper = "TODAS" And CboSucursalConsulta.Text.Trim.Length > 0 Then
            lsSql = lsSql & " And F.Id_Sucursal = @Id_Sucursal "
        End If
        If CboEjercicioConsulta.Text.Trim.Length > 0 Then
            lsSql = lsSql & " And F.Ejercicio= @Ejercicio"
        End If
        If CboMesConsulta.Text.Trim.Length > 0 Then
            lsSql = lsSql & " And F.Periodo= @Periodo"
        End If
        Return lsSql

    End Function

    ''' <summary>
    ''' All four parameters are bound every time; those whose condition EstableceSql did not append
    ''' are simply not referenced by the query text.
    ''' </summary>
    Public Sub RellenaGrid()
        On Error GoTo L0
        Dim lStrSql As String = ""

        lStrSql = EstableceSql()
        Dim lcmd As New SqlCommand(lStrSql, Glb_cnnServer)
        lcmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa.Trim)
        lcmd.Parameters.AddWithValue("@Id_Sucursal", CboSucursalConsulta.Text.Trim)
        lcmd.Parameters.AddWithValue("@Ejercicio", CboEjercicioConsulta.Text.Trim)
        lcmd.Parameters.AddWithValue("@Periodo", CboMesConsulta.Text.Trim)
        ' The reader opens before the wait cursor is set, so a failed query jumps to L0 straight
        ' away.
        Dim lDr As SqlDataReader = lcmd.ExecuteReader
        Dim iNumReg As Integer = 0
        Me.Cursor = Cursors.WaitCursor

        Grid.Rows.Clear()

        Dim lStrLtrPorAutorizar As String = ""
        Dim lstrEstatus As String = ""
        Barra.Value = 0
        If lDr.HasRows Then
            Do While lDr.Read
                ' The final count is not known ahead of time. Each row raises Maximum to Value+1
                ' and then fills it, so after three rows Maximum and Value are both 3 and the bar
                ' stays full.
                Barra.Value = iNumReg
                ' Estatus is coalesced to 0 in the SQL, so a null status is listed as ABIERTO. Any
                ' other value is treated as closed and gets "-----" in the action column.
                If lDr("Estatus") = 0 Then
                    lStrLtrPorAutorizar = ""
                    lstrEstatus = "ABIERTO"
                Else
                    lStrLtrPorAutorizar = "-----"
                    lstrEstatus = "CERRADO"

                End If

                ' Null cost totals, which happen when a count has no detail rows, are shown as
                ' 0.00. NumArticulos is also shown with two decimals, so 15 appears as 15.00.
                Grid.Rows.Add(Trim(lStrLtrPorAutorizar), _
                            Trim(lDr("movimiento")), _
                            Trim(lDr("Id_Sucursal")), _
                            lDr("Ejercicio"), _
                            lDr("Periodo"), _
                            Trim(lstrEstatus), _
                            Format(lDr("FechaApertura"), "dd/MM/yyyy"), _
                            If(IsDBNull(lDr("FechaCierre")), "", Format(lDr("FechaCierre"), "dd/MM/yyyy")), _
                            Trim(lDr("Responsable")), _
                            FormatNumber(If(IsDBNull(lDr("CostoTotalSistema")), 0, lDr("CostoTotalSistema")), 2), _
                            FormatNumber(If(IsDBNull(lDr("CostoTotalFisico")), 0, lDr("CostoTotalFisico")), 2), _
                            FormatNumber(lDr("NumArticulos"), 2), _
                            Format(lDr("Fum"), "dd/MM/yyyy HH:mm:ss"), _
                            Trim(lDr("id_Usuario")))

                ' Open counts get a gray row with blue text and a lime status cell; closed ones
                ' get a white row with maroon text and a red status cell. The date cells below are
                ' coloured the same way in every row.
                If lDr("Estatus") = 0 Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Gray
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue

                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.LimeGreen
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Black


                Else
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Maroon

                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.Red
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.White
                End If
                Grid.Rows(Grid.Rows.Count - 1).Cells("ColFechaApertura").Style.BackColor = Color.Lime

                Grid.Rows(Grid.Rows.Count - 1).Cells("ColFechaApertura").Style.ForeColor = Color.Black
                Grid.Rows(Grid.Rows.Count - 1).Cells("ColFechaCierre").Style.BackColor = Color.Maroon
                Grid.Rows(Grid.Rows.Count - 1).Cells("ColFechaCierre").Style.ForeColor = Color.White


                iNumReg = iNumReg + 1

                Barra.Maximum = Barra.Value + 1
                Barra.Value = Barra.Value + 1
            Loop
        End If

        Me.Cursor = Cursors.Default
        ' The title reports how many headers were loaded, which is 0 when the reader has no rows.
        Me.Text = My.Application.Info.ProductName & " (" & iNumReg & ") " & "Inventarios Fisicos Encontrados "
        lDr.Close()
        lDr = Nothing
        lcmd = Nothing

        Exit Sub
' The cursor is restored and the reader closed before the message is shown, so a failed query
' leaves no open reader on the shared connection.
L0:
        Me.Cursor = Cursors.Default
        lcmd = Nothing
        If lDr IsNot Nothing AndAlso Not lDr.IsClosed Then lDr.Close()
        lDr = Nothing

        MsgBox(Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub

    Private Sub BtnExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportarAExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.YesNo + MsgBoxStyle.Question, _
                     "Exportar a Excel") = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            ExportaraExcel(Me.Grid, Me, "")
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Reset clears the detail table before closing.
    ''' </summary>
    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click

        'Limpiar las tablas de paso
        Call Reset()

        Me.Close()
    End Sub

    Private Sub cmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuevo.Click

        ' AccionInvFisico must be set before ActivaControles, because that routine picks which
        ' controls to enable from its value.
        AccionInvFisico = 1
        Call DesActivaAcciones()
        Call ActivaOpciones()
        Call ActivaControles()

        Call Reset()
        Call resetArticulo()
        Call ResetTABS()
        Me.DpFechaApertura.Focus()
        Me.Text = My.Application.Info.ProductName & " ( Nuevo Registro de Inventarios )"
    End Sub

    Private Sub cmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModificar.Click

        ' These text-load controls are shown even when the grid is empty and the method stops
        ' right after.
        Me.txtRutatxt.Visible = True
        Me.BtnBuscatxt.Visible = True
        Me.BtnCargaTxt.Visible = True

        If Me.Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")

        Else

            AccionInvFisico = 2
            Call Reset()
            Call resetArticulo()
            ' The movimiento is read from the row of the current cell, so it is whichever row the
            ' user has selected.
            InvMovimiento = Me.Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString()

            'Validar que el inventario este en estatus de captura, solo de ese modo es posible la modificacion
            iEstatusInvFisico = DameEstatusInvFisico(InvMovimiento)
            If iEstatusInvFisico <> 0 Then
                'Indicamos que no se puede realizar el cambio de estatus, debido que a que ya no se encuentra en captura
                MsgBox("El Registro de Inventario Seleccionado : " & Trim(InvMovimiento) & " No Presenta un Estatus de Captura, no es Posible Modificarlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
                Exit Sub
            End If

            ' The buttons and controls switch to edit mode only when the header was found and
            ' loaded. Otherwise the form stays in browse mode.
            If TraerDatosInvFisico(Me.InvMovimiento) = True Then
                Call DesActivaAcciones()
                Call ActivaOpciones()
                Call ActivaControles()
                Call ResetTABS()
                Me.Text = My.Application.Info.ProductName & " ( Modificar Registro de Inventarios )"

            Else
                MsgBox("El Registro de Inventarios Seleccionado No Se Localizo, Refresca Datos e Intenta de Nuevo", MsgBoxStyle.Critical, "Registro de Inventarios no Localizado")
            End If

        End If

    End Sub


#End Region


#End Region

End Class
