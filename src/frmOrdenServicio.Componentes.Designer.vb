Partial Class frmOrdenServicio
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ColAccion = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColOrden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Id_Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEmpleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColReferencia = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColEvidencia = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColServicioTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNombreCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRenglones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPedidoTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImgEvidencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.cmdConsultar = New System.Windows.Forms.Button()
        Me.cmdModificar = New System.Windows.Forms.Button()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabConsulta = New System.Windows.Forms.TabPage()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.BtnExportarAExcel = New System.Windows.Forms.Button()
        Me.CboEstatusConsulta = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.DpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnBuscaClienteConsulta = New System.Windows.Forms.Button()
        Me.TabCaptura = New System.Windows.Forms.TabPage()
        Me.FrameVenta = New System.Windows.Forms.GroupBox()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.FrameArticulos = New System.Windows.Forms.GroupBox()
        Me.TxtConcepto = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Txt_E_TotHorasR = New System.Windows.Forms.TextBox()
        Me.TxtTotRenglones = New System.Windows.Forms.TextBox()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.lblTipoDocto = New System.Windows.Forms.Label()
        Me.txtMovimiento = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Id_GrupoPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdEnviarEmailVendedor = New System.Windows.Forms.Button()
        Me.TxtClienteConsulta = New System.Windows.Forms.TextBox()
        Me.TxtNombreClienteConsulta = New System.Windows.Forms.TextBox()
        Me.CmdReporteDetallado = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.imgQR = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblAsuntoCaso = New System.Windows.Forms.Label()
        Me.BtnBuscarCaso = New System.Windows.Forms.Button()
        Me.lblCaso = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblServicioTaller = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtId_Maquinaria = New System.Windows.Forms.TextBox()
        Me.TxtMarca = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtModelo = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtTipoMaquinaria = New System.Windows.Forms.TextBox()
        Me.txtSerie = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtTaller = New System.Windows.Forms.TextBox()
        Me.txtSucursal = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtFiltro = New System.Windows.Forms.TextBox()
        Me.CboFiltrar = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtOCFiltro = New System.Windows.Forms.TextBox()
        Me.cboTipoOS = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PnlArt = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdBuscaEmpleadoFiltro = New System.Windows.Forms.Button()
        Me.txtEmpleadoFiltro = New System.Windows.Forms.TextBox()
        Me.txtId_EmpleadoFiltro = New System.Windows.Forms.TextBox()
        Me.CboClasificacionFiltro = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.BtnBuscaEmpleado = New System.Windows.Forms.Button()
        Me.TxtId_Empleado = New System.Windows.Forms.TextBox()
        Me.TxtNomEmpleado = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.PnlCaso = New System.Windows.Forms.Panel()
        Me.CboTipoMO = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.CboClasificacion = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtPrecioTotalHrs = New System.Windows.Forms.TextBox()
        Me.dtpHrFin = New System.Windows.Forms.DateTimePicker()
        Me.dtpHrInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtHrsFacturables = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtHrsReales = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtPrecioVta = New System.Windows.Forms.TextBox()
        Me.BtnEliminarMO = New System.Windows.Forms.Button()
        Me.BtnAgregarMO = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.dpFechaMO = New System.Windows.Forms.DateTimePicker()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.GridMO = New System.Windows.Forms.DataGridView()
        Me.lblPedidoMO = New System.Windows.Forms.Label()
        Me.ColRenglon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColClasificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoMO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHorasReales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHrsFacturables = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImpuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSubtotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPedidoMO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_E_TotHorasFact = New System.Windows.Forms.TextBox()
        Me.PnlEvidenciaImg = New System.Windows.Forms.Panel()
        Me.pbEvidencia = New System.Windows.Forms.PictureBox()
        Me.btnBorrarImg = New System.Windows.Forms.Button()
        Me.btnbuscarImg = New System.Windows.Forms.Button()
        Me.FrameAcciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabConsulta.SuspendLayout()
        Me.TabCaptura.SuspendLayout()
        Me.FrameConsultas.SuspendLayout()
        Me.FrameVenta.SuspendLayout()
        Me.FrameArticulos.SuspendLayout()
        Me.PnlCaso.SuspendLayout()
        Me.PnlEvidenciaImg.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgQR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbEvidencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrameAcciones
        '
        Me.FrameAcciones.Controls.Add(Me.cmdNuevo)
        Me.FrameAcciones.Controls.Add(Me.cmdModificar)
        Me.FrameAcciones.Controls.Add(Me.cmdConsultar)
        Me.FrameAcciones.Controls.Add(Me.cmdEliminar)
        Me.FrameAcciones.Controls.Add(Me.CmdAceptar)
        Me.FrameAcciones.Controls.Add(Me.CmdCancela)
        Me.FrameAcciones.Controls.Add(Me.CmdReporteDetallado)
        Me.FrameAcciones.Controls.Add(Me.cmdEnviarEmailVendedor)
        Me.FrameAcciones.Controls.Add(Me.CmdSalir)
        Me.FrameAcciones.Location = New System.Drawing.Point(3, 3)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(1180, 60)
        Me.FrameAcciones.TabIndex = 0
        Me.FrameAcciones.Text = ""
        Me.FrameAcciones.TabStop = False
        '
        'cmdNuevo
        '
        Me.cmdNuevo.Location = New System.Drawing.Point(8, 16)
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.Size = New System.Drawing.Size(95, 36)
        Me.cmdNuevo.TabIndex = 0
        Me.cmdNuevo.Text = "&Nuevo"
        Me.cmdNuevo.UseVisualStyleBackColor = True
        '
        'cmdModificar
        '
        Me.cmdModificar.Location = New System.Drawing.Point(108, 16)
        Me.cmdModificar.Name = "cmdModificar"
        Me.cmdModificar.Size = New System.Drawing.Size(95, 36)
        Me.cmdModificar.TabIndex = 1
        Me.cmdModificar.Text = "&Modificar"
        Me.cmdModificar.UseVisualStyleBackColor = True
        '
        'cmdConsultar
        '
        Me.cmdConsultar.Location = New System.Drawing.Point(208, 16)
        Me.cmdConsultar.Name = "cmdConsultar"
        Me.cmdConsultar.Size = New System.Drawing.Size(95, 36)
        Me.cmdConsultar.TabIndex = 2
        Me.cmdConsultar.Text = "&Consultar"
        Me.cmdConsultar.UseVisualStyleBackColor = True
        '
        'cmdEliminar
        '
        Me.cmdEliminar.Location = New System.Drawing.Point(308, 16)
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.Size = New System.Drawing.Size(95, 36)
        Me.cmdEliminar.TabIndex = 3
        Me.cmdEliminar.Text = "&Eliminar"
        Me.cmdEliminar.UseVisualStyleBackColor = True
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(408, 16)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(95, 36)
        Me.CmdAceptar.TabIndex = 4
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = True
        Me.CmdAceptar.Enabled = False
        '
        'CmdCancela
        '
        Me.CmdCancela.Location = New System.Drawing.Point(508, 16)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(95, 36)
        Me.CmdCancela.TabIndex = 5
        Me.CmdCancela.Text = "Ca&ncelar"
        Me.CmdCancela.UseVisualStyleBackColor = True
        Me.CmdCancela.Enabled = False
        '
        'CmdReporteDetallado
        '
        Me.CmdReporteDetallado.Location = New System.Drawing.Point(608, 16)
        Me.CmdReporteDetallado.Name = "CmdReporteDetallado"
        Me.CmdReporteDetallado.Size = New System.Drawing.Size(95, 36)
        Me.CmdReporteDetallado.TabIndex = 6
        Me.CmdReporteDetallado.Text = "&Imprimir"
        Me.CmdReporteDetallado.UseVisualStyleBackColor = True
        '
        'cmdEnviarEmailVendedor
        '
        Me.cmdEnviarEmailVendedor.Location = New System.Drawing.Point(708, 16)
        Me.cmdEnviarEmailVendedor.Name = "cmdEnviarEmailVendedor"
        Me.cmdEnviarEmailVendedor.Size = New System.Drawing.Size(95, 36)
        Me.cmdEnviarEmailVendedor.TabIndex = 7
        Me.cmdEnviarEmailVendedor.Text = "Enviar Correo"
        Me.cmdEnviarEmailVendedor.UseVisualStyleBackColor = True
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(808, 16)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(95, 36)
        Me.CmdSalir.TabIndex = 8
        Me.CmdSalir.Text = "&Salir"
        Me.CmdSalir.UseVisualStyleBackColor = True
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Controls.Add(Me.TabCaptura)
        Me.SSTab.Location = New System.Drawing.Point(3, 66)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.Size = New System.Drawing.Size(1180, 620)
        Me.SSTab.TabIndex = 1
        Me.SSTab.SelectedIndex = 0
        '
        'TabConsulta
        '
        Me.TabConsulta.Controls.Add(Me.FrameConsultas)
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Controls.Add(Me.Barra)
        Me.TabConsulta.Location = New System.Drawing.Point(4, 22)
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.Size = New System.Drawing.Size(1172, 594)
        Me.TabConsulta.Text = "Consulta de Informacion"
        Me.TabConsulta.UseVisualStyleBackColor = True
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Controls.Add(Me.Label8)
        Me.FrameConsultas.Controls.Add(Me.TxtClienteConsulta)
        Me.FrameConsultas.Controls.Add(Me.BtnBuscaClienteConsulta)
        Me.FrameConsultas.Controls.Add(Me.TxtNombreClienteConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label6)
        Me.FrameConsultas.Controls.Add(Me.CboEstatusConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label12)
        Me.FrameConsultas.Controls.Add(Me.CboClasificacionFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label2)
        Me.FrameConsultas.Controls.Add(Me.txtOCFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label7)
        Me.FrameConsultas.Controls.Add(Me.txtId_EmpleadoFiltro)
        Me.FrameConsultas.Controls.Add(Me.cmdBuscaEmpleadoFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtEmpleadoFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label14)
        Me.FrameConsultas.Controls.Add(Me.DpFechaIni)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.DpFechaFin)
        Me.FrameConsultas.Controls.Add(Me.Label11)
        Me.FrameConsultas.Controls.Add(Me.CboFiltrar)
        Me.FrameConsultas.Controls.Add(Me.Label28)
        Me.FrameConsultas.Controls.Add(Me.TxtFiltro)
        Me.FrameConsultas.Controls.Add(Me.cmdRefrescar)
        Me.FrameConsultas.Controls.Add(Me.BtnExportarAExcel)
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 3)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(1165, 110)
        Me.FrameConsultas.TabIndex = 0
        Me.FrameConsultas.Text = "Filtros"
        Me.FrameConsultas.TabStop = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.AutoSize = True
        Me.Label8.Text = "Cliente :"
        '
        'TxtClienteConsulta
        '
        Me.TxtClienteConsulta.Location = New System.Drawing.Point(75, 18)
        Me.TxtClienteConsulta.Name = "TxtClienteConsulta"
        Me.TxtClienteConsulta.Size = New System.Drawing.Size(65, 20)
        Me.TxtClienteConsulta.TabIndex = 1
        '
        'BtnBuscaClienteConsulta
        '
        Me.BtnBuscaClienteConsulta.Location = New System.Drawing.Point(142, 16)
        Me.BtnBuscaClienteConsulta.Name = "BtnBuscaClienteConsulta"
        Me.BtnBuscaClienteConsulta.Size = New System.Drawing.Size(30, 24)
        Me.BtnBuscaClienteConsulta.TabIndex = 2
        Me.BtnBuscaClienteConsulta.Text = "..."
        Me.BtnBuscaClienteConsulta.UseVisualStyleBackColor = True
        '
        'TxtNombreClienteConsulta
        '
        Me.TxtNombreClienteConsulta.Location = New System.Drawing.Point(175, 18)
        Me.TxtNombreClienteConsulta.Name = "TxtNombreClienteConsulta"
        Me.TxtNombreClienteConsulta.Size = New System.Drawing.Size(250, 20)
        Me.TxtNombreClienteConsulta.TabIndex = 3
        Me.TxtNombreClienteConsulta.Enabled = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(440, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.AutoSize = True
        Me.Label6.Text = "Estatus :"
        '
        'CboEstatusConsulta
        '
        Me.CboEstatusConsulta.Location = New System.Drawing.Point(500, 18)
        Me.CboEstatusConsulta.Name = "CboEstatusConsulta"
        Me.CboEstatusConsulta.Size = New System.Drawing.Size(130, 21)
        Me.CboEstatusConsulta.TabIndex = 5
        Me.CboEstatusConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstatusConsulta.FormattingEnabled = True
        Me.CboEstatusConsulta.Items.AddRange(New Object() {"TODOS", "CAPTURA", "EJECUCION", "COMPROBACION", "FINALIZADO", "CANCELADO"})
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(645, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.AutoSize = True
        Me.Label12.Text = "Tipo :"
        '
        'CboClasificacionFiltro
        '
        Me.CboClasificacionFiltro.Location = New System.Drawing.Point(690, 18)
        Me.CboClasificacionFiltro.Name = "CboClasificacionFiltro"
        Me.CboClasificacionFiltro.Size = New System.Drawing.Size(130, 21)
        Me.CboClasificacionFiltro.TabIndex = 7
        Me.CboClasificacionFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClasificacionFiltro.FormattingEnabled = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(835, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Orden :"
        '
        'txtOCFiltro
        '
        Me.txtOCFiltro.Location = New System.Drawing.Point(885, 18)
        Me.txtOCFiltro.Name = "txtOCFiltro"
        Me.txtOCFiltro.Size = New System.Drawing.Size(90, 20)
        Me.txtOCFiltro.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.AutoSize = True
        Me.Label7.Text = "Empleado :"
        '
        'txtId_EmpleadoFiltro
        '
        Me.txtId_EmpleadoFiltro.Location = New System.Drawing.Point(75, 48)
        Me.txtId_EmpleadoFiltro.Name = "txtId_EmpleadoFiltro"
        Me.txtId_EmpleadoFiltro.Size = New System.Drawing.Size(65, 20)
        Me.txtId_EmpleadoFiltro.TabIndex = 11
        '
        'cmdBuscaEmpleadoFiltro
        '
        Me.cmdBuscaEmpleadoFiltro.Location = New System.Drawing.Point(142, 46)
        Me.cmdBuscaEmpleadoFiltro.Name = "cmdBuscaEmpleadoFiltro"
        Me.cmdBuscaEmpleadoFiltro.Size = New System.Drawing.Size(30, 24)
        Me.cmdBuscaEmpleadoFiltro.TabIndex = 12
        Me.cmdBuscaEmpleadoFiltro.Text = "..."
        Me.cmdBuscaEmpleadoFiltro.UseVisualStyleBackColor = True
        '
        'txtEmpleadoFiltro
        '
        Me.txtEmpleadoFiltro.Location = New System.Drawing.Point(175, 48)
        Me.txtEmpleadoFiltro.Name = "txtEmpleadoFiltro"
        Me.txtEmpleadoFiltro.Size = New System.Drawing.Size(250, 20)
        Me.txtEmpleadoFiltro.TabIndex = 13
        Me.txtEmpleadoFiltro.Enabled = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(440, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.AutoSize = True
        Me.Label14.Text = "Del :"
        '
        'DpFechaIni
        '
        Me.DpFechaIni.Location = New System.Drawing.Point(500, 48)
        Me.DpFechaIni.Name = "DpFechaIni"
        Me.DpFechaIni.Size = New System.Drawing.Size(110, 20)
        Me.DpFechaIni.TabIndex = 15
        Me.DpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(620, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Al :"
        '
        'DpFechaFin
        '
        Me.DpFechaFin.Location = New System.Drawing.Point(650, 48)
        Me.DpFechaFin.Name = "DpFechaFin"
        Me.DpFechaFin.Size = New System.Drawing.Size(110, 20)
        Me.DpFechaFin.TabIndex = 17
        Me.DpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.AutoSize = True
        Me.Label11.Text = "Filtrar por :"
        '
        'CboFiltrar
        '
        Me.CboFiltrar.Location = New System.Drawing.Point(75, 78)
        Me.CboFiltrar.Name = "CboFiltrar"
        Me.CboFiltrar.Size = New System.Drawing.Size(130, 21)
        Me.CboFiltrar.TabIndex = 19
        Me.CboFiltrar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltrar.FormattingEnabled = True
        Me.CboFiltrar.Items.AddRange(New Object() {"SERVICIO TALLER", "CASO"})
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(215, 81)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 13)
        Me.Label28.TabIndex = 20
        Me.Label28.AutoSize = True
        Me.Label28.Text = "Filtro :"
        '
        'TxtFiltro
        '
        Me.TxtFiltro.Location = New System.Drawing.Point(260, 78)
        Me.TxtFiltro.Name = "TxtFiltro"
        Me.TxtFiltro.Size = New System.Drawing.Size(165, 20)
        Me.TxtFiltro.TabIndex = 21
        '
        'cmdRefrescar
        '
        Me.cmdRefrescar.Location = New System.Drawing.Point(1000, 16)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(100, 30)
        Me.cmdRefrescar.TabIndex = 22
        Me.cmdRefrescar.Text = "&Refrescar"
        Me.cmdRefrescar.UseVisualStyleBackColor = True
        '
        'BtnExportarAExcel
        '
        Me.BtnExportarAExcel.Location = New System.Drawing.Point(1000, 52)
        Me.BtnExportarAExcel.Name = "BtnExportarAExcel"
        Me.BtnExportarAExcel.Size = New System.Drawing.Size(100, 30)
        Me.BtnExportarAExcel.TabIndex = 23
        Me.BtnExportarAExcel.Text = "Exporta Excel"
        Me.BtnExportarAExcel.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.Location = New System.Drawing.Point(3, 116)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(1165, 440)
        Me.Grid.TabIndex = 1
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.ReadOnly = True
        Me.Grid.MultiSelect = False
        Me.Grid.RowHeadersVisible = False
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColAccion, Me.ColOrden, Me.ColTipo, Me.ColFecha, Me.Col_Id_Empleado, Me.ColEmpleado, Me.ColReferencia, Me.ColEvidencia, Me.ColServicioTaller, Me.ColEstatus, Me.ColCliente, Me.ColNombreCliente, Me.ColConcepto, Me.ColRenglones, Me.ColPedida, Me.ColPedidoTaller, Me.ColImgEvidencia})
        '
        'ColAccion
        '
        Me.ColAccion.HeaderText = "Accion"
        Me.ColAccion.Name = "ColAccion"
        Me.ColAccion.ReadOnly = True
        '
        'ColOrden
        '
        Me.ColOrden.HeaderText = "Orden"
        Me.ColOrden.Name = "ColOrden"
        Me.ColOrden.ReadOnly = True
        '
        'ColTipo
        '
        Me.ColTipo.HeaderText = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.ReadOnly = True
        '
        'ColFecha
        '
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.ReadOnly = True
        '
        'Col_Id_Empleado
        '
        Me.Col_Id_Empleado.HeaderText = "Id Empleado"
        Me.Col_Id_Empleado.Name = "Col_Id_Empleado"
        Me.Col_Id_Empleado.ReadOnly = True
        '
        'ColEmpleado
        '
        Me.ColEmpleado.HeaderText = "Empleado"
        Me.ColEmpleado.Name = "ColEmpleado"
        Me.ColEmpleado.ReadOnly = True
        '
        'ColReferencia
        '
        Me.ColReferencia.HeaderText = "Caso"
        Me.ColReferencia.Name = "ColReferencia"
        Me.ColReferencia.ReadOnly = True
        '
        'ColEvidencia
        '
        Me.ColEvidencia.HeaderText = "Evidencia"
        Me.ColEvidencia.Name = "ColEvidencia"
        Me.ColEvidencia.ReadOnly = True
        '
        'ColServicioTaller
        '
        Me.ColServicioTaller.HeaderText = "Servicio Taller"
        Me.ColServicioTaller.Name = "ColServicioTaller"
        Me.ColServicioTaller.ReadOnly = True
        '
        'ColEstatus
        '
        Me.ColEstatus.HeaderText = "Estatus"
        Me.ColEstatus.Name = "ColEstatus"
        Me.ColEstatus.ReadOnly = True
        '
        'ColCliente
        '
        Me.ColCliente.HeaderText = "Cliente"
        Me.ColCliente.Name = "ColCliente"
        Me.ColCliente.ReadOnly = True
        '
        'ColNombreCliente
        '
        Me.ColNombreCliente.HeaderText = "Nombre Cliente"
        Me.ColNombreCliente.Name = "ColNombreCliente"
        Me.ColNombreCliente.ReadOnly = True
        Me.ColNombreCliente.Width = 200
        '
        'ColConcepto
        '
        Me.ColConcepto.HeaderText = "Concepto"
        Me.ColConcepto.Name = "ColConcepto"
        Me.ColConcepto.ReadOnly = True
        Me.ColConcepto.Width = 250
        '
        'ColRenglones
        '
        Me.ColRenglones.HeaderText = "Renglones"
        Me.ColRenglones.Name = "ColRenglones"
        Me.ColRenglones.ReadOnly = True
        '
        'ColPedida
        '
        Me.ColPedida.HeaderText = "Horas"
        Me.ColPedida.Name = "ColPedida"
        Me.ColPedida.ReadOnly = True
        '
        'ColPedidoTaller
        '
        Me.ColPedidoTaller.HeaderText = "Pedido Taller"
        Me.ColPedidoTaller.Name = "ColPedidoTaller"
        Me.ColPedidoTaller.ReadOnly = True
        '
        'ColImgEvidencia
        '
        Me.ColImgEvidencia.HeaderText = "Imagen"
        Me.ColImgEvidencia.Name = "ColImgEvidencia"
        Me.ColImgEvidencia.ReadOnly = True
        Me.ColImgEvidencia.Visible = False
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(3, 560)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(1165, 15)
        Me.Barra.TabIndex = 2
        '
        'TabCaptura
        '
        Me.TabCaptura.Controls.Add(Me.FrameVenta)
        Me.TabCaptura.Controls.Add(Me.FrameArticulos)
        Me.TabCaptura.Controls.Add(Me.PnlArt)
        Me.TabCaptura.Controls.Add(Me.GridMO)
        Me.TabCaptura.Location = New System.Drawing.Point(4, 22)
        Me.TabCaptura.Name = "TabCaptura"
        Me.TabCaptura.Size = New System.Drawing.Size(1172, 594)
        Me.TabCaptura.Text = "Captura de Informacion"
        Me.TabCaptura.UseVisualStyleBackColor = True
        '
        'FrameVenta
        '
        Me.FrameVenta.Controls.Add(Me.Label27)
        Me.FrameVenta.Controls.Add(Me.txtMovimiento)
        Me.FrameVenta.Controls.Add(Me.lblTipoDocto)
        Me.FrameVenta.Controls.Add(Me.Label9)
        Me.FrameVenta.Controls.Add(Me.DpFecha)
        Me.FrameVenta.Controls.Add(Me.Label5)
        Me.FrameVenta.Controls.Add(Me.cboTipoOS)
        Me.FrameVenta.Controls.Add(Me.Label34)
        Me.FrameVenta.Controls.Add(Me.TxtId_Empleado)
        Me.FrameVenta.Controls.Add(Me.BtnBuscaEmpleado)
        Me.FrameVenta.Controls.Add(Me.TxtNomEmpleado)
        Me.FrameVenta.Controls.Add(Me.Label46)
        Me.FrameVenta.Controls.Add(Me.TxtConcepto)
        Me.FrameVenta.Controls.Add(Me.imgQR)
        Me.FrameVenta.Controls.Add(Me.PnlCaso)
        Me.FrameVenta.Controls.Add(Me.PnlEvidenciaImg)
        Me.FrameVenta.Location = New System.Drawing.Point(3, 3)
        Me.FrameVenta.Name = "FrameVenta"
        Me.FrameVenta.Size = New System.Drawing.Size(1165, 215)
        Me.FrameVenta.TabIndex = 0
        Me.FrameVenta.Text = "Orden de Servicio"
        Me.FrameVenta.TabStop = False
        Me.FrameVenta.Enabled = False
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.AutoSize = True
        Me.Label27.Text = "Orden :"
        '
        'txtMovimiento
        '
        Me.txtMovimiento.Location = New System.Drawing.Point(80, 20)
        Me.txtMovimiento.Name = "txtMovimiento"
        Me.txtMovimiento.Size = New System.Drawing.Size(110, 20)
        Me.txtMovimiento.TabIndex = 1
        Me.txtMovimiento.Enabled = False
        '
        'lblTipoDocto
        '
        Me.lblTipoDocto.Location = New System.Drawing.Point(200, 23)
        Me.lblTipoDocto.Name = "lblTipoDocto"
        Me.lblTipoDocto.Size = New System.Drawing.Size(150, 13)
        Me.lblTipoDocto.TabIndex = 2
        Me.lblTipoDocto.AutoSize = False
        Me.lblTipoDocto.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(370, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.AutoSize = True
        Me.Label9.Text = "Fecha :"
        '
        'DpFecha
        '
        Me.DpFecha.Location = New System.Drawing.Point(420, 20)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(110, 20)
        Me.DpFecha.TabIndex = 4
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(545, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.AutoSize = True
        Me.Label5.Text = "Tipo OS :"
        '
        'cboTipoOS
        '
        Me.cboTipoOS.Location = New System.Drawing.Point(610, 20)
        Me.cboTipoOS.Name = "cboTipoOS"
        Me.cboTipoOS.Size = New System.Drawing.Size(150, 21)
        Me.cboTipoOS.TabIndex = 6
        Me.cboTipoOS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipoOS.FormattingEnabled = True
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 53)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 13)
        Me.Label34.TabIndex = 7
        Me.Label34.AutoSize = True
        Me.Label34.Text = "Empleado :"
        '
        'TxtId_Empleado
        '
        Me.TxtId_Empleado.Location = New System.Drawing.Point(80, 50)
        Me.TxtId_Empleado.Name = "TxtId_Empleado"
        Me.TxtId_Empleado.Size = New System.Drawing.Size(70, 20)
        Me.TxtId_Empleado.TabIndex = 8
        '
        'BtnBuscaEmpleado
        '
        Me.BtnBuscaEmpleado.Location = New System.Drawing.Point(152, 48)
        Me.BtnBuscaEmpleado.Name = "BtnBuscaEmpleado"
        Me.BtnBuscaEmpleado.Size = New System.Drawing.Size(30, 24)
        Me.BtnBuscaEmpleado.TabIndex = 9
        Me.BtnBuscaEmpleado.Text = "..."
        Me.BtnBuscaEmpleado.UseVisualStyleBackColor = True
        '
        'TxtNomEmpleado
        '
        Me.TxtNomEmpleado.Location = New System.Drawing.Point(185, 50)
        Me.TxtNomEmpleado.Name = "TxtNomEmpleado"
        Me.TxtNomEmpleado.Size = New System.Drawing.Size(300, 20)
        Me.TxtNomEmpleado.TabIndex = 10
        Me.TxtNomEmpleado.Enabled = False
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(8, 83)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(65, 13)
        Me.Label46.TabIndex = 11
        Me.Label46.AutoSize = True
        Me.Label46.Text = "Concepto :"
        '
        'TxtConcepto
        '
        Me.TxtConcepto.Location = New System.Drawing.Point(80, 80)
        Me.TxtConcepto.Name = "TxtConcepto"
        Me.TxtConcepto.Size = New System.Drawing.Size(680, 20)
        Me.TxtConcepto.TabIndex = 12
        Me.TxtConcepto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'imgQR
        '
        Me.imgQR.Location = New System.Drawing.Point(1000, 20)
        Me.imgQR.Name = "imgQR"
        Me.imgQR.Size = New System.Drawing.Size(100, 100)
        Me.imgQR.TabIndex = 13
        Me.imgQR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgQR.TabStop = False
        '
        'PnlCaso
        '
        Me.PnlCaso.Controls.Add(Me.Label1)
        Me.PnlCaso.Controls.Add(Me.lblCaso)
        Me.PnlCaso.Controls.Add(Me.BtnBuscarCaso)
        Me.PnlCaso.Controls.Add(Me.lblAsuntoCaso)
        Me.PnlCaso.Controls.Add(Me.Label26)
        Me.PnlCaso.Controls.Add(Me.lblServicioTaller)
        Me.PnlCaso.Controls.Add(Me.lblCliente)
        Me.PnlCaso.Controls.Add(Me.Label23)
        Me.PnlCaso.Controls.Add(Me.TxtId_Maquinaria)
        Me.PnlCaso.Controls.Add(Me.TxtTipoMaquinaria)
        Me.PnlCaso.Controls.Add(Me.TxtMarca)
        Me.PnlCaso.Controls.Add(Me.TxtModelo)
        Me.PnlCaso.Controls.Add(Me.txtSerie)
        Me.PnlCaso.Controls.Add(Me.Label33)
        Me.PnlCaso.Controls.Add(Me.Label31)
        Me.PnlCaso.Controls.Add(Me.txtTaller)
        Me.PnlCaso.Controls.Add(Me.Label32)
        Me.PnlCaso.Controls.Add(Me.txtSucursal)
        Me.PnlCaso.Controls.Add(Me.Label25)
        Me.PnlCaso.Location = New System.Drawing.Point(8, 105)
        Me.PnlCaso.Name = "PnlCaso"
        Me.PnlCaso.Size = New System.Drawing.Size(900, 105)
        Me.PnlCaso.TabIndex = 14
        Me.PnlCaso.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Caso :"
        '
        'lblCaso
        '
        Me.lblCaso.Location = New System.Drawing.Point(60, 8)
        Me.lblCaso.Name = "lblCaso"
        Me.lblCaso.Size = New System.Drawing.Size(80, 13)
        Me.lblCaso.TabIndex = 1
        Me.lblCaso.AutoSize = False
        Me.lblCaso.Text = ""
        '
        'BtnBuscarCaso
        '
        Me.BtnBuscarCaso.Location = New System.Drawing.Point(145, 3)
        Me.BtnBuscarCaso.Name = "BtnBuscarCaso"
        Me.BtnBuscarCaso.Size = New System.Drawing.Size(30, 24)
        Me.BtnBuscarCaso.TabIndex = 2
        Me.BtnBuscarCaso.Text = "..."
        Me.BtnBuscarCaso.UseVisualStyleBackColor = True
        '
        'lblAsuntoCaso
        '
        Me.lblAsuntoCaso.Location = New System.Drawing.Point(180, 8)
        Me.lblAsuntoCaso.Name = "lblAsuntoCaso"
        Me.lblAsuntoCaso.Size = New System.Drawing.Size(400, 13)
        Me.lblAsuntoCaso.TabIndex = 3
        Me.lblAsuntoCaso.AutoSize = False
        Me.lblAsuntoCaso.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(590, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.AutoSize = True
        Me.Label26.Text = "Servicio :"
        '
        'lblServicioTaller
        '
        Me.lblServicioTaller.Location = New System.Drawing.Point(655, 8)
        Me.lblServicioTaller.Name = "lblServicioTaller"
        Me.lblServicioTaller.Size = New System.Drawing.Size(120, 13)
        Me.lblServicioTaller.TabIndex = 5
        Me.lblServicioTaller.AutoSize = False
        Me.lblServicioTaller.Text = ""
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(5, 33)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(500, 13)
        Me.lblCliente.TabIndex = 6
        Me.lblCliente.AutoSize = False
        Me.lblCliente.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(5, 58)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 13)
        Me.Label23.TabIndex = 7
        Me.Label23.AutoSize = True
        Me.Label23.Text = "Maquinaria :"
        '
        'TxtId_Maquinaria
        '
        Me.TxtId_Maquinaria.Location = New System.Drawing.Point(80, 55)
        Me.TxtId_Maquinaria.Name = "TxtId_Maquinaria"
        Me.TxtId_Maquinaria.Size = New System.Drawing.Size(60, 20)
        Me.TxtId_Maquinaria.TabIndex = 8
        Me.TxtId_Maquinaria.Enabled = False
        '
        'TxtTipoMaquinaria
        '
        Me.TxtTipoMaquinaria.Location = New System.Drawing.Point(145, 55)
        Me.TxtTipoMaquinaria.Name = "TxtTipoMaquinaria"
        Me.TxtTipoMaquinaria.Size = New System.Drawing.Size(120, 20)
        Me.TxtTipoMaquinaria.TabIndex = 9
        Me.TxtTipoMaquinaria.Enabled = False
        '
        'TxtMarca
        '
        Me.TxtMarca.Location = New System.Drawing.Point(270, 55)
        Me.TxtMarca.Name = "TxtMarca"
        Me.TxtMarca.Size = New System.Drawing.Size(120, 20)
        Me.TxtMarca.TabIndex = 10
        Me.TxtMarca.Enabled = False
        '
        'TxtModelo
        '
        Me.TxtModelo.Location = New System.Drawing.Point(395, 55)
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.Size = New System.Drawing.Size(120, 20)
        Me.TxtModelo.TabIndex = 11
        Me.TxtModelo.Enabled = False
        '
        'txtSerie
        '
        Me.txtSerie.Location = New System.Drawing.Point(520, 55)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(120, 20)
        Me.txtSerie.TabIndex = 12
        Me.txtSerie.Enabled = False
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(650, 58)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(200, 13)
        Me.Label33.TabIndex = 13
        Me.Label33.AutoSize = True
        Me.Label33.Text = "Tipo - Marca - Modelo - Serie"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(5, 83)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 13)
        Me.Label31.TabIndex = 14
        Me.Label31.AutoSize = True
        Me.Label31.Text = "Taller :"
        '
        'txtTaller
        '
        Me.txtTaller.Location = New System.Drawing.Point(80, 80)
        Me.txtTaller.Name = "txtTaller"
        Me.txtTaller.Size = New System.Drawing.Size(60, 20)
        Me.txtTaller.TabIndex = 15
        Me.txtTaller.Enabled = False
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(150, 83)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 13)
        Me.Label32.TabIndex = 16
        Me.Label32.AutoSize = True
        Me.Label32.Text = "Sucursal :"
        '
        'txtSucursal
        '
        Me.txtSucursal.Location = New System.Drawing.Point(215, 80)
        Me.txtSucursal.Name = "txtSucursal"
        Me.txtSucursal.Size = New System.Drawing.Size(60, 20)
        Me.txtSucursal.TabIndex = 17
        Me.txtSucursal.Enabled = False
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(285, 83)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(250, 13)
        Me.Label25.TabIndex = 18
        Me.Label25.AutoSize = True
        Me.Label25.Text = "Sucursales del Servicio de Taller"
        '
        'PnlEvidenciaImg
        '
        Me.PnlEvidenciaImg.Controls.Add(Me.pbEvidencia)
        Me.PnlEvidenciaImg.Controls.Add(Me.btnbuscarImg)
        Me.PnlEvidenciaImg.Controls.Add(Me.btnBorrarImg)
        Me.PnlEvidenciaImg.Location = New System.Drawing.Point(8, 105)
        Me.PnlEvidenciaImg.Name = "PnlEvidenciaImg"
        Me.PnlEvidenciaImg.Size = New System.Drawing.Size(400, 105)
        Me.PnlEvidenciaImg.TabIndex = 15
        Me.PnlEvidenciaImg.Visible = False
        '
        'pbEvidencia
        '
        Me.pbEvidencia.Location = New System.Drawing.Point(5, 5)
        Me.pbEvidencia.Name = "pbEvidencia"
        Me.pbEvidencia.Size = New System.Drawing.Size(150, 95)
        Me.pbEvidencia.TabIndex = 0
        Me.pbEvidencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbEvidencia.TabStop = False
        '
        'btnbuscarImg
        '
        Me.btnbuscarImg.Location = New System.Drawing.Point(165, 10)
        Me.btnbuscarImg.Name = "btnbuscarImg"
        Me.btnbuscarImg.Size = New System.Drawing.Size(110, 28)
        Me.btnbuscarImg.TabIndex = 1
        Me.btnbuscarImg.Text = "Buscar Imagen"
        Me.btnbuscarImg.UseVisualStyleBackColor = True
        '
        'btnBorrarImg
        '
        Me.btnBorrarImg.Location = New System.Drawing.Point(165, 45)
        Me.btnBorrarImg.Name = "btnBorrarImg"
        Me.btnBorrarImg.Size = New System.Drawing.Size(110, 28)
        Me.btnBorrarImg.TabIndex = 2
        Me.btnBorrarImg.Text = "Borrar Imagen"
        Me.btnBorrarImg.UseVisualStyleBackColor = True
        '
        'FrameArticulos
        '
        Me.FrameArticulos.Controls.Add(Me.Label39)
        Me.FrameArticulos.Controls.Add(Me.dpFechaMO)
        Me.FrameArticulos.Controls.Add(Me.Label67)
        Me.FrameArticulos.Controls.Add(Me.CboClasificacion)
        Me.FrameArticulos.Controls.Add(Me.Label68)
        Me.FrameArticulos.Controls.Add(Me.CboTipoMO)
        Me.FrameArticulos.Controls.Add(Me.Label40)
        Me.FrameArticulos.Controls.Add(Me.dtpHrInicio)
        Me.FrameArticulos.Controls.Add(Me.Label61)
        Me.FrameArticulos.Controls.Add(Me.dtpHrFin)
        Me.FrameArticulos.Controls.Add(Me.Label41)
        Me.FrameArticulos.Controls.Add(Me.txtHrsReales)
        Me.FrameArticulos.Controls.Add(Me.Label42)
        Me.FrameArticulos.Controls.Add(Me.txtHrsFacturables)
        Me.FrameArticulos.Controls.Add(Me.Label43)
        Me.FrameArticulos.Controls.Add(Me.txtPrecioVta)
        Me.FrameArticulos.Controls.Add(Me.Label66)
        Me.FrameArticulos.Controls.Add(Me.txtPrecioTotalHrs)
        Me.FrameArticulos.Controls.Add(Me.Label44)
        Me.FrameArticulos.Controls.Add(Me.TxtDescripcion)
        Me.FrameArticulos.Controls.Add(Me.BtnAgregarMO)
        Me.FrameArticulos.Controls.Add(Me.BtnEliminarMO)
        Me.FrameArticulos.Controls.Add(Me.lblPedidoMO)
        Me.FrameArticulos.Controls.Add(Me.Label3)
        Me.FrameArticulos.Controls.Add(Me.TxtTotRenglones)
        Me.FrameArticulos.Controls.Add(Me.Label37)
        Me.FrameArticulos.Controls.Add(Me.Txt_E_TotHorasR)
        Me.FrameArticulos.Controls.Add(Me.Label48)
        Me.FrameArticulos.Controls.Add(Me.Txt_E_TotHorasFact)
        Me.FrameArticulos.Location = New System.Drawing.Point(3, 221)
        Me.FrameArticulos.Name = "FrameArticulos"
        Me.FrameArticulos.Size = New System.Drawing.Size(1165, 120)
        Me.FrameArticulos.TabIndex = 1
        Me.FrameArticulos.Text = "Mano de Obra"
        Me.FrameArticulos.TabStop = False
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 23)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(45, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.AutoSize = True
        Me.Label39.Text = "Fecha :"
        '
        'dpFechaMO
        '
        Me.dpFechaMO.Location = New System.Drawing.Point(60, 20)
        Me.dpFechaMO.Name = "dpFechaMO"
        Me.dpFechaMO.Size = New System.Drawing.Size(100, 20)
        Me.dpFechaMO.TabIndex = 1
        Me.dpFechaMO.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(170, 23)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(80, 13)
        Me.Label67.TabIndex = 2
        Me.Label67.AutoSize = True
        Me.Label67.Text = "Clasificacion :"
        '
        'CboClasificacion
        '
        Me.CboClasificacion.Location = New System.Drawing.Point(255, 20)
        Me.CboClasificacion.Name = "CboClasificacion"
        Me.CboClasificacion.Size = New System.Drawing.Size(120, 21)
        Me.CboClasificacion.TabIndex = 3
        Me.CboClasificacion.FormattingEnabled = True
        Me.CboClasificacion.Items.AddRange(New Object() {"PREVENTIVO", "CORRECTIVO"})
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(385, 23)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(55, 13)
        Me.Label68.TabIndex = 4
        Me.Label68.AutoSize = True
        Me.Label68.Text = "Tipo MO :"
        '
        'CboTipoMO
        '
        Me.CboTipoMO.Location = New System.Drawing.Point(445, 20)
        Me.CboTipoMO.Name = "CboTipoMO"
        Me.CboTipoMO.Size = New System.Drawing.Size(150, 21)
        Me.CboTipoMO.TabIndex = 5
        Me.CboTipoMO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoMO.FormattingEnabled = True
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(605, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 13)
        Me.Label40.TabIndex = 6
        Me.Label40.AutoSize = True
        Me.Label40.Text = "Inicio :"
        '
        'dtpHrInicio
        '
        Me.dtpHrInicio.Location = New System.Drawing.Point(650, 20)
        Me.dtpHrInicio.Name = "dtpHrInicio"
        Me.dtpHrInicio.Size = New System.Drawing.Size(70, 20)
        Me.dtpHrInicio.TabIndex = 7
        Me.dtpHrInicio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpHrInicio.ShowUpDown = True
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(730, 23)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(30, 13)
        Me.Label61.TabIndex = 8
        Me.Label61.AutoSize = True
        Me.Label61.Text = "Fin :"
        '
        'dtpHrFin
        '
        Me.dtpHrFin.Location = New System.Drawing.Point(760, 20)
        Me.dtpHrFin.Name = "dtpHrFin"
        Me.dtpHrFin.Size = New System.Drawing.Size(70, 20)
        Me.dtpHrFin.TabIndex = 9
        Me.dtpHrFin.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpHrFin.ShowUpDown = True
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(8, 53)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(70, 13)
        Me.Label41.TabIndex = 10
        Me.Label41.AutoSize = True
        Me.Label41.Text = "Hrs Reales :"
        '
        'txtHrsReales
        '
        Me.txtHrsReales.Location = New System.Drawing.Point(80, 50)
        Me.txtHrsReales.Name = "txtHrsReales"
        Me.txtHrsReales.Size = New System.Drawing.Size(60, 20)
        Me.txtHrsReales.TabIndex = 11
        Me.txtHrsReales.Enabled = False
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(150, 53)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(100, 13)
        Me.Label42.TabIndex = 12
        Me.Label42.AutoSize = True
        Me.Label42.Text = "Hrs Facturables :"
        '
        'txtHrsFacturables
        '
        Me.txtHrsFacturables.Location = New System.Drawing.Point(255, 50)
        Me.txtHrsFacturables.Name = "txtHrsFacturables"
        Me.txtHrsFacturables.Size = New System.Drawing.Size(60, 20)
        Me.txtHrsFacturables.TabIndex = 13
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(325, 53)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(85, 13)
        Me.Label43.TabIndex = 14
        Me.Label43.AutoSize = True
        Me.Label43.Text = "Precio x Hora :"
        '
        'txtPrecioVta
        '
        Me.txtPrecioVta.Location = New System.Drawing.Point(415, 50)
        Me.txtPrecioVta.Name = "txtPrecioVta"
        Me.txtPrecioVta.Size = New System.Drawing.Size(80, 20)
        Me.txtPrecioVta.TabIndex = 15
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(505, 53)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(55, 13)
        Me.Label66.TabIndex = 16
        Me.Label66.AutoSize = True
        Me.Label66.Text = "Importe :"
        '
        'txtPrecioTotalHrs
        '
        Me.txtPrecioTotalHrs.Location = New System.Drawing.Point(565, 50)
        Me.txtPrecioTotalHrs.Name = "txtPrecioTotalHrs"
        Me.txtPrecioTotalHrs.Size = New System.Drawing.Size(100, 20)
        Me.txtPrecioTotalHrs.TabIndex = 17
        Me.txtPrecioTotalHrs.Enabled = False
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(675, 53)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 13)
        Me.Label44.TabIndex = 18
        Me.Label44.AutoSize = True
        Me.Label44.Text = "Descripcion :"
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.Location = New System.Drawing.Point(755, 50)
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.Size = New System.Drawing.Size(400, 20)
        Me.TxtDescripcion.TabIndex = 19
        '
        'BtnAgregarMO
        '
        Me.BtnAgregarMO.Location = New System.Drawing.Point(8, 80)
        Me.BtnAgregarMO.Name = "BtnAgregarMO"
        Me.BtnAgregarMO.Size = New System.Drawing.Size(100, 30)
        Me.BtnAgregarMO.TabIndex = 20
        Me.BtnAgregarMO.Text = "A&gregar"
        Me.BtnAgregarMO.UseVisualStyleBackColor = True
        '
        'BtnEliminarMO
        '
        Me.BtnEliminarMO.Location = New System.Drawing.Point(115, 80)
        Me.BtnEliminarMO.Name = "BtnEliminarMO"
        Me.BtnEliminarMO.Size = New System.Drawing.Size(100, 30)
        Me.BtnEliminarMO.TabIndex = 21
        Me.BtnEliminarMO.Text = "&Quitar"
        Me.BtnEliminarMO.UseVisualStyleBackColor = True
        '
        'lblPedidoMO
        '
        Me.lblPedidoMO.Location = New System.Drawing.Point(230, 88)
        Me.lblPedidoMO.Name = "lblPedidoMO"
        Me.lblPedidoMO.Size = New System.Drawing.Size(150, 13)
        Me.lblPedidoMO.TabIndex = 22
        Me.lblPedidoMO.AutoSize = False
        Me.lblPedidoMO.Text = ""
        Me.lblPedidoMO.ForeColor = System.Drawing.Color.Maroon
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(600, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Renglones :"
        '
        'TxtTotRenglones
        '
        Me.TxtTotRenglones.Location = New System.Drawing.Point(670, 85)
        Me.TxtTotRenglones.Name = "TxtTotRenglones"
        Me.TxtTotRenglones.Size = New System.Drawing.Size(50, 20)
        Me.TxtTotRenglones.TabIndex = 24
        Me.TxtTotRenglones.Enabled = False
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(730, 88)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(85, 13)
        Me.Label37.TabIndex = 25
        Me.Label37.AutoSize = True
        Me.Label37.Text = "Horas Reales :"
        '
        'Txt_E_TotHorasR
        '
        Me.Txt_E_TotHorasR.Location = New System.Drawing.Point(820, 85)
        Me.Txt_E_TotHorasR.Name = "Txt_E_TotHorasR"
        Me.Txt_E_TotHorasR.Size = New System.Drawing.Size(60, 20)
        Me.Txt_E_TotHorasR.TabIndex = 26
        Me.Txt_E_TotHorasR.Enabled = False
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(890, 88)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(75, 13)
        Me.Label48.TabIndex = 27
        Me.Label48.AutoSize = True
        Me.Label48.Text = "Horas Fact. :"
        '
        'Txt_E_TotHorasFact
        '
        Me.Txt_E_TotHorasFact.Location = New System.Drawing.Point(970, 85)
        Me.Txt_E_TotHorasFact.Name = "Txt_E_TotHorasFact"
        Me.Txt_E_TotHorasFact.Size = New System.Drawing.Size(60, 20)
        Me.Txt_E_TotHorasFact.TabIndex = 28
        Me.Txt_E_TotHorasFact.Enabled = False
        '
        'PnlArt
        '
        Me.PnlArt.Location = New System.Drawing.Point(3, 221)
        Me.PnlArt.Name = "PnlArt"
        Me.PnlArt.Size = New System.Drawing.Size(1165, 120)
        Me.PnlArt.TabIndex = 2
        Me.PnlArt.BackColor = System.Drawing.Color.Gainsboro
        '
        'GridMO
        '
        Me.GridMO.Location = New System.Drawing.Point(3, 344)
        Me.GridMO.Name = "GridMO"
        Me.GridMO.Size = New System.Drawing.Size(1165, 200)
        Me.GridMO.TabIndex = 3
        Me.GridMO.AllowUserToAddRows = False
        Me.GridMO.AllowUserToDeleteRows = False
        Me.GridMO.RowHeadersVisible = False
        Me.GridMO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColRenglon, Me.DataGridViewTextBoxColumn1, Me.ColClasificacion, Me.ColTipoMO, Me.ColInicio, Me.ColFin, Me.ColHorasReales, Me.ColHrsFacturables, Me.ColDescripcion, Me.ColPrecio, Me.ColImporte, Me.ColIva, Me.ColImpuesto, Me.ColSubtotal, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.ColPedidoMO})
        '
        'ColRenglon
        '
        Me.ColRenglon.HeaderText = "Ren"
        Me.ColRenglon.Name = "ColRenglon"
        Me.ColRenglon.DataPropertyName = "Renglon"
        Me.ColRenglon.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Fecha"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ColClasificacion
        '
        Me.ColClasificacion.HeaderText = "Clasificacion"
        Me.ColClasificacion.Name = "ColClasificacion"
        Me.ColClasificacion.DataPropertyName = "Clasificacion"
        Me.ColClasificacion.ReadOnly = True
        '
        'ColTipoMO
        '
        Me.ColTipoMO.HeaderText = "Tipo MO"
        Me.ColTipoMO.Name = "ColTipoMO"
        Me.ColTipoMO.DataPropertyName = "Tipo"
        Me.ColTipoMO.ReadOnly = True
        '
        'ColInicio
        '
        Me.ColInicio.HeaderText = "Inicio"
        Me.ColInicio.Name = "ColInicio"
        Me.ColInicio.DataPropertyName = "HrInicio"
        '
        'ColFin
        '
        Me.ColFin.HeaderText = "Fin"
        Me.ColFin.Name = "ColFin"
        Me.ColFin.DataPropertyName = "HrFin"
        '
        'ColHorasReales
        '
        Me.ColHorasReales.HeaderText = "Hrs Reales"
        Me.ColHorasReales.Name = "ColHorasReales"
        Me.ColHorasReales.DataPropertyName = "Horas"
        Me.ColHorasReales.ReadOnly = True
        '
        'ColHrsFacturables
        '
        Me.ColHrsFacturables.HeaderText = "Hrs Facturables"
        Me.ColHrsFacturables.Name = "ColHrsFacturables"
        Me.ColHrsFacturables.DataPropertyName = "HorasFacturables"
        '
        'ColDescripcion
        '
        Me.ColDescripcion.HeaderText = "Descripcion"
        Me.ColDescripcion.Name = "ColDescripcion"
        Me.ColDescripcion.DataPropertyName = "Descripcion"
        Me.ColDescripcion.ReadOnly = True
        Me.ColDescripcion.Width = 250
        '
        'ColPrecio
        '
        Me.ColPrecio.HeaderText = "Precio"
        Me.ColPrecio.Name = "ColPrecio"
        Me.ColPrecio.DataPropertyName = "PrecioVenta"
        '
        'ColImporte
        '
        Me.ColImporte.HeaderText = "Importe"
        Me.ColImporte.Name = "ColImporte"
        Me.ColImporte.DataPropertyName = "ImportePrecioVenta"
        Me.ColImporte.ReadOnly = True
        '
        'ColIva
        '
        Me.ColIva.HeaderText = "Iva"
        Me.ColIva.Name = "ColIva"
        Me.ColIva.DataPropertyName = "Iva"
        Me.ColIva.ReadOnly = True
        '
        'ColImpuesto
        '
        Me.ColImpuesto.HeaderText = "Impuesto"
        Me.ColImpuesto.Name = "ColImpuesto"
        Me.ColImpuesto.DataPropertyName = "ImpIvaPrecioVenta"
        Me.ColImpuesto.ReadOnly = True
        '
        'ColSubtotal
        '
        Me.ColSubtotal.HeaderText = "Subtotal"
        Me.ColSubtotal.Name = "ColSubtotal"
        Me.ColSubtotal.DataPropertyName = "SubtotalPrecioVenta"
        Me.ColSubtotal.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Fum"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "fum"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Usuario"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "id_usuario"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'ColPedidoMO
        '
        Me.ColPedidoMO.HeaderText = "Pedido MO"
        Me.ColPedidoMO.Name = "ColPedidoMO"
        Me.ColPedidoMO.DataPropertyName = "Pedido"
        Me.ColPedidoMO.ReadOnly = True
        '
        'Id_GrupoPrecio
        '
        Me.Id_GrupoPrecio.HeaderText = "Id_GrupoPrecio"
        Me.Id_GrupoPrecio.Name = "Id_GrupoPrecio"
        Me.Id_GrupoPrecio.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Excel (*.xls)|*.xls"
        '
        'frmOrdenServicio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1188, 690)
        Me.Controls.Add(Me.FrameAcciones)
        Me.Controls.Add(Me.SSTab)
        Me.Name = "frmOrdenServicio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ordenes de Servicio Taller"
        CType(Me.imgQR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbEvidencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEvidenciaImg.ResumeLayout(False)
        Me.PnlEvidenciaImg.PerformLayout()
        Me.PnlCaso.ResumeLayout(False)
        Me.PnlCaso.PerformLayout()
        Me.FrameArticulos.ResumeLayout(False)
        Me.FrameArticulos.PerformLayout()
        Me.FrameVenta.ResumeLayout(False)
        Me.FrameVenta.PerformLayout()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.TabCaptura.ResumeLayout(False)
        Me.TabConsulta.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
