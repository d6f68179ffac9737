Partial Class FrmMovimientosMaquinaria
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMovimientosMaquinaria))
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.cmdConsultar = New System.Windows.Forms.Button()
        Me.cmdModificar = New System.Windows.Forms.Button()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.BtnExportarAExcel = New System.Windows.Forms.Button()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabConsulta = New System.Windows.Forms.TabPage()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.CmdReporte = New System.Windows.Forms.Button()
        Me.txtMovFiltro = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtSerieFiltro = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmdBuscaClienteFiltro = New System.Windows.Forms.Button()
        Me.txtClienteFiltro = New System.Windows.Forms.TextBox()
        Me.txtId_ClienteFiltro = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboModeloFiltro = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.CboTipoFiltro = New System.Windows.Forms.ComboBox()
        Me.CboMarcaFiltro = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.chk_Fact_SinAcuse = New System.Windows.Forms.CheckBox()
        Me.chkFactPendTimbrar = New System.Windows.Forms.CheckBox()
        Me.CboSucursalConsulta = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cboTipoDoctoConsulta = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.DpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.CboEstatusConsulta = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColActualizar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEntada_Salida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoMovto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColReferencia = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Maq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoMaq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMarca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColModelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabCaptura = New System.Windows.Forms.TabPage()
        Me.FrameVenta = New System.Windows.Forms.GroupBox()
        Me.TxtComentarios = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtNomCliente = New System.Windows.Forms.TextBox()
        Me.BtnBuscaCliente = New System.Windows.Forms.Button()
        Me.TxtId_Cliente = New System.Windows.Forms.TextBox()
        Me.gBoxInspeccionMaq = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtHoras = New System.Windows.Forms.TextBox()
        Me.txtChofer = New System.Windows.Forms.TextBox()
        Me.txtPlacasTransporte = New System.Windows.Forms.TextBox()
        Me.txtTransporte = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.rbNinguno = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbOtro = New System.Windows.Forms.RadioButton()
        Me.rbCliente = New System.Windows.Forms.RadioButton()
        Me.rbPropio = New System.Windows.Forms.RadioButton()
        Me.txtSerieInspeccionMaq = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtResponsableCheckList = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.dpFechaChekList = New System.Windows.Forms.DateTimePicker()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtAPais = New System.Windows.Forms.TextBox()
        Me.txtFolioInspeccionMaq = New System.Windows.Forms.TextBox()
        Me.txtAEdo = New System.Windows.Forms.TextBox()
        Me.btnBuscaFolioInsMaq = New System.Windows.Forms.Button()
        Me.txtACiudad = New System.Windows.Forms.TextBox()
        Me.txtADir = New System.Windows.Forms.TextBox()
        Me.txtDePais = New System.Windows.Forms.TextBox()
        Me.txtDeEdo = New System.Windows.Forms.TextBox()
        Me.txtDeCiudad = New System.Windows.Forms.TextBox()
        Me.txtDeDir = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMovtoOrigen = New System.Windows.Forms.TextBox()
        Me.gBoxMaquinaria = New System.Windows.Forms.GroupBox()
        Me.txtSerieTransmision = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSerieMotor = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtMarca = New System.Windows.Forms.TextBox()
        Me.TxtTipoMaquinaria = New System.Windows.Forms.TextBox()
        Me.TxtModelo = New System.Windows.Forms.TextBox()
        Me.TxtSerie = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.BtnBuscarMaq = New System.Windows.Forms.Button()
        Me.TxtIdMaquinaria = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CboEntrego = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtAutoriza = New System.Windows.Forms.TextBox()
        Me.CboTipoMovimiento = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CmbE_S = New System.Windows.Forms.ComboBox()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtConcepto = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtMovimiento = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtSolicita = New System.Windows.Forms.TextBox()
        Me.FrameAcciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabConsulta.SuspendLayout()
        Me.FrameConsultas.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCaptura.SuspendLayout()
        Me.FrameVenta.SuspendLayout()
        Me.gBoxInspeccionMaq.SuspendLayout()
        Me.gBoxMaquinaria.SuspendLayout()
        Me.SuspendLayout()
        'FrameAcciones
        Me.FrameAcciones.Controls.Add(Me.CmdSalir)
        Me.FrameAcciones.Controls.Add(Me.CmdCancela)
        Me.FrameAcciones.Controls.Add(Me.CmdAceptar)
        Me.FrameAcciones.Controls.Add(Me.cmdEliminar)
        Me.FrameAcciones.Controls.Add(Me.cmdConsultar)
        Me.FrameAcciones.Controls.Add(Me.cmdModificar)
        Me.FrameAcciones.Controls.Add(Me.cmdNuevo)
        Me.FrameAcciones.Controls.Add(Me.BtnExportarAExcel)
        Me.FrameAcciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameAcciones.Location = New System.Drawing.Point(0, 409)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(1021, 60)
        Me.FrameAcciones.TabIndex = 15
        Me.FrameAcciones.TabStop = False
        'CmdSalir
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.ForeColor = System.Drawing.Color.Black
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalir.Location = New System.Drawing.Point(694, 11)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(90, 45)
        Me.CmdSalir.TabIndex = 52
        Me.CmdSalir.Text = "Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        'CmdCancela
        Me.CmdCancela.BackColor = System.Drawing.Color.White
        Me.CmdCancela.Enabled = False
        Me.CmdCancela.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdCancela.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancela.ForeColor = System.Drawing.Color.Black
        Me.CmdCancela.Image = CType(resources.GetObject("CmdCancela.Image"), System.Drawing.Image)
        Me.CmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdCancela.Location = New System.Drawing.Point(597, 11)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(95, 45)
        Me.CmdCancela.TabIndex = 554
        Me.CmdCancela.Text = "Cancelar"
        Me.CmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdCancela.UseVisualStyleBackColor = False
        'CmdAceptar
        Me.CmdAceptar.BackColor = System.Drawing.Color.White
        Me.CmdAceptar.Enabled = False
        Me.CmdAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdAceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAceptar.ForeColor = System.Drawing.Color.Black
        Me.CmdAceptar.Image = CType(resources.GetObject("CmdAceptar.Image"), System.Drawing.Image)
        Me.CmdAceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdAceptar.Location = New System.Drawing.Point(504, 11)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(90, 45)
        Me.CmdAceptar.TabIndex = 553
        Me.CmdAceptar.Text = "Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        'cmdEliminar
        Me.cmdEliminar.BackColor = System.Drawing.Color.White
        Me.cmdEliminar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdEliminar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEliminar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEliminar.ForeColor = System.Drawing.Color.Black
        Me.cmdEliminar.Image = CType(resources.GetObject("cmdEliminar.Image"), System.Drawing.Image)
        Me.cmdEliminar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEliminar.Location = New System.Drawing.Point(300, 11)
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.Size = New System.Drawing.Size(100, 45)
        Me.cmdEliminar.TabIndex = 15
        Me.cmdEliminar.Text = "&Cancelar"
        Me.cmdEliminar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdEliminar.UseVisualStyleBackColor = False
        'cmdConsultar
        Me.cmdConsultar.BackColor = System.Drawing.Color.White
        Me.cmdConsultar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdConsultar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdConsultar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConsultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConsultar.ForeColor = System.Drawing.Color.Black
        Me.cmdConsultar.Image = CType(resources.GetObject("cmdConsultar.Image"), System.Drawing.Image)
        Me.cmdConsultar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdConsultar.Location = New System.Drawing.Point(202, 11)
        Me.cmdConsultar.Name = "cmdConsultar"
        Me.cmdConsultar.Size = New System.Drawing.Size(95, 45)
        Me.cmdConsultar.TabIndex = 14
        Me.cmdConsultar.Text = "&Consultar"
        Me.cmdConsultar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdConsultar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdConsultar.UseVisualStyleBackColor = False
        'cmdModificar
        Me.cmdModificar.BackColor = System.Drawing.Color.White
        Me.cmdModificar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdModificar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdModificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModificar.ForeColor = System.Drawing.Color.Black
        Me.cmdModificar.Image = CType(resources.GetObject("cmdModificar.Image"), System.Drawing.Image)
        Me.cmdModificar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdModificar.Location = New System.Drawing.Point(104, 11)
        Me.cmdModificar.Name = "cmdModificar"
        Me.cmdModificar.Size = New System.Drawing.Size(95, 45)
        Me.cmdModificar.TabIndex = 13
        Me.cmdModificar.Text = "&Modificar"
        Me.cmdModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdModificar.UseVisualStyleBackColor = False
        'cmdNuevo
        Me.cmdNuevo.BackColor = System.Drawing.Color.White
        Me.cmdNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevo.ForeColor = System.Drawing.Color.Black
        Me.cmdNuevo.Image = CType(resources.GetObject("cmdNuevo.Image"), System.Drawing.Image)
        Me.cmdNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdNuevo.Location = New System.Drawing.Point(15, 11)
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.Size = New System.Drawing.Size(85, 45)
        Me.cmdNuevo.TabIndex = 12
        Me.cmdNuevo.Text = "&Nuevo"
        Me.cmdNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNuevo.UseVisualStyleBackColor = False
        'BtnExportarAExcel
        Me.BtnExportarAExcel.BackColor = System.Drawing.Color.White
        Me.BtnExportarAExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnExportarAExcel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnExportarAExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExportarAExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExportarAExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExportarAExcel.Image = CType(resources.GetObject("BtnExportarAExcel.Image"), System.Drawing.Image)
        Me.BtnExportarAExcel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExportarAExcel.Location = New System.Drawing.Point(407, 11)
        Me.BtnExportarAExcel.Name = "BtnExportarAExcel"
        Me.BtnExportarAExcel.Size = New System.Drawing.Size(91, 45)
        Me.BtnExportarAExcel.TabIndex = 11
        Me.BtnExportarAExcel.Text = "&Exportar Excel"
        Me.BtnExportarAExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExportarAExcel.UseVisualStyleBackColor = False
        'SSTab
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Controls.Add(Me.TabCaptura)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1021, 420)
        Me.SSTab.TabIndex = 16
        'TabConsulta
        Me.TabConsulta.Controls.Add(Me.FrameConsultas)
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Location = New System.Drawing.Point(4, 22)
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConsulta.Size = New System.Drawing.Size(1013, 394)
        Me.TabConsulta.TabIndex = 0
        Me.TabConsulta.Text = "Consulta de Informacion"
        Me.TabConsulta.UseVisualStyleBackColor = True
        'FrameConsultas
        Me.FrameConsultas.Controls.Add(Me.CmdReporte)
        Me.FrameConsultas.Controls.Add(Me.txtMovFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label2)
        Me.FrameConsultas.Controls.Add(Me.TxtSerieFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label52)
        Me.FrameConsultas.Controls.Add(Me.cmdBuscaClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtId_ClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label5)
        Me.FrameConsultas.Controls.Add(Me.CboModeloFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label54)
        Me.FrameConsultas.Controls.Add(Me.Label55)
        Me.FrameConsultas.Controls.Add(Me.CboTipoFiltro)
        Me.FrameConsultas.Controls.Add(Me.CboMarcaFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label51)
        Me.FrameConsultas.Controls.Add(Me.chk_Fact_SinAcuse)
        Me.FrameConsultas.Controls.Add(Me.chkFactPendTimbrar)
        Me.FrameConsultas.Controls.Add(Me.CboSucursalConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label47)
        Me.FrameConsultas.Controls.Add(Me.cboTipoDoctoConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label1)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Controls.Add(Me.Label14)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.DpFechaFin)
        Me.FrameConsultas.Controls.Add(Me.DpFechaIni)
        Me.FrameConsultas.Controls.Add(Me.CboEstatusConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label6)
        Me.FrameConsultas.Controls.Add(Me.cmdRefrescar)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 281)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameConsultas.Size = New System.Drawing.Size(1007, 110)
        Me.FrameConsultas.TabIndex = 2
        Me.FrameConsultas.TabStop = False
        'CmdReporte
        Me.CmdReporte.BackColor = System.Drawing.Color.White
        Me.CmdReporte.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdReporte.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdReporte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdReporte.Image = CType(resources.GetObject("CmdReporte.Image"), System.Drawing.Image)
        Me.CmdReporte.Location = New System.Drawing.Point(572, 62)
        Me.CmdReporte.Name = "CmdReporte"
        Me.CmdReporte.Size = New System.Drawing.Size(85, 40)
        Me.CmdReporte.TabIndex = 582
        Me.CmdReporte.Text = "Imprimir"
        Me.CmdReporte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdReporte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdReporte.UseVisualStyleBackColor = False
        'txtMovFiltro
        Me.txtMovFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMovFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovFiltro.Location = New System.Drawing.Point(666, 33)
        Me.txtMovFiltro.Name = "txtMovFiltro"
        Me.txtMovFiltro.Size = New System.Drawing.Size(98, 21)
        Me.txtMovFiltro.TabIndex = 580
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(573, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 581
        Me.Label2.Text = "Movimiento :"
        'TxtSerieFiltro
        Me.TxtSerieFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSerieFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieFiltro.Location = New System.Drawing.Point(666, 13)
        Me.TxtSerieFiltro.Name = "TxtSerieFiltro"
        Me.TxtSerieFiltro.Size = New System.Drawing.Size(98, 21)
        Me.TxtSerieFiltro.TabIndex = 573
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(4, 83)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(65, 13)
        Me.Label52.TabIndex = 577
        Me.Label52.Text = "Cliente       :"
        'cmdBuscaClienteFiltro
        Me.cmdBuscaClienteFiltro.Image = CType(resources.GetObject("cmdBuscaClienteFiltro.Image"), System.Drawing.Image)
        Me.cmdBuscaClienteFiltro.Location = New System.Drawing.Point(129, 79)
        Me.cmdBuscaClienteFiltro.Name = "cmdBuscaClienteFiltro"
        Me.cmdBuscaClienteFiltro.Size = New System.Drawing.Size(21, 23)
        Me.cmdBuscaClienteFiltro.TabIndex = 567
        Me.cmdBuscaClienteFiltro.UseVisualStyleBackColor = True
        'txtClienteFiltro
        Me.txtClienteFiltro.BackColor = System.Drawing.Color.White
        Me.txtClienteFiltro.Enabled = False
        Me.txtClienteFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClienteFiltro.Location = New System.Drawing.Point(153, 80)
        Me.txtClienteFiltro.Name = "txtClienteFiltro"
        Me.txtClienteFiltro.Size = New System.Drawing.Size(258, 21)
        Me.txtClienteFiltro.TabIndex = 568
        'txtId_ClienteFiltro
        Me.txtId_ClienteFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtId_ClienteFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_ClienteFiltro.Location = New System.Drawing.Point(72, 80)
        Me.txtId_ClienteFiltro.MaxLength = 6
        Me.txtId_ClienteFiltro.Name = "txtId_ClienteFiltro"
        Me.txtId_ClienteFiltro.Size = New System.Drawing.Size(55, 21)
        Me.txtId_ClienteFiltro.TabIndex = 566
        Me.txtId_ClienteFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 576
        Me.Label5.Text = "Modelo    :"
        'CboModeloFiltro
        Me.CboModeloFiltro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboModeloFiltro.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboModeloFiltro.BackColor = System.Drawing.Color.White
        Me.CboModeloFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboModeloFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboModeloFiltro.FormattingEnabled = True
        Me.CboModeloFiltro.Location = New System.Drawing.Point(71, 56)
        Me.CboModeloFiltro.Name = "CboModeloFiltro"
        Me.CboModeloFiltro.Size = New System.Drawing.Size(132, 21)
        Me.CboModeloFiltro.TabIndex = 571
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(218, 39)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(58, 13)
        Me.Label54.TabIndex = 575
        Me.Label54.Text = "Tipo         :"
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(3, 38)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(64, 13)
        Me.Label55.TabIndex = 574
        Me.Label55.Text = "Marca        :"
        'CboTipoFiltro
        Me.CboTipoFiltro.BackColor = System.Drawing.Color.White
        Me.CboTipoFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoFiltro.FormattingEnabled = True
        Me.CboTipoFiltro.Location = New System.Drawing.Point(290, 35)
        Me.CboTipoFiltro.Name = "CboTipoFiltro"
        Me.CboTipoFiltro.Size = New System.Drawing.Size(132, 21)
        Me.CboTipoFiltro.TabIndex = 570
        'CboMarcaFiltro
        Me.CboMarcaFiltro.BackColor = System.Drawing.Color.White
        Me.CboMarcaFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMarcaFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMarcaFiltro.FormattingEnabled = True
        Me.CboMarcaFiltro.Location = New System.Drawing.Point(71, 35)
        Me.CboMarcaFiltro.Name = "CboMarcaFiltro"
        Me.CboMarcaFiltro.Size = New System.Drawing.Size(140, 21)
        Me.CboMarcaFiltro.TabIndex = 565
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(580, 18)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(53, 13)
        Me.Label51.TabIndex = 578
        Me.Label51.Text = "Serie      :"
        'chk_Fact_SinAcuse
        Me.chk_Fact_SinAcuse.AutoSize = True
        Me.chk_Fact_SinAcuse.Location = New System.Drawing.Point(466, 81)
        Me.chk_Fact_SinAcuse.Name = "chk_Fact_SinAcuse"
        Me.chk_Fact_SinAcuse.Size = New System.Drawing.Size(60, 17)
        Me.chk_Fact_SinAcuse.TabIndex = 563
        Me.chk_Fact_SinAcuse.Text = "Salidas"
        Me.chk_Fact_SinAcuse.UseVisualStyleBackColor = True
        'chkFactPendTimbrar
        Me.chkFactPendTimbrar.AutoSize = True
        Me.chkFactPendTimbrar.Location = New System.Drawing.Point(465, 62)
        Me.chkFactPendTimbrar.Name = "chkFactPendTimbrar"
        Me.chkFactPendTimbrar.Size = New System.Drawing.Size(68, 17)
        Me.chkFactPendTimbrar.TabIndex = 562
        Me.chkFactPendTimbrar.Text = "Entradas"
        Me.chkFactPendTimbrar.UseVisualStyleBackColor = True
        'CboSucursalConsulta
        Me.CboSucursalConsulta.BackColor = System.Drawing.Color.White
        Me.CboSucursalConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSucursalConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSucursalConsulta.FormattingEnabled = True
        Me.CboSucursalConsulta.Items.AddRange(New Object() {"TODAS"})
        Me.CboSucursalConsulta.Location = New System.Drawing.Point(71, 14)
        Me.CboSucursalConsulta.Name = "CboSucursalConsulta"
        Me.CboSucursalConsulta.Size = New System.Drawing.Size(140, 21)
        Me.CboSucursalConsulta.TabIndex = 551
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(3, 17)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(54, 13)
        Me.Label47.TabIndex = 552
        Me.Label47.Text = "Sucursal :"
        'cboTipoDoctoConsulta
        Me.cboTipoDoctoConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoDoctoConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipoDoctoConsulta.FormattingEnabled = True
        Me.cboTipoDoctoConsulta.Location = New System.Drawing.Point(290, 14)
        Me.cboTipoDoctoConsulta.MaxLength = 20
        Me.cboTipoDoctoConsulta.Name = "cboTipoDoctoConsulta"
        Me.cboTipoDoctoConsulta.Size = New System.Drawing.Size(132, 21)
        Me.cboTipoDoctoConsulta.TabIndex = 7
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(218, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 457
        Me.Label1.Text = "T Movimiento:"
        'Barra
        Me.Barra.Location = New System.Drawing.Point(395, 1)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(373, 10)
        Me.Barra.TabIndex = 3
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(435, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(24, 13)
        Me.Label14.TabIndex = 453
        Me.Label14.Text = "A  :"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(435, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 452
        Me.Label4.Text = "De:"
        'DpFechaFin
        Me.DpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaFin.Location = New System.Drawing.Point(465, 38)
        Me.DpFechaFin.Name = "DpFechaFin"
        Me.DpFechaFin.Size = New System.Drawing.Size(95, 20)
        Me.DpFechaFin.TabIndex = 5
        'DpFechaIni
        Me.DpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaIni.Location = New System.Drawing.Point(465, 15)
        Me.DpFechaIni.Name = "DpFechaIni"
        Me.DpFechaIni.Size = New System.Drawing.Size(95, 20)
        Me.DpFechaIni.TabIndex = 4
        'CboEstatusConsulta
        Me.CboEstatusConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboEstatusConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstatusConsulta.FormattingEnabled = True
        Me.CboEstatusConsulta.Items.AddRange(New Object() {"TODOS", "CAPTURA", "ACTUALIZAD", "CANCELADO", "SERVICIO", "TERMINADO"})
        Me.CboEstatusConsulta.Location = New System.Drawing.Point(326, 56)
        Me.CboEstatusConsulta.MaxLength = 20
        Me.CboEstatusConsulta.Name = "CboEstatusConsulta"
        Me.CboEstatusConsulta.Size = New System.Drawing.Size(95, 21)
        Me.CboEstatusConsulta.TabIndex = 8
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(218, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 82
        Me.Label6.Text = "Estatus:"
        'cmdRefrescar
        Me.cmdRefrescar.BackColor = System.Drawing.Color.White
        Me.cmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefrescar.Image = CType(resources.GetObject("cmdRefrescar.Image"), System.Drawing.Image)
        Me.cmdRefrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRefrescar.Location = New System.Drawing.Point(663, 60)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(102, 46)
        Me.cmdRefrescar.TabIndex = 9
        Me.cmdRefrescar.Text = "Refrescar"
        Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefrescar.UseVisualStyleBackColor = False
        'Grid
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColActualizar, Me.ColMovimiento, Me.ColEntada_Salida, Me.ColTipoMovto, Me.ColReferencia, Me.ColEstatus, Me.ColFecha, Me.ColConcepto, Me.ColId_Maq, Me.ColTipoMaq, Me.ColMarca, Me.ColModelo, Me.ColSerie, Me.ColFum, Me.ColId_Usuario})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(1007, 277)
        Me.Grid.TabIndex = 1
        'ColActualizar
        Me.ColActualizar.HeaderText = ""
        Me.ColActualizar.Name = "ColActualizar"
        Me.ColActualizar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColActualizar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        'ColMovimiento
        Me.ColMovimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMovimiento.HeaderText = "Movimiento"
        Me.ColMovimiento.Name = "ColMovimiento"
        Me.ColMovimiento.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColMovimiento.Width = 86
        'ColEntada_Salida
        Me.ColEntada_Salida.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColEntada_Salida.HeaderText = "E/S"
        Me.ColEntada_Salida.Name = "ColEntada_Salida"
        Me.ColEntada_Salida.Width = 51
        'ColTipoMovto
        Me.ColTipoMovto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTipoMovto.HeaderText = "Tipo"
        Me.ColTipoMovto.Name = "ColTipoMovto"
        Me.ColTipoMovto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColTipoMovto.Width = 53
        'ColReferencia
        Me.ColReferencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColReferencia.HeaderText = "Referencia"
        Me.ColReferencia.Name = "ColReferencia"
        Me.ColReferencia.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColReferencia.Visible = False
        'ColEstatus
        Me.ColEstatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColEstatus.HeaderText = "Estatus"
        Me.ColEstatus.Name = "ColEstatus"
        Me.ColEstatus.Width = 67
        'ColFecha
        Me.ColFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 62
        'ColConcepto
        Me.ColConcepto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColConcepto.HeaderText = "Concepto"
        Me.ColConcepto.Name = "ColConcepto"
        Me.ColConcepto.Width = 78
        'ColId_Maq
        Me.ColId_Maq.HeaderText = "Id Maquinaria"
        Me.ColId_Maq.Name = "ColId_Maq"
        'ColTipoMaq
        Me.ColTipoMaq.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTipoMaq.HeaderText = "Tipo Maquinaria"
        Me.ColTipoMaq.Name = "ColTipoMaq"
        Me.ColTipoMaq.Width = 99
        'ColMarca
        Me.ColMarca.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMarca.HeaderText = "Marca"
        Me.ColMarca.Name = "ColMarca"
        Me.ColMarca.Width = 62
        'ColModelo
        Me.ColModelo.HeaderText = "Modelo"
        Me.ColModelo.Name = "ColModelo"
        'ColSerie
        Me.ColSerie.HeaderText = "Serie Chasis"
        Me.ColSerie.Name = "ColSerie"
        'ColFum
        Me.ColFum.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFum.HeaderText = "Fum"
        Me.ColFum.Name = "ColFum"
        Me.ColFum.Width = 52
        'ColId_Usuario
        Me.ColId_Usuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_Usuario.HeaderText = "id_Usuario"
        Me.ColId_Usuario.Name = "ColId_Usuario"
        Me.ColId_Usuario.Width = 82
        'TabCaptura
        Me.TabCaptura.Controls.Add(Me.FrameVenta)
        Me.TabCaptura.Location = New System.Drawing.Point(4, 22)
        Me.TabCaptura.Name = "TabCaptura"
        Me.TabCaptura.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCaptura.Size = New System.Drawing.Size(1013, 394)
        Me.TabCaptura.TabIndex = 1
        Me.TabCaptura.Text = "Captura de Informacion"
        Me.TabCaptura.UseVisualStyleBackColor = True
        'FrameVenta
        Me.FrameVenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FrameVenta.Controls.Add(Me.TxtComentarios)
        Me.FrameVenta.Controls.Add(Me.Label15)
        Me.FrameVenta.Controls.Add(Me.TxtNomCliente)
        Me.FrameVenta.Controls.Add(Me.BtnBuscaCliente)
        Me.FrameVenta.Controls.Add(Me.TxtId_Cliente)
        Me.FrameVenta.Controls.Add(Me.gBoxInspeccionMaq)
        Me.FrameVenta.Controls.Add(Me.Label8)
        Me.FrameVenta.Controls.Add(Me.txtMovtoOrigen)
        Me.FrameVenta.Controls.Add(Me.gBoxMaquinaria)
        Me.FrameVenta.Controls.Add(Me.Label21)
        Me.FrameVenta.Controls.Add(Me.CboEntrego)
        Me.FrameVenta.Controls.Add(Me.Label19)
        Me.FrameVenta.Controls.Add(Me.txtAutoriza)
        Me.FrameVenta.Controls.Add(Me.CboTipoMovimiento)
        Me.FrameVenta.Controls.Add(Me.Label29)
        Me.FrameVenta.Controls.Add(Me.CmbE_S)
        Me.FrameVenta.Controls.Add(Me.DpFecha)
        Me.FrameVenta.Controls.Add(Me.Label9)
        Me.FrameVenta.Controls.Add(Me.Label31)
        Me.FrameVenta.Controls.Add(Me.TxtConcepto)
        Me.FrameVenta.Controls.Add(Me.Label36)
        Me.FrameVenta.Controls.Add(Me.txtMovimiento)
        Me.FrameVenta.Controls.Add(Me.Label20)
        Me.FrameVenta.Controls.Add(Me.TxtSolicita)
        Me.FrameVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrameVenta.Location = New System.Drawing.Point(3, 3)
        Me.FrameVenta.Name = "FrameVenta"
        Me.FrameVenta.Size = New System.Drawing.Size(1007, 388)
        Me.FrameVenta.TabIndex = 466
        Me.FrameVenta.TabStop = False
        'TxtComentarios
        Me.TxtComentarios.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtComentarios.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentarios.Location = New System.Drawing.Point(102, 173)
        Me.TxtComentarios.MaxLength = 100
        Me.TxtComentarios.Multiline = True
        Me.TxtComentarios.Name = "TxtComentarios"
        Me.TxtComentarios.Size = New System.Drawing.Size(305, 38)
        Me.TxtComentarios.TabIndex = 603
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(3, 179)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(93, 13)
        Me.Label15.TabIndex = 604
        Me.Label15.Text = "Observaciones:"
        'TxtNomCliente
        Me.TxtNomCliente.BackColor = System.Drawing.Color.White
        Me.TxtNomCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNomCliente.Enabled = False
        Me.TxtNomCliente.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TxtNomCliente.ForeColor = System.Drawing.Color.Teal
        Me.TxtNomCliente.Location = New System.Drawing.Point(180, 7)
        Me.TxtNomCliente.Name = "TxtNomCliente"
        Me.TxtNomCliente.Size = New System.Drawing.Size(340, 21)
        Me.TxtNomCliente.TabIndex = 599
        'BtnBuscaCliente
        Me.BtnBuscaCliente.Image = CType(resources.GetObject("BtnBuscaCliente.Image"), System.Drawing.Image)
        Me.BtnBuscaCliente.Location = New System.Drawing.Point(152, 6)
        Me.BtnBuscaCliente.Name = "BtnBuscaCliente"
        Me.BtnBuscaCliente.Size = New System.Drawing.Size(27, 23)
        Me.BtnBuscaCliente.TabIndex = 601
        Me.BtnBuscaCliente.UseVisualStyleBackColor = True
        'TxtId_Cliente
        Me.TxtId_Cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Cliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Cliente.Location = New System.Drawing.Point(83, 7)
        Me.TxtId_Cliente.Name = "TxtId_Cliente"
        Me.TxtId_Cliente.Size = New System.Drawing.Size(70, 21)
        Me.TxtId_Cliente.TabIndex = 600
        Me.TxtId_Cliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'gBoxInspeccionMaq
        Me.gBoxInspeccionMaq.BackColor = System.Drawing.Color.White
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label24)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtHoras)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtChofer)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtPlacasTransporte)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtTransporte)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label33)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label34)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label35)
        Me.gBoxInspeccionMaq.Controls.Add(Me.rbNinguno)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label3)
        Me.gBoxInspeccionMaq.Controls.Add(Me.rbOtro)
        Me.gBoxInspeccionMaq.Controls.Add(Me.rbCliente)
        Me.gBoxInspeccionMaq.Controls.Add(Me.rbPropio)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtSerieInspeccionMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label65)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtResponsableCheckList)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label63)
        Me.gBoxInspeccionMaq.Controls.Add(Me.dpFechaChekList)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label64)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label62)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtAPais)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtFolioInspeccionMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtAEdo)
        Me.gBoxInspeccionMaq.Controls.Add(Me.btnBuscaFolioInsMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtACiudad)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtADir)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDePais)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeEdo)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeCiudad)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeDir)
        Me.gBoxInspeccionMaq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gBoxInspeccionMaq.Location = New System.Drawing.Point(6, 244)
        Me.gBoxInspeccionMaq.Name = "gBoxInspeccionMaq"
        Me.gBoxInspeccionMaq.Size = New System.Drawing.Size(765, 138)
        Me.gBoxInspeccionMaq.TabIndex = 573
        Me.gBoxInspeccionMaq.TabStop = False
        Me.gBoxInspeccionMaq.Text = "Inspeccion Maquinaria"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(541, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(42, 14)
        Me.Label24.TabIndex = 631
        Me.Label24.Text = "Horas"
        'txtHoras
        Me.txtHoras.Enabled = False
        Me.txtHoras.Location = New System.Drawing.Point(533, 14)
        Me.txtHoras.Name = "txtHoras"
        Me.txtHoras.Size = New System.Drawing.Size(65, 20)
        Me.txtHoras.TabIndex = 630
        Me.txtHoras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtChofer
        Me.txtChofer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtChofer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChofer.Enabled = False
        Me.txtChofer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChofer.ForeColor = System.Drawing.Color.Black
        Me.txtChofer.Location = New System.Drawing.Point(429, 58)
        Me.txtChofer.Name = "txtChofer"
        Me.txtChofer.Size = New System.Drawing.Size(307, 14)
        Me.txtChofer.TabIndex = 629
        Me.txtChofer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtPlacasTransporte
        Me.txtPlacasTransporte.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlacasTransporte.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPlacasTransporte.Enabled = False
        Me.txtPlacasTransporte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlacasTransporte.ForeColor = System.Drawing.Color.Black
        Me.txtPlacasTransporte.Location = New System.Drawing.Point(284, 58)
        Me.txtPlacasTransporte.Name = "txtPlacasTransporte"
        Me.txtPlacasTransporte.Size = New System.Drawing.Size(85, 14)
        Me.txtPlacasTransporte.TabIndex = 624
        Me.txtPlacasTransporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtTransporte
        Me.txtTransporte.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTransporte.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTransporte.Enabled = False
        Me.txtTransporte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransporte.ForeColor = System.Drawing.Color.Black
        Me.txtTransporte.Location = New System.Drawing.Point(50, 60)
        Me.txtTransporte.Name = "txtTransporte"
        Me.txtTransporte.Size = New System.Drawing.Size(180, 14)
        Me.txtTransporte.TabIndex = 623
        Me.txtTransporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(4, 60)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(49, 13)
        Me.Label33.TabIndex = 626
        Me.Label33.Text = "Camion :"
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(247, 60)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 13)
        Me.Label34.TabIndex = 627
        Me.Label34.Text = "Placas     :"
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(376, 57)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(47, 13)
        Me.Label35.TabIndex = 628
        Me.Label35.Text = "Chofer :"
        'rbNinguno
        Me.rbNinguno.AutoSize = True
        Me.rbNinguno.Location = New System.Drawing.Point(340, 37)
        Me.rbNinguno.Name = "rbNinguno"
        Me.rbNinguno.Size = New System.Drawing.Size(72, 17)
        Me.rbNinguno.TabIndex = 622
        Me.rbNinguno.TabStop = True
        Me.rbNinguno.Text = "Ninguno"
        Me.rbNinguno.UseVisualStyleBackColor = True
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 621
        Me.Label3.Text = "Transporte   :"
        'rbOtro
        Me.rbOtro.AutoSize = True
        Me.rbOtro.Location = New System.Drawing.Point(266, 37)
        Me.rbOtro.Name = "rbOtro"
        Me.rbOtro.Size = New System.Drawing.Size(69, 17)
        Me.rbOtro.TabIndex = 620
        Me.rbOtro.TabStop = True
        Me.rbOtro.Text = "Otro ...."
        Me.rbOtro.UseVisualStyleBackColor = True
        'rbCliente
        Me.rbCliente.AutoSize = True
        Me.rbCliente.Location = New System.Drawing.Point(180, 37)
        Me.rbCliente.Name = "rbCliente"
        Me.rbCliente.Size = New System.Drawing.Size(64, 17)
        Me.rbCliente.TabIndex = 619
        Me.rbCliente.TabStop = True
        Me.rbCliente.Text = "Cliente"
        Me.rbCliente.UseVisualStyleBackColor = True
        'rbPropio
        Me.rbPropio.AutoSize = True
        Me.rbPropio.Location = New System.Drawing.Point(101, 37)
        Me.rbPropio.Name = "rbPropio"
        Me.rbPropio.Size = New System.Drawing.Size(61, 17)
        Me.rbPropio.TabIndex = 618
        Me.rbPropio.TabStop = True
        Me.rbPropio.Text = "Propio"
        Me.rbPropio.UseVisualStyleBackColor = True
        'txtSerieInspeccionMaq
        Me.txtSerieInspeccionMaq.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSerieInspeccionMaq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSerieInspeccionMaq.Enabled = False
        Me.txtSerieInspeccionMaq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieInspeccionMaq.ForeColor = System.Drawing.Color.Black
        Me.txtSerieInspeccionMaq.Location = New System.Drawing.Point(24, 17)
        Me.txtSerieInspeccionMaq.Name = "txtSerieInspeccionMaq"
        Me.txtSerieInspeccionMaq.Size = New System.Drawing.Size(45, 14)
        Me.txtSerieInspeccionMaq.TabIndex = 578
        Me.txtSerieInspeccionMaq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label65
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(263, -1)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(151, 13)
        Me.Label65.TabIndex = 577
        Me.Label65.Text = "Responsable Check List   :"
        'txtResponsableCheckList
        Me.txtResponsableCheckList.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtResponsableCheckList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtResponsableCheckList.Enabled = False
        Me.txtResponsableCheckList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponsableCheckList.Location = New System.Drawing.Point(176, 17)
        Me.txtResponsableCheckList.MaxLength = 60
        Me.txtResponsableCheckList.Name = "txtResponsableCheckList"
        Me.txtResponsableCheckList.Size = New System.Drawing.Size(324, 14)
        Me.txtResponsableCheckList.TabIndex = 576
        'Label63
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(372, 78)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(27, 13)
        Me.Label63.TabIndex = 575
        Me.Label63.Text = "A   :"
        'dpFechaChekList
        Me.dpFechaChekList.Enabled = False
        Me.dpFechaChekList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFechaChekList.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechaChekList.Location = New System.Drawing.Point(637, 14)
        Me.dpFechaChekList.Name = "dpFechaChekList"
        Me.dpFechaChekList.Size = New System.Drawing.Size(120, 21)
        Me.dpFechaChekList.TabIndex = 552
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(639, -2)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(116, 13)
        Me.Label64.TabIndex = 553
        Me.Label64.Text = "Fecha Inspeccion   :"
        'Label62
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(8, 81)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(34, 13)
        Me.Label62.TabIndex = 552
        Me.Label62.Text = "De   :"
        'txtAPais
        Me.txtAPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtAPais.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAPais.Enabled = False
        Me.txtAPais.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPais.Location = New System.Drawing.Point(636, 116)
        Me.txtAPais.MaxLength = 60
        Me.txtAPais.Name = "txtAPais"
        Me.txtAPais.Size = New System.Drawing.Size(100, 14)
        Me.txtAPais.TabIndex = 574
        'txtFolioInspeccionMaq
        Me.txtFolioInspeccionMaq.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFolioInspeccionMaq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFolioInspeccionMaq.Enabled = False
        Me.txtFolioInspeccionMaq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolioInspeccionMaq.ForeColor = System.Drawing.Color.Black
        Me.txtFolioInspeccionMaq.Location = New System.Drawing.Point(72, 17)
        Me.txtFolioInspeccionMaq.Name = "txtFolioInspeccionMaq"
        Me.txtFolioInspeccionMaq.Size = New System.Drawing.Size(67, 14)
        Me.txtFolioInspeccionMaq.TabIndex = 379
        Me.txtFolioInspeccionMaq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtAEdo
        Me.txtAEdo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtAEdo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAEdo.Enabled = False
        Me.txtAEdo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAEdo.Location = New System.Drawing.Point(522, 116)
        Me.txtAEdo.MaxLength = 60
        Me.txtAEdo.Name = "txtAEdo"
        Me.txtAEdo.Size = New System.Drawing.Size(110, 14)
        Me.txtAEdo.TabIndex = 573
        'btnBuscaFolioInsMaq
        Me.btnBuscaFolioInsMaq.Image = CType(resources.GetObject("btnBuscaFolioInsMaq.Image"), System.Drawing.Image)
        Me.btnBuscaFolioInsMaq.Location = New System.Drawing.Point(139, 12)
        Me.btnBuscaFolioInsMaq.Name = "btnBuscaFolioInsMaq"
        Me.btnBuscaFolioInsMaq.Size = New System.Drawing.Size(21, 23)
        Me.btnBuscaFolioInsMaq.TabIndex = 380
        Me.btnBuscaFolioInsMaq.UseVisualStyleBackColor = True
        'txtACiudad
        Me.txtACiudad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtACiudad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtACiudad.Enabled = False
        Me.txtACiudad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACiudad.Location = New System.Drawing.Point(375, 116)
        Me.txtACiudad.MaxLength = 60
        Me.txtACiudad.Name = "txtACiudad"
        Me.txtACiudad.Size = New System.Drawing.Size(141, 14)
        Me.txtACiudad.TabIndex = 572
        'txtADir
        Me.txtADir.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtADir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtADir.Enabled = False
        Me.txtADir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADir.Location = New System.Drawing.Point(375, 94)
        Me.txtADir.MaxLength = 100
        Me.txtADir.Multiline = True
        Me.txtADir.Name = "txtADir"
        Me.txtADir.Size = New System.Drawing.Size(361, 18)
        Me.txtADir.TabIndex = 571
        'txtDePais
        Me.txtDePais.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDePais.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDePais.Enabled = False
        Me.txtDePais.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDePais.Location = New System.Drawing.Point(271, 116)
        Me.txtDePais.MaxLength = 60
        Me.txtDePais.Name = "txtDePais"
        Me.txtDePais.Size = New System.Drawing.Size(100, 14)
        Me.txtDePais.TabIndex = 569
        'txtDeEdo
        Me.txtDeEdo.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDeEdo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDeEdo.Enabled = False
        Me.txtDeEdo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeEdo.Location = New System.Drawing.Point(157, 116)
        Me.txtDeEdo.MaxLength = 60
        Me.txtDeEdo.Name = "txtDeEdo"
        Me.txtDeEdo.Size = New System.Drawing.Size(110, 14)
        Me.txtDeEdo.TabIndex = 568
        'txtDeCiudad
        Me.txtDeCiudad.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDeCiudad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDeCiudad.Enabled = False
        Me.txtDeCiudad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeCiudad.Location = New System.Drawing.Point(10, 116)
        Me.txtDeCiudad.MaxLength = 60
        Me.txtDeCiudad.Name = "txtDeCiudad"
        Me.txtDeCiudad.Size = New System.Drawing.Size(141, 14)
        Me.txtDeCiudad.TabIndex = 23
        'txtDeDir
        Me.txtDeDir.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDeDir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDeDir.Enabled = False
        Me.txtDeDir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeDir.Location = New System.Drawing.Point(10, 94)
        Me.txtDeDir.MaxLength = 100
        Me.txtDeDir.Multiline = True
        Me.txtDeDir.Name = "txtDeDir"
        Me.txtDeDir.Size = New System.Drawing.Size(361, 18)
        Me.txtDeDir.TabIndex = 22
        'Label8
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(6, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(63, 17)
        Me.Label8.TabIndex = 602
        Me.Label8.Text = "Cliente :"
        'txtMovtoOrigen
        Me.txtMovtoOrigen.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMovtoOrigen.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovtoOrigen.Location = New System.Drawing.Point(82, 58)
        Me.txtMovtoOrigen.Name = "txtMovtoOrigen"
        Me.txtMovtoOrigen.Size = New System.Drawing.Size(129, 21)
        Me.txtMovtoOrigen.TabIndex = 7
        Me.txtMovtoOrigen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'gBoxMaquinaria
        Me.gBoxMaquinaria.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gBoxMaquinaria.Controls.Add(Me.txtSerieTransmision)
        Me.gBoxMaquinaria.Controls.Add(Me.Label13)
        Me.gBoxMaquinaria.Controls.Add(Me.txtSerieMotor)
        Me.gBoxMaquinaria.Controls.Add(Me.Label12)
        Me.gBoxMaquinaria.Controls.Add(Me.TxtMarca)
        Me.gBoxMaquinaria.Controls.Add(Me.TxtTipoMaquinaria)
        Me.gBoxMaquinaria.Controls.Add(Me.TxtModelo)
        Me.gBoxMaquinaria.Controls.Add(Me.TxtSerie)
        Me.gBoxMaquinaria.Controls.Add(Me.Label16)
        Me.gBoxMaquinaria.Controls.Add(Me.Label7)
        Me.gBoxMaquinaria.Controls.Add(Me.Label10)
        Me.gBoxMaquinaria.Controls.Add(Me.Label11)
        Me.gBoxMaquinaria.Controls.Add(Me.Label17)
        Me.gBoxMaquinaria.Controls.Add(Me.BtnBuscarMaq)
        Me.gBoxMaquinaria.Controls.Add(Me.TxtIdMaquinaria)
        Me.gBoxMaquinaria.Enabled = False
        Me.gBoxMaquinaria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gBoxMaquinaria.Location = New System.Drawing.Point(415, 37)
        Me.gBoxMaquinaria.Name = "gBoxMaquinaria"
        Me.gBoxMaquinaria.Size = New System.Drawing.Size(349, 159)
        Me.gBoxMaquinaria.TabIndex = 468
        Me.gBoxMaquinaria.TabStop = False
        'txtSerieTransmision
        Me.txtSerieTransmision.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSerieTransmision.Enabled = False
        Me.txtSerieTransmision.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieTransmision.ForeColor = System.Drawing.Color.Black
        Me.txtSerieTransmision.Location = New System.Drawing.Point(181, 129)
        Me.txtSerieTransmision.Name = "txtSerieTransmision"
        Me.txtSerieTransmision.Size = New System.Drawing.Size(126, 20)
        Me.txtSerieTransmision.TabIndex = 597
        Me.txtSerieTransmision.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(178, 116)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(119, 13)
        Me.Label13.TabIndex = 598
        Me.Label13.Text = "Serie Transmision  :"
        'txtSerieMotor
        Me.txtSerieMotor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSerieMotor.Enabled = False
        Me.txtSerieMotor.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieMotor.ForeColor = System.Drawing.Color.Black
        Me.txtSerieMotor.Location = New System.Drawing.Point(181, 93)
        Me.txtSerieMotor.Name = "txtSerieMotor"
        Me.txtSerieMotor.Size = New System.Drawing.Size(126, 20)
        Me.txtSerieMotor.TabIndex = 595
        Me.txtSerieMotor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(178, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 13)
        Me.Label12.TabIndex = 596
        Me.Label12.Text = "Serie Motor  :"
        'TxtMarca
        Me.TxtMarca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtMarca.Enabled = False
        Me.TxtMarca.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMarca.ForeColor = System.Drawing.Color.White
        Me.TxtMarca.Location = New System.Drawing.Point(3, 93)
        Me.TxtMarca.Name = "TxtMarca"
        Me.TxtMarca.Size = New System.Drawing.Size(158, 20)
        Me.TxtMarca.TabIndex = 589
        Me.TxtMarca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TxtTipoMaquinaria
        Me.TxtTipoMaquinaria.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtTipoMaquinaria.Enabled = False
        Me.TxtTipoMaquinaria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipoMaquinaria.ForeColor = System.Drawing.Color.White
        Me.TxtTipoMaquinaria.Location = New System.Drawing.Point(4, 58)
        Me.TxtTipoMaquinaria.Name = "TxtTipoMaquinaria"
        Me.TxtTipoMaquinaria.Size = New System.Drawing.Size(158, 21)
        Me.TxtTipoMaquinaria.TabIndex = 590
        Me.TxtTipoMaquinaria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TxtModelo
        Me.TxtModelo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtModelo.Enabled = False
        Me.TxtModelo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModelo.ForeColor = System.Drawing.Color.White
        Me.TxtModelo.Location = New System.Drawing.Point(5, 129)
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.Size = New System.Drawing.Size(158, 21)
        Me.TxtModelo.TabIndex = 588
        Me.TxtModelo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TxtSerie
        Me.TxtSerie.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtSerie.Enabled = False
        Me.TxtSerie.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerie.ForeColor = System.Drawing.Color.Black
        Me.TxtSerie.Location = New System.Drawing.Point(178, 58)
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.Size = New System.Drawing.Size(126, 20)
        Me.TxtSerie.TabIndex = 587
        Me.TxtSerie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(178, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 13)
        Me.Label16.TabIndex = 591
        Me.Label16.Text = "Serie Chasis:"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(-1, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 594
        Me.Label7.Text = "Marca          :"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(2, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 13)
        Me.Label10.TabIndex = 593
        Me.Label10.Text = "Tipo Maquinaria :"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(0, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 13)
        Me.Label11.TabIndex = 592
        Me.Label11.Text = "Modelo        :"
        'Label17
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(2, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(78, 18)
        Me.Label17.TabIndex = 554
        Me.Label17.Text = "Maquinaria :"
        'BtnBuscarMaq
        Me.BtnBuscarMaq.BackColor = System.Drawing.Color.White
        Me.BtnBuscarMaq.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnBuscarMaq.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBuscarMaq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBuscarMaq.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscarMaq.ForeColor = System.Drawing.Color.Black
        Me.BtnBuscarMaq.Image = CType(resources.GetObject("BtnBuscarMaq.Image"), System.Drawing.Image)
        Me.BtnBuscarMaq.Location = New System.Drawing.Point(76, 20)
        Me.BtnBuscarMaq.Name = "BtnBuscarMaq"
        Me.BtnBuscarMaq.Size = New System.Drawing.Size(27, 21)
        Me.BtnBuscarMaq.TabIndex = 20
        Me.BtnBuscarMaq.Text = " Articulo (Enter)"
        Me.BtnBuscarMaq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBuscarMaq.UseVisualStyleBackColor = False
        'TxtIdMaquinaria
        Me.TxtIdMaquinaria.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIdMaquinaria.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdMaquinaria.Location = New System.Drawing.Point(6, 21)
        Me.TxtIdMaquinaria.Name = "TxtIdMaquinaria"
        Me.TxtIdMaquinaria.Size = New System.Drawing.Size(67, 21)
        Me.TxtIdMaquinaria.TabIndex = 19
        Me.TxtIdMaquinaria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(4, 220)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 13)
        Me.Label21.TabIndex = 561
        Me.Label21.Text = "Entrego      :"
        'CboEntrego
        Me.CboEntrego.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboEntrego.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEntrego.FormattingEnabled = True
        Me.CboEntrego.Location = New System.Drawing.Point(82, 217)
        Me.CboEntrego.Name = "CboEntrego"
        Me.CboEntrego.Size = New System.Drawing.Size(325, 21)
        Me.CboEntrego.TabIndex = 12
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(4, 110)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(73, 13)
        Me.Label19.TabIndex = 557
        Me.Label19.Text = "Autoriza     :"
        'txtAutoriza
        Me.txtAutoriza.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAutoriza.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAutoriza.Location = New System.Drawing.Point(82, 107)
        Me.txtAutoriza.Name = "txtAutoriza"
        Me.txtAutoriza.Size = New System.Drawing.Size(325, 21)
        Me.txtAutoriza.TabIndex = 3
        Me.txtAutoriza.TabStop = False
        'CboTipoMovimiento
        Me.CboTipoMovimiento.BackColor = System.Drawing.Color.White
        Me.CboTipoMovimiento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoMovimiento.FormattingEnabled = True
        Me.CboTipoMovimiento.Location = New System.Drawing.Point(173, 35)
        Me.CboTipoMovimiento.MaxLength = 4
        Me.CboTipoMovimiento.Name = "CboTipoMovimiento"
        Me.CboTipoMovimiento.Size = New System.Drawing.Size(204, 21)
        Me.CboTipoMovimiento.TabIndex = 6
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(1, 64)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(77, 13)
        Me.Label29.TabIndex = 555
        Me.Label29.Text = "Referencia  :"
        'CmbE_S
        Me.CmbE_S.BackColor = System.Drawing.Color.White
        Me.CmbE_S.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbE_S.FormattingEnabled = True
        Me.CmbE_S.Items.AddRange(New Object() {"ENTRADA", "SALIDA"})
        Me.CmbE_S.Location = New System.Drawing.Point(82, 35)
        Me.CmbE_S.MaxLength = 4
        Me.CmbE_S.Name = "CmbE_S"
        Me.CmbE_S.Size = New System.Drawing.Size(87, 21)
        Me.CmbE_S.TabIndex = 5
        Me.CmbE_S.Text = "ENTRADA"
        'DpFecha
        Me.DpFecha.CalendarMonthBackground = System.Drawing.Color.White
        Me.DpFecha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(639, 10)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(120, 21)
        Me.DpFecha.TabIndex = 15
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(589, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "Fecha "
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(4, 41)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(37, 13)
        Me.Label31.TabIndex = 495
        Me.Label31.Text = "Tipo :"
        'TxtConcepto
        Me.TxtConcepto.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtConcepto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConcepto.Location = New System.Drawing.Point(82, 131)
        Me.TxtConcepto.MaxLength = 100
        Me.TxtConcepto.Multiline = True
        Me.TxtConcepto.Name = "TxtConcepto"
        Me.TxtConcepto.Size = New System.Drawing.Size(325, 38)
        Me.TxtConcepto.TabIndex = 4
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(3, 135)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(75, 13)
        Me.Label36.TabIndex = 539
        Me.Label36.Text = "Concepto    :"
        'txtMovimiento
        Me.txtMovimiento.BackColor = System.Drawing.Color.White
        Me.txtMovimiento.Enabled = False
        Me.txtMovimiento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovimiento.Location = New System.Drawing.Point(879, 8)
        Me.txtMovimiento.Name = "txtMovimiento"
        Me.txtMovimiento.ReadOnly = True
        Me.txtMovimiento.Size = New System.Drawing.Size(118, 21)
        Me.txtMovimiento.TabIndex = 529
        Me.txtMovimiento.TabStop = False
        Me.txtMovimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMovimiento.Visible = False
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(3, 86)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(75, 13)
        Me.Label20.TabIndex = 479
        Me.Label20.Text = "Solicita        :"
        'TxtSolicita
        Me.TxtSolicita.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSolicita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSolicita.Location = New System.Drawing.Point(82, 84)
        Me.TxtSolicita.Name = "TxtSolicita"
        Me.TxtSolicita.Size = New System.Drawing.Size(325, 21)
        Me.TxtSolicita.TabIndex = 2
        Me.TxtSolicita.TabStop = False
        'FrmMovimientosMaquinaria
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1021, 469)
        Me.Controls.Add(Me.SSTab)
        Me.Controls.Add(Me.FrameAcciones)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMovimientosMaquinaria"
        Me.Text = "Movimientos de Maquinaria Propia"
        Me.FrameAcciones.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.TabConsulta.ResumeLayout(False)
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCaptura.ResumeLayout(False)
        Me.FrameVenta.ResumeLayout(False)
        Me.FrameVenta.PerformLayout()
        Me.gBoxInspeccionMaq.ResumeLayout(False)
        Me.gBoxInspeccionMaq.PerformLayout()
        Me.gBoxMaquinaria.ResumeLayout(False)
        Me.gBoxMaquinaria.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
