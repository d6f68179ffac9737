Partial Class frmInvFisicos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvFisicos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.cmdEnviarEmailContactos = New System.Windows.Forms.Button()
        Me.cmdEnviarEmailVendedor = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.cmdConsultar = New System.Windows.Forms.Button()
        Me.cmdModificar = New System.Windows.Forms.Button()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabConsulta = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColAccion = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEjercicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFechaApertura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFechaCierre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColResponsable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotalCostoSistema = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotalCostoFisico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNumArticulos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboMesConsulta = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboEjercicioConsulta = New System.Windows.Forms.ComboBox()
        Me.CmdReporteDetallado = New System.Windows.Forms.Button()
        Me.BtnExportarAExcel = New System.Windows.Forms.Button()
        Me.CboSucursalConsulta = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CboResponsableConsulta = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.TabCaptura = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GridArti = New System.Windows.Forms.DataGridView()
        Me.FrameVenta = New System.Windows.Forms.GroupBox()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.BtnBuscatxt = New System.Windows.Forms.Button()
        Me.txtRutatxt = New System.Windows.Forms.TextBox()
        Me.BtnCargaTxt = New System.Windows.Forms.Button()
        Me.lblEtiqueta = New System.Windows.Forms.Label()
        Me.dpFechaCierre = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboMes = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboEjercicio = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CboResponsable = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cboSucursal = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtMovimiento = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtCostoTotalDiferencia = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtCostoTotalFisico = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TxtCostoTotalSistema = New System.Windows.Forms.TextBox()
        Me.DpFechaApertura = New System.Windows.Forms.DateTimePicker()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtTotRenglones = New System.Windows.Forms.TextBox()
        Me.TxtTotArticulos = New System.Windows.Forms.TextBox()
        Me.txtCodigoSDK = New System.Windows.Forms.TextBox()
        Me.CboFamiliaConsulta = New System.Windows.Forms.ComboBox()
        Me.CboDeptoConsulta = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboDivisionConsulta = New System.Windows.Forms.ComboBox()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TxtEjercicio = New System.Windows.Forms.TextBox()
        Me.TxtMes = New System.Windows.Forms.TextBox()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExistenciaSistema = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExistenciaFisica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExistenciaActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoPromedio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoTotalSistema = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoTotalFisico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AjusteEntradas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AjusteSalidas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Arancel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MovimientoDet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameAcciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabConsulta.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.TabCaptura.SuspendLayout()
        CType(Me.GridArti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameVenta.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrameAcciones
        '
        Me.FrameAcciones.Controls.Add(Me.cmdEnviarEmailContactos)
        Me.FrameAcciones.Controls.Add(Me.cmdEnviarEmailVendedor)
        Me.FrameAcciones.Controls.Add(Me.CmdSalir)
        Me.FrameAcciones.Controls.Add(Me.CmdCancela)
        Me.FrameAcciones.Controls.Add(Me.CmdAceptar)
        Me.FrameAcciones.Controls.Add(Me.cmdEliminar)
        Me.FrameAcciones.Controls.Add(Me.cmdConsultar)
        Me.FrameAcciones.Controls.Add(Me.cmdModificar)
        Me.FrameAcciones.Controls.Add(Me.cmdNuevo)
        Me.FrameAcciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameAcciones.Location = New System.Drawing.Point(0, 468)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(1018, 70)
        Me.FrameAcciones.TabIndex = 13
        Me.FrameAcciones.TabStop = False
        '
        'cmdEnviarEmailContactos
        '
        Me.cmdEnviarEmailContactos.BackColor = System.Drawing.Color.White
        Me.cmdEnviarEmailContactos.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEnviarEmailContactos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdEnviarEmailContactos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEnviarEmailContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnviarEmailContactos.Image = CType(resources.GetObject("cmdEnviarEmailContactos.Image"), System.Drawing.Image)
        Me.cmdEnviarEmailContactos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEnviarEmailContactos.Location = New System.Drawing.Point(447, 11)
        Me.cmdEnviarEmailContactos.Name = "cmdEnviarEmailContactos"
        Me.cmdEnviarEmailContactos.Size = New System.Drawing.Size(112, 45)
        Me.cmdEnviarEmailContactos.TabIndex = 556
        Me.cmdEnviarEmailContactos.Text = "Email a Contactos"
        Me.cmdEnviarEmailContactos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEnviarEmailContactos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdEnviarEmailContactos.UseVisualStyleBackColor = False
        '
        'cmdEnviarEmailVendedor
        '
        Me.cmdEnviarEmailVendedor.BackColor = System.Drawing.Color.White
        Me.cmdEnviarEmailVendedor.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEnviarEmailVendedor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdEnviarEmailVendedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEnviarEmailVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnviarEmailVendedor.Image = CType(resources.GetObject("cmdEnviarEmailVendedor.Image"), System.Drawing.Image)
        Me.cmdEnviarEmailVendedor.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEnviarEmailVendedor.Location = New System.Drawing.Point(565, 11)
        Me.cmdEnviarEmailVendedor.Name = "cmdEnviarEmailVendedor"
        Me.cmdEnviarEmailVendedor.Size = New System.Drawing.Size(112, 45)
        Me.cmdEnviarEmailVendedor.TabIndex = 555
        Me.cmdEnviarEmailVendedor.Text = "Email a Vendedor"
        Me.cmdEnviarEmailVendedor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEnviarEmailVendedor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdEnviarEmailVendedor.UseVisualStyleBackColor = False
        '
        'CmdSalir
        '
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.ForeColor = System.Drawing.Color.Black
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalir.Location = New System.Drawing.Point(918, 11)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(90, 45)
        Me.CmdSalir.TabIndex = 52
        Me.CmdSalir.Text = "Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'CmdCancela
        '
        Me.CmdCancela.BackColor = System.Drawing.Color.White
        Me.CmdCancela.Enabled = False
        Me.CmdCancela.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdCancela.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancela.ForeColor = System.Drawing.Color.Black
        Me.CmdCancela.Image = CType(resources.GetObject("CmdCancela.Image"), System.Drawing.Image)
        Me.CmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdCancela.Location = New System.Drawing.Point(774, 11)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(95, 45)
        Me.CmdCancela.TabIndex = 554
        Me.CmdCancela.Text = "Cancelar"
        Me.CmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdCancela.UseVisualStyleBackColor = False
        '
        'CmdAceptar
        '
        Me.CmdAceptar.BackColor = System.Drawing.Color.White
        Me.CmdAceptar.Enabled = False
        Me.CmdAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdAceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAceptar.ForeColor = System.Drawing.Color.Black
        Me.CmdAceptar.Image = CType(resources.GetObject("CmdAceptar.Image"), System.Drawing.Image)
        Me.CmdAceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdAceptar.Location = New System.Drawing.Point(681, 11)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(90, 45)
        Me.CmdAceptar.TabIndex = 553
        Me.CmdAceptar.Text = "Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'cmdEliminar
        '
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
        '
        'cmdConsultar
        '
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
        '
        'cmdModificar
        '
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
        '
        'cmdNuevo
        '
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
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Controls.Add(Me.TabCaptura)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1018, 467)
        Me.SSTab.TabIndex = 0
        '
        'TabConsulta
        '
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Controls.Add(Me.FrameConsultas)
        Me.TabConsulta.Location = New System.Drawing.Point(4, 22)
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConsulta.Size = New System.Drawing.Size(1010, 441)
        Me.TabConsulta.TabIndex = 0
        Me.TabConsulta.Text = "Consulta de Informacion"
        Me.TabConsulta.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColAccion, Me.ColMovimiento, Me.DataGridViewTextBoxColumn1, Me.ColEjercicio, Me.ColPeriodo, Me.ColEstatus, Me.ColFechaApertura, Me.ColFechaCierre, Me.ColResponsable, Me.ColTotalCostoSistema, Me.ColTotalCostoFisico, Me.ColNumArticulos, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(1004, 337)
        Me.Grid.TabIndex = 563
        '
        'ColAccion
        '
        Me.ColAccion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColAccion.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColAccion.Frozen = True
        Me.ColAccion.HeaderText = ""
        Me.ColAccion.Name = "ColAccion"
        Me.ColAccion.Width = 5
        '
        'ColMovimiento
        '
        Me.ColMovimiento.HeaderText = "Movimiento"
        Me.ColMovimiento.Name = "ColMovimiento"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.HeaderText = "Sucursal"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 73
        '
        'ColEjercicio
        '
        Me.ColEjercicio.HeaderText = "Ejercicio"
        Me.ColEjercicio.Name = "ColEjercicio"
        '
        'ColPeriodo
        '
        Me.ColPeriodo.HeaderText = "Periodo"
        Me.ColPeriodo.Name = "ColPeriodo"
        '
        'ColEstatus
        '
        Me.ColEstatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColEstatus.HeaderText = "Estatus"
        Me.ColEstatus.Name = "ColEstatus"
        Me.ColEstatus.Width = 67
        '
        'ColFechaApertura
        '
        Me.ColFechaApertura.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFechaApertura.HeaderText = "Fecha Apertura"
        Me.ColFechaApertura.Name = "ColFechaApertura"
        Me.ColFechaApertura.Width = 96
        '
        'ColFechaCierre
        '
        Me.ColFechaCierre.HeaderText = "Fecha Cierre"
        Me.ColFechaCierre.Name = "ColFechaCierre"
        '
        'ColResponsable
        '
        Me.ColResponsable.HeaderText = "Responsable"
        Me.ColResponsable.Name = "ColResponsable"
        '
        'ColTotalCostoSistema
        '
        Me.ColTotalCostoSistema.HeaderText = "Costo Total Sistema"
        Me.ColTotalCostoSistema.Name = "ColTotalCostoSistema"
        '
        'ColTotalCostoFisico
        '
        Me.ColTotalCostoFisico.HeaderText = "Costo Total Fisico"
        Me.ColTotalCostoFisico.Name = "ColTotalCostoFisico"
        '
        'ColNumArticulos
        '
        Me.ColNumArticulos.HeaderText = "Num Articulos"
        Me.ColNumArticulos.Name = "ColNumArticulos"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fum"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 52
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.HeaderText = "id_Usuario"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 82
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Controls.Add(Me.Label1)
        Me.FrameConsultas.Controls.Add(Me.CboMesConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.CboEjercicioConsulta)
        Me.FrameConsultas.Controls.Add(Me.CmdReporteDetallado)
        Me.FrameConsultas.Controls.Add(Me.BtnExportarAExcel)
        Me.FrameConsultas.Controls.Add(Me.CboSucursalConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label47)
        Me.FrameConsultas.Controls.Add(Me.CboResponsableConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label2)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Controls.Add(Me.cmdRefrescar)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 337)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameConsultas.Size = New System.Drawing.Size(1004, 101)
        Me.FrameConsultas.TabIndex = 2
        Me.FrameConsultas.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(502, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 569
        Me.Label1.Text = "Mes"
        '
        'CboMesConsulta
        '
        Me.CboMesConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboMesConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMesConsulta.FormattingEnabled = True
        Me.CboMesConsulta.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.CboMesConsulta.Location = New System.Drawing.Point(502, 31)
        Me.CboMesConsulta.Name = "CboMesConsulta"
        Me.CboMesConsulta.Size = New System.Drawing.Size(50, 21)
        Me.CboMesConsulta.TabIndex = 567
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(434, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 568
        Me.Label4.Text = "Ejercicio"
        '
        'CboEjercicioConsulta
        '
        Me.CboEjercicioConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboEjercicioConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEjercicioConsulta.FormattingEnabled = True
        Me.CboEjercicioConsulta.Location = New System.Drawing.Point(424, 31)
        Me.CboEjercicioConsulta.MaxLength = 4
        Me.CboEjercicioConsulta.Name = "CboEjercicioConsulta"
        Me.CboEjercicioConsulta.Size = New System.Drawing.Size(76, 21)
        Me.CboEjercicioConsulta.TabIndex = 566
        '
        'CmdReporteDetallado
        '
        Me.CmdReporteDetallado.BackColor = System.Drawing.Color.White
        Me.CmdReporteDetallado.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdReporteDetallado.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdReporteDetallado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReporteDetallado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdReporteDetallado.Image = CType(resources.GetObject("CmdReporteDetallado.Image"), System.Drawing.Image)
        Me.CmdReporteDetallado.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdReporteDetallado.Location = New System.Drawing.Point(842, 31)
        Me.CmdReporteDetallado.Name = "CmdReporteDetallado"
        Me.CmdReporteDetallado.Size = New System.Drawing.Size(120, 45)
        Me.CmdReporteDetallado.TabIndex = 561
        Me.CmdReporteDetallado.Text = "Rep Detallado"
        Me.CmdReporteDetallado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CmdReporteDetallado.UseVisualStyleBackColor = False
        '
        'BtnExportarAExcel
        '
        Me.BtnExportarAExcel.BackColor = System.Drawing.Color.White
        Me.BtnExportarAExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnExportarAExcel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnExportarAExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExportarAExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExportarAExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExportarAExcel.Image = CType(resources.GetObject("BtnExportarAExcel.Image"), System.Drawing.Image)
        Me.BtnExportarAExcel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExportarAExcel.Location = New System.Drawing.Point(745, 31)
        Me.BtnExportarAExcel.Name = "BtnExportarAExcel"
        Me.BtnExportarAExcel.Size = New System.Drawing.Size(91, 45)
        Me.BtnExportarAExcel.TabIndex = 11
        Me.BtnExportarAExcel.Text = "&Exportar Excel"
        Me.BtnExportarAExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExportarAExcel.UseVisualStyleBackColor = False
        '
        'CboSucursalConsulta
        '
        Me.CboSucursalConsulta.BackColor = System.Drawing.Color.White
        Me.CboSucursalConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSucursalConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSucursalConsulta.FormattingEnabled = True
        Me.CboSucursalConsulta.Items.AddRange(New Object() {"TODAS"})
        Me.CboSucursalConsulta.Location = New System.Drawing.Point(67, 9)
        Me.CboSucursalConsulta.Name = "CboSucursalConsulta"
        Me.CboSucursalConsulta.Size = New System.Drawing.Size(187, 21)
        Me.CboSucursalConsulta.TabIndex = 551
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(7, 12)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(54, 13)
        Me.Label47.TabIndex = 552
        Me.Label47.Text = "Sucursal :"
        '
        'CboResponsableConsulta
        '
        Me.CboResponsableConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboResponsableConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboResponsableConsulta.FormattingEnabled = True
        Me.CboResponsableConsulta.Location = New System.Drawing.Point(81, 36)
        Me.CboResponsableConsulta.MaxLength = 20
        Me.CboResponsableConsulta.Name = "CboResponsableConsulta"
        Me.CboResponsableConsulta.Size = New System.Drawing.Size(327, 21)
        Me.CboResponsableConsulta.TabIndex = 459
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 458
        Me.Label2.Text = "Responsable :"
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(508, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(493, 10)
        Me.Barra.TabIndex = 3
        '
        'cmdRefrescar
        '
        Me.cmdRefrescar.BackColor = System.Drawing.Color.White
        Me.cmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefrescar.Image = CType(resources.GetObject("cmdRefrescar.Image"), System.Drawing.Image)
        Me.cmdRefrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRefrescar.Location = New System.Drawing.Point(655, 31)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(84, 45)
        Me.cmdRefrescar.TabIndex = 9
        Me.cmdRefrescar.Text = "Refrescar"
        Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefrescar.UseVisualStyleBackColor = False
        '
        'TabCaptura
        '
        Me.TabCaptura.Controls.Add(Me.Label10)
        Me.TabCaptura.Controls.Add(Me.GridArti)
        Me.TabCaptura.Controls.Add(Me.FrameVenta)
        Me.TabCaptura.Controls.Add(Me.txtCodigoSDK)
        Me.TabCaptura.Controls.Add(Me.CboFamiliaConsulta)
        Me.TabCaptura.Controls.Add(Me.CboDeptoConsulta)
        Me.TabCaptura.Controls.Add(Me.Label14)
        Me.TabCaptura.Controls.Add(Me.Label8)
        Me.TabCaptura.Controls.Add(Me.Label7)
        Me.TabCaptura.Controls.Add(Me.CboDivisionConsulta)
        Me.TabCaptura.Location = New System.Drawing.Point(4, 22)
        Me.TabCaptura.Name = "TabCaptura"
        Me.TabCaptura.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCaptura.Size = New System.Drawing.Size(1010, 441)
        Me.TabCaptura.TabIndex = 1
        Me.TabCaptura.Text = "Captura de Informacion"
        Me.TabCaptura.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(27, 183)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 477
        Me.Label10.Text = "SDK :"
        '
        'GridArti
        '
        Me.GridArti.AllowUserToAddRows = False
        Me.GridArti.AllowUserToDeleteRows = False
        Me.GridArti.BackgroundColor = System.Drawing.Color.White
        Me.GridArti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridArti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Articulo, Me.Descripcion, Me.ExistenciaSistema, Me.ExistenciaFisica, Me.Diferencia, Me.ExistenciaActual, Me.ColCostoPromedio, Me.ColCostoTotalSistema, Me.ColCostoTotalFisico, Me.AjusteEntradas, Me.AjusteSalidas, Me.Arancel, Me.MovimientoDet})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridArti.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridArti.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridArti.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.GridArti.Location = New System.Drawing.Point(3, 205)
        Me.GridArti.Name = "GridArti"
        Me.GridArti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridArti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.GridArti.Size = New System.Drawing.Size(1004, 233)
        Me.GridArti.StandardTab = True
        Me.GridArti.TabIndex = 469
        '
        'FrameVenta
        '
        Me.FrameVenta.Controls.Add(Me.TxtMes)
        Me.FrameVenta.Controls.Add(Me.TxtEjercicio)
        Me.FrameVenta.Controls.Add(Me.btnFiltrar)
        Me.FrameVenta.Controls.Add(Me.BtnBuscatxt)
        Me.FrameVenta.Controls.Add(Me.txtRutatxt)
        Me.FrameVenta.Controls.Add(Me.BtnCargaTxt)
        Me.FrameVenta.Controls.Add(Me.lblEtiqueta)
        Me.FrameVenta.Controls.Add(Me.dpFechaCierre)
        Me.FrameVenta.Controls.Add(Me.Label6)
        Me.FrameVenta.Controls.Add(Me.Label3)
        Me.FrameVenta.Controls.Add(Me.CboMes)
        Me.FrameVenta.Controls.Add(Me.Label5)
        Me.FrameVenta.Controls.Add(Me.CboEjercicio)
        Me.FrameVenta.Controls.Add(Me.Label39)
        Me.FrameVenta.Controls.Add(Me.CboResponsable)
        Me.FrameVenta.Controls.Add(Me.Label37)
        Me.FrameVenta.Controls.Add(Me.cboSucursal)
        Me.FrameVenta.Controls.Add(Me.Label27)
        Me.FrameVenta.Controls.Add(Me.txtMovimiento)
        Me.FrameVenta.Controls.Add(Me.Label43)
        Me.FrameVenta.Controls.Add(Me.txtCostoTotalDiferencia)
        Me.FrameVenta.Controls.Add(Me.Label44)
        Me.FrameVenta.Controls.Add(Me.txtCostoTotalFisico)
        Me.FrameVenta.Controls.Add(Me.Label45)
        Me.FrameVenta.Controls.Add(Me.TxtCostoTotalSistema)
        Me.FrameVenta.Controls.Add(Me.DpFechaApertura)
        Me.FrameVenta.Controls.Add(Me.Label46)
        Me.FrameVenta.Controls.Add(Me.Label9)
        Me.FrameVenta.Controls.Add(Me.TxtTotRenglones)
        Me.FrameVenta.Controls.Add(Me.TxtTotArticulos)
        Me.FrameVenta.Dock = System.Windows.Forms.DockStyle.Top
        Me.FrameVenta.Location = New System.Drawing.Point(3, 3)
        Me.FrameVenta.Name = "FrameVenta"
        Me.FrameVenta.Size = New System.Drawing.Size(1004, 175)
        Me.FrameVenta.TabIndex = 466
        Me.FrameVenta.TabStop = False
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.DarkCyan
        Me.btnFiltrar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnFiltrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFiltrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiltrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.ForeColor = System.Drawing.Color.White
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFiltrar.Location = New System.Drawing.Point(519, 106)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(73, 27)
        Me.btnFiltrar.TabIndex = 478
        Me.btnFiltrar.Text = "Filtrar...."
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnFiltrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'BtnBuscatxt
        '
        Me.BtnBuscatxt.Image = CType(resources.GetObject("BtnBuscatxt.Image"), System.Drawing.Image)
        Me.BtnBuscatxt.Location = New System.Drawing.Point(356, 112)
        Me.BtnBuscatxt.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnBuscatxt.Name = "BtnBuscatxt"
        Me.BtnBuscatxt.Size = New System.Drawing.Size(20, 23)
        Me.BtnBuscatxt.TabIndex = 574
        Me.BtnBuscatxt.UseVisualStyleBackColor = True
        Me.BtnBuscatxt.Visible = False
        '
        'txtRutatxt
        '
        Me.txtRutatxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRutatxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRutatxt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutatxt.Location = New System.Drawing.Point(8, 112)
        Me.txtRutatxt.MaxLength = 20
        Me.txtRutatxt.Name = "txtRutatxt"
        Me.txtRutatxt.Size = New System.Drawing.Size(344, 21)
        Me.txtRutatxt.TabIndex = 573
        Me.txtRutatxt.Visible = False
        '
        'BtnCargaTxt
        '
        Me.BtnCargaTxt.BackColor = System.Drawing.Color.DarkCyan
        Me.BtnCargaTxt.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnCargaTxt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCargaTxt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCargaTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCargaTxt.ForeColor = System.Drawing.Color.White
        Me.BtnCargaTxt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnCargaTxt.Location = New System.Drawing.Point(431, 106)
        Me.BtnCargaTxt.Name = "BtnCargaTxt"
        Me.BtnCargaTxt.Size = New System.Drawing.Size(73, 27)
        Me.BtnCargaTxt.TabIndex = 479
        Me.BtnCargaTxt.Text = "Carga txt"
        Me.BtnCargaTxt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCargaTxt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnCargaTxt.UseVisualStyleBackColor = False
        Me.BtnCargaTxt.Visible = False
        '
        'lblEtiqueta
        '
        Me.lblEtiqueta.AutoSize = True
        Me.lblEtiqueta.BackColor = System.Drawing.Color.Transparent
        Me.lblEtiqueta.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEtiqueta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEtiqueta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEtiqueta.Location = New System.Drawing.Point(4, 81)
        Me.lblEtiqueta.Name = "lblEtiqueta"
        Me.lblEtiqueta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEtiqueta.Size = New System.Drawing.Size(195, 13)
        Me.lblEtiqueta.TabIndex = 572
        Me.lblEtiqueta.Text = "Conteo de Inventario Fisico en Proceso"
        '
        'dpFechaCierre
        '
        Me.dpFechaCierre.Enabled = False
        Me.dpFechaCierre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFechaCierre.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechaCierre.Location = New System.Drawing.Point(605, 34)
        Me.dpFechaCierre.Name = "dpFechaCierre"
        Me.dpFechaCierre.Size = New System.Drawing.Size(120, 21)
        Me.dpFechaCierre.TabIndex = 570
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(510, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(68, 13)
        Me.Label6.TabIndex = 571
        Me.Label6.Text = "Fecha Cierre"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(353, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 569
        Me.Label3.Text = "Mes"
        '
        'CboMes
        '
        Me.CboMes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMes.FormattingEnabled = True
        Me.CboMes.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.CboMes.Location = New System.Drawing.Point(381, 13)
        Me.CboMes.Name = "CboMes"
        Me.CboMes.Size = New System.Drawing.Size(50, 21)
        Me.CboMes.TabIndex = 567
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(210, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 568
        Me.Label5.Text = "Ejercicio"
        '
        'CboEjercicio
        '
        Me.CboEjercicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboEjercicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEjercicio.FormattingEnabled = True
        Me.CboEjercicio.Location = New System.Drawing.Point(262, 14)
        Me.CboEjercicio.MaxLength = 4
        Me.CboEjercicio.Name = "CboEjercicio"
        Me.CboEjercicio.Size = New System.Drawing.Size(85, 21)
        Me.CboEjercicio.TabIndex = 566
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(4, 48)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(81, 13)
        Me.Label39.TabIndex = 546
        Me.Label39.Text = "Responsable   :"
        '
        'CboResponsable
        '
        Me.CboResponsable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboResponsable.FormattingEnabled = True
        Me.CboResponsable.Items.AddRange(New Object() {"Pesos", "Dolares"})
        Me.CboResponsable.Location = New System.Drawing.Point(92, 44)
        Me.CboResponsable.MaxLength = 4
        Me.CboResponsable.Name = "CboResponsable"
        Me.CboResponsable.Size = New System.Drawing.Size(339, 21)
        Me.CboResponsable.TabIndex = 9
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(616, 86)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(57, 13)
        Me.Label37.TabIndex = 540
        Me.Label37.Text = "Renglones"
        '
        'cboSucursal
        '
        Me.cboSucursal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSucursal.FormattingEnabled = True
        Me.cboSucursal.Location = New System.Drawing.Point(94, 12)
        Me.cboSucursal.MaxLength = 4
        Me.cboSucursal.Name = "cboSucursal"
        Me.cboSucursal.Size = New System.Drawing.Size(110, 21)
        Me.cboSucursal.TabIndex = 10
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(3, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(87, 13)
        Me.Label27.TabIndex = 534
        Me.Label27.Text = "Sucursal            :"
        '
        'txtMovimiento
        '
        Me.txtMovimiento.BackColor = System.Drawing.Color.White
        Me.txtMovimiento.Enabled = False
        Me.txtMovimiento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovimiento.Location = New System.Drawing.Point(880, 9)
        Me.txtMovimiento.Name = "txtMovimiento"
        Me.txtMovimiento.ReadOnly = True
        Me.txtMovimiento.Size = New System.Drawing.Size(118, 21)
        Me.txtMovimiento.TabIndex = 529
        Me.txtMovimiento.TabStop = False
        Me.txtMovimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(745, 82)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(122, 13)
        Me.Label43.TabIndex = 103
        Me.Label43.Text = "$ Costo Total Diferencia"
        '
        'txtCostoTotalDiferencia
        '
        Me.txtCostoTotalDiferencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCostoTotalDiferencia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostoTotalDiferencia.Location = New System.Drawing.Point(878, 80)
        Me.txtCostoTotalDiferencia.Name = "txtCostoTotalDiferencia"
        Me.txtCostoTotalDiferencia.ReadOnly = True
        Me.txtCostoTotalDiferencia.Size = New System.Drawing.Size(123, 21)
        Me.txtCostoTotalDiferencia.TabIndex = 31
        Me.txtCostoTotalDiferencia.TabStop = False
        Me.txtCostoTotalDiferencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(745, 62)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(100, 13)
        Me.Label44.TabIndex = 101
        Me.Label44.Text = "$ Costo Total Fisico"
        '
        'txtCostoTotalFisico
        '
        Me.txtCostoTotalFisico.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCostoTotalFisico.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostoTotalFisico.Location = New System.Drawing.Point(878, 58)
        Me.txtCostoTotalFisico.Name = "txtCostoTotalFisico"
        Me.txtCostoTotalFisico.ReadOnly = True
        Me.txtCostoTotalFisico.Size = New System.Drawing.Size(123, 21)
        Me.txtCostoTotalFisico.TabIndex = 30
        Me.txtCostoTotalFisico.TabStop = False
        Me.txtCostoTotalFisico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(745, 42)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(111, 13)
        Me.Label45.TabIndex = 99
        Me.Label45.Text = "$ Costo Total Sistema"
        '
        'TxtCostoTotalSistema
        '
        Me.TxtCostoTotalSistema.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCostoTotalSistema.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCostoTotalSistema.Location = New System.Drawing.Point(878, 35)
        Me.TxtCostoTotalSistema.Name = "TxtCostoTotalSistema"
        Me.TxtCostoTotalSistema.ReadOnly = True
        Me.TxtCostoTotalSistema.Size = New System.Drawing.Size(123, 21)
        Me.TxtCostoTotalSistema.TabIndex = 29
        Me.TxtCostoTotalSistema.TabStop = False
        Me.TxtCostoTotalSistema.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DpFechaApertura
        '
        Me.DpFechaApertura.Enabled = False
        Me.DpFechaApertura.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFechaApertura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaApertura.Location = New System.Drawing.Point(605, 9)
        Me.DpFechaApertura.Name = "DpFechaApertura"
        Me.DpFechaApertura.Size = New System.Drawing.Size(120, 21)
        Me.DpFechaApertura.TabIndex = 15
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(500, 85)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(48, 13)
        Me.Label46.TabIndex = 97
        Me.Label46.Text = "Articulos"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(510, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "Fecha Apertura"
        '
        'TxtTotRenglones
        '
        Me.TxtTotRenglones.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotRenglones.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotRenglones.Location = New System.Drawing.Point(674, 80)
        Me.TxtTotRenglones.Name = "TxtTotRenglones"
        Me.TxtTotRenglones.ReadOnly = True
        Me.TxtTotRenglones.Size = New System.Drawing.Size(50, 21)
        Me.TxtTotRenglones.TabIndex = 27
        Me.TxtTotRenglones.TabStop = False
        Me.TxtTotRenglones.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTotArticulos
        '
        Me.TxtTotArticulos.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotArticulos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotArticulos.Location = New System.Drawing.Point(555, 81)
        Me.TxtTotArticulos.Name = "TxtTotArticulos"
        Me.TxtTotArticulos.ReadOnly = True
        Me.TxtTotArticulos.Size = New System.Drawing.Size(60, 21)
        Me.TxtTotArticulos.TabIndex = 28
        Me.TxtTotArticulos.TabStop = False
        Me.TxtTotArticulos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCodigoSDK
        '
        Me.txtCodigoSDK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSDK.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoSDK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoSDK.Location = New System.Drawing.Point(76, 180)
        Me.txtCodigoSDK.MaxLength = 20
        Me.txtCodigoSDK.Name = "txtCodigoSDK"
        Me.txtCodigoSDK.Size = New System.Drawing.Size(139, 21)
        Me.txtCodigoSDK.TabIndex = 476
        '
        'CboFamiliaConsulta
        '
        Me.CboFamiliaConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboFamiliaConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFamiliaConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFamiliaConsulta.FormattingEnabled = True
        Me.CboFamiliaConsulta.Location = New System.Drawing.Point(751, 179)
        Me.CboFamiliaConsulta.Name = "CboFamiliaConsulta"
        Me.CboFamiliaConsulta.Size = New System.Drawing.Size(170, 21)
        Me.CboFamiliaConsulta.TabIndex = 472
        '
        'CboDeptoConsulta
        '
        Me.CboDeptoConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboDeptoConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDeptoConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboDeptoConsulta.FormattingEnabled = True
        Me.CboDeptoConsulta.Location = New System.Drawing.Point(520, 178)
        Me.CboDeptoConsulta.Name = "CboDeptoConsulta"
        Me.CboDeptoConsulta.Size = New System.Drawing.Size(170, 21)
        Me.CboDeptoConsulta.TabIndex = 471
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(221, 184)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 475
        Me.Label14.Text = "Division :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(464, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 473
        Me.Label8.Text = "Depto :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(695, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 474
        Me.Label7.Text = "Familia :"
        '
        'CboDivisionConsulta
        '
        Me.CboDivisionConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboDivisionConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDivisionConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboDivisionConsulta.FormattingEnabled = True
        Me.CboDivisionConsulta.Location = New System.Drawing.Point(279, 178)
        Me.CboDivisionConsulta.Name = "CboDivisionConsulta"
        Me.CboDivisionConsulta.Size = New System.Drawing.Size(170, 21)
        Me.CboDivisionConsulta.TabIndex = 470
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.Color.White
        Me.TxtEjercicio.Enabled = False
        Me.TxtEjercicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.Location = New System.Drawing.Point(293, 74)
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.Size = New System.Drawing.Size(63, 21)
        Me.TxtEjercicio.TabIndex = 575
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMes
        '
        Me.TxtMes.BackColor = System.Drawing.Color.White
        Me.TxtMes.Enabled = False
        Me.TxtMes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMes.Location = New System.Drawing.Point(362, 74)
        Me.TxtMes.Name = "TxtMes"
        Me.TxtMes.ReadOnly = True
        Me.TxtMes.Size = New System.Drawing.Size(61, 21)
        Me.TxtMes.TabIndex = 576
        Me.TxtMes.TabStop = False
        Me.TxtMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Articulo
        '
        Me.Articulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Articulo.DataPropertyName = "Articulo"
        Me.Articulo.HeaderText = "Articulo"
        Me.Articulo.Name = "Articulo"
        Me.Articulo.ReadOnly = True
        Me.Articulo.Width = 67
        '
        'Descripcion
        '
        Me.Descripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Descripcion.DataPropertyName = "Descripcion"
        Me.Descripcion.HeaderText = "Descripcion"
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.ReadOnly = True
        Me.Descripcion.Width = 88
        '
        'ExistenciaSistema
        '
        Me.ExistenciaSistema.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ExistenciaSistema.DataPropertyName = "ExistenciaSistema"
        Me.ExistenciaSistema.HeaderText = "Existencia Sistema"
        Me.ExistenciaSistema.Name = "ExistenciaSistema"
        Me.ExistenciaSistema.ReadOnly = True
        Me.ExistenciaSistema.Width = 110
        '
        'ExistenciaFisica
        '
        Me.ExistenciaFisica.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ExistenciaFisica.DataPropertyName = "ExistenciaFisica"
        Me.ExistenciaFisica.HeaderText = "Existencia Fisica"
        Me.ExistenciaFisica.Name = "ExistenciaFisica"
        Me.ExistenciaFisica.Width = 101
        '
        'Diferencia
        '
        Me.Diferencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Diferencia.DataPropertyName = "Diferencia"
        Me.Diferencia.HeaderText = "Diferencia"
        Me.Diferencia.Name = "Diferencia"
        Me.Diferencia.ReadOnly = True
        Me.Diferencia.Width = 80
        '
        'ExistenciaActual
        '
        Me.ExistenciaActual.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ExistenciaActual.DataPropertyName = "ExistenciaActual"
        Me.ExistenciaActual.HeaderText = "Existencia Actual"
        Me.ExistenciaActual.Name = "ExistenciaActual"
        Me.ExistenciaActual.ReadOnly = True
        Me.ExistenciaActual.Width = 104
        '
        'ColCostoPromedio
        '
        Me.ColCostoPromedio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCostoPromedio.DataPropertyName = "CostoPromedio"
        Me.ColCostoPromedio.HeaderText = "Costo Promedio"
        Me.ColCostoPromedio.Name = "ColCostoPromedio"
        Me.ColCostoPromedio.ReadOnly = True
        Me.ColCostoPromedio.Width = 97
        '
        'ColCostoTotalSistema
        '
        Me.ColCostoTotalSistema.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCostoTotalSistema.DataPropertyName = "CostoTotalSistema"
        Me.ColCostoTotalSistema.HeaderText = "Costo Total Sistema"
        Me.ColCostoTotalSistema.Name = "ColCostoTotalSistema"
        Me.ColCostoTotalSistema.ReadOnly = True
        Me.ColCostoTotalSistema.Width = 115
        '
        'ColCostoTotalFisico
        '
        Me.ColCostoTotalFisico.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCostoTotalFisico.DataPropertyName = "CostoTotalExistenciaFisica"
        Me.ColCostoTotalFisico.HeaderText = "Costo Total Existencia Fisica"
        Me.ColCostoTotalFisico.Name = "ColCostoTotalFisico"
        Me.ColCostoTotalFisico.Width = 128
        '
        'AjusteEntradas
        '
        Me.AjusteEntradas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.AjusteEntradas.DataPropertyName = "AjusteEntradas"
        Me.AjusteEntradas.HeaderText = "Ajuste Entradas"
        Me.AjusteEntradas.Name = "AjusteEntradas"
        Me.AjusteEntradas.ReadOnly = True
        Me.AjusteEntradas.Width = 97
        '
        'AjusteSalidas
        '
        Me.AjusteSalidas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.AjusteSalidas.DataPropertyName = "AjusteSalidas"
        Me.AjusteSalidas.HeaderText = "Ajuste Salidas"
        Me.AjusteSalidas.Name = "AjusteSalidas"
        Me.AjusteSalidas.ReadOnly = True
        Me.AjusteSalidas.Width = 90
        '
        'Arancel
        '
        Me.Arancel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Arancel.DataPropertyName = "Arancel"
        Me.Arancel.HeaderText = "Arancel"
        Me.Arancel.Name = "Arancel"
        Me.Arancel.Width = 68
        '
        'MovimientoDet
        '
        Me.MovimientoDet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.MovimientoDet.DataPropertyName = "Movimiento"
        Me.MovimientoDet.HeaderText = "Movimiento"
        Me.MovimientoDet.Name = "MovimientoDet"
        Me.MovimientoDet.Width = 86
        '
        'frmInvFisicos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 538)
        Me.Controls.Add(Me.FrameAcciones)
        Me.Controls.Add(Me.SSTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInvFisicos"
        Me.Text = "Inventarios Fisicos vs Sistema"
        Me.FrameAcciones.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.TabConsulta.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.TabCaptura.ResumeLayout(False)
        Me.TabCaptura.PerformLayout()
        CType(Me.GridArti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameVenta.ResumeLayout(False)
        Me.FrameVenta.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
