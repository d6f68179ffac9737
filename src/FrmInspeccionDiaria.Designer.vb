Partial Class FrmInspeccionDiaria
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInspeccionDiaria))
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.CmdConsultar = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdEliminar = New System.Windows.Forms.Button()
        Me.CmdNuevo = New System.Windows.Forms.Button()
        Me.CmdModificar = New System.Windows.Forms.Button()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabCatalogo = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Contrato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Maquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Modelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMaquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtContratoFiltro = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboClasificacionFiltro = New System.Windows.Forms.ComboBox()
        Me.TxtNumeroSerieFiltro = New System.Windows.Forms.TextBox()
        Me.TxtModeloFiltro = New System.Windows.Forms.TextBox()
        Me.TxtIdMaquinariaFiltro = New System.Windows.Forms.TextBox()
        Me.BtnBuscaMaquinaria = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.CmdReporte = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdBuscaClienteFiltro = New System.Windows.Forms.Button()
        Me.txtClienteFiltro = New System.Windows.Forms.TextBox()
        Me.txtId_ClienteFiltro = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboModeloFiltro = New System.Windows.Forms.ComboBox()
        Me.TabDatos = New System.Windows.Forms.TabPage()
        Me.Frm_Datos = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TxtFin = New System.Windows.Forms.MaskedTextBox()
        Me.TxtInicio = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtContrato = New System.Windows.Forms.TextBox()
        Me.txtEmpleado = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChkTodasCorrectivo = New System.Windows.Forms.CheckBox()
        Me.ChkMandosDir = New System.Windows.Forms.CheckBox()
        Me.ChkCarroceria = New System.Windows.Forms.CheckBox()
        Me.ChkMotor = New System.Windows.Forms.CheckBox()
        Me.ChkFrenos = New System.Windows.Forms.CheckBox()
        Me.ChkPuentes = New System.Windows.Forms.CheckBox()
        Me.ChkSistHidraulico = New System.Windows.Forms.CheckBox()
        Me.ChkSistElectrico = New System.Windows.Forms.CheckBox()
        Me.txtMttoCorrectivo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnBuscaEmpleado = New System.Windows.Forms.Button()
        Me.txtIDEmpleado = New System.Windows.Forms.TextBox()
        Me.DpFechaRec = New System.Windows.Forms.DateTimePicker()
        Me.TxtNomCliente = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ChkTodasPreventivo = New System.Windows.Forms.CheckBox()
        Me.ChkMandosAceite = New System.Windows.Forms.CheckBox()
        Me.ChkDiferencialAceite = New System.Windows.Forms.CheckBox()
        Me.ChkACFiltro = New System.Windows.Forms.CheckBox()
        Me.ChkHidraFiltro = New System.Windows.Forms.CheckBox()
        Me.ChkHidraAceite = New System.Windows.Forms.CheckBox()
        Me.ChkTransmisionFiltro = New System.Windows.Forms.CheckBox()
        Me.ChkTransmisionAceite = New System.Windows.Forms.CheckBox()
        Me.ChkMotorFiltro = New System.Windows.Forms.CheckBox()
        Me.ChkMotorAceite = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkTodasDiaria = New System.Windows.Forms.CheckBox()
        Me.ChkEngrasado = New System.Windows.Forms.CheckBox()
        Me.ChkSopleteoRadiador = New System.Windows.Forms.CheckBox()
        Me.ChkSopleteoFiltro = New System.Windows.Forms.CheckBox()
        Me.ChkArranque = New System.Windows.Forms.CheckBox()
        Me.ChkHidraulico = New System.Windows.Forms.CheckBox()
        Me.ChkAnticongelante = New System.Windows.Forms.CheckBox()
        Me.ChkAceite = New System.Windows.Forms.CheckBox()
        Me.txtHoras = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtCodint = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtMarca = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtModelo = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.BtnBuscaMaquina = New System.Windows.Forms.Button()
        Me.TxtIdMaquinaria = New System.Windows.Forms.TextBox()
        Me.txtExtrasTotal = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtExtrasFin = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtExtrasInicio = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.BtnBuscaCliente = New System.Windows.Forms.Button()
        Me.TxtId_Cliente = New System.Windows.Forms.TextBox()
        Me.FrameOpciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabCatalogo.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.TabDatos.SuspendLayout()
        Me.Frm_Datos.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrameOpciones
        '
        Me.FrameOpciones.Controls.Add(Me.CmdConsultar)
        Me.FrameOpciones.Controls.Add(Me.CmdCancela)
        Me.FrameOpciones.Controls.Add(Me.CmdAceptar)
        Me.FrameOpciones.Controls.Add(Me.CmdSalir)
        Me.FrameOpciones.Controls.Add(Me.CmdEliminar)
        Me.FrameOpciones.Controls.Add(Me.CmdNuevo)
        Me.FrameOpciones.Controls.Add(Me.CmdModificar)
        Me.FrameOpciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameOpciones.Location = New System.Drawing.Point(0, 517)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(991, 65)
        Me.FrameOpciones.TabIndex = 104
        Me.FrameOpciones.TabStop = False
        '
        'CmdConsultar
        '
        Me.CmdConsultar.BackColor = System.Drawing.Color.White
        Me.CmdConsultar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdConsultar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdConsultar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdConsultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdConsultar.Image = CType(resources.GetObject("CmdConsultar.Image"), System.Drawing.Image)
        Me.CmdConsultar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdConsultar.Location = New System.Drawing.Point(183, 13)
        Me.CmdConsultar.Name = "CmdConsultar"
        Me.CmdConsultar.Size = New System.Drawing.Size(85, 45)
        Me.CmdConsultar.TabIndex = 19
        Me.CmdConsultar.Text = "C&Onsultar"
        Me.CmdConsultar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdConsultar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdConsultar.UseVisualStyleBackColor = False
        '
        'CmdCancela
        '
        Me.CmdCancela.BackColor = System.Drawing.Color.White
        Me.CmdCancela.Enabled = False
        Me.CmdCancela.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdCancela.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancela.Image = CType(resources.GetObject("CmdCancela.Image"), System.Drawing.Image)
        Me.CmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdCancela.Location = New System.Drawing.Point(593, 13)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(90, 45)
        Me.CmdCancela.TabIndex = 37
        Me.CmdCancela.Text = "&Cancelar"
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
        Me.CmdAceptar.Image = CType(resources.GetObject("CmdAceptar.Image"), System.Drawing.Image)
        Me.CmdAceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdAceptar.Location = New System.Drawing.Point(496, 13)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(95, 45)
        Me.CmdAceptar.TabIndex = 36
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'CmdSalir
        '
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalir.Location = New System.Drawing.Point(685, 13)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(90, 45)
        Me.CmdSalir.TabIndex = 38
        Me.CmdSalir.Text = "&Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'CmdEliminar
        '
        Me.CmdEliminar.BackColor = System.Drawing.Color.White
        Me.CmdEliminar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CmdEliminar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdEliminar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEliminar.Image = CType(resources.GetObject("CmdEliminar.Image"), System.Drawing.Image)
        Me.CmdEliminar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdEliminar.Location = New System.Drawing.Point(270, 13)
        Me.CmdEliminar.Name = "CmdEliminar"
        Me.CmdEliminar.Size = New System.Drawing.Size(85, 45)
        Me.CmdEliminar.TabIndex = 20
        Me.CmdEliminar.Text = "&Eliminar"
        Me.CmdEliminar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdEliminar.UseVisualStyleBackColor = False
        '
        'CmdNuevo
        '
        Me.CmdNuevo.BackColor = System.Drawing.Color.White
        Me.CmdNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNuevo.Image = CType(resources.GetObject("CmdNuevo.Image"), System.Drawing.Image)
        Me.CmdNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdNuevo.Location = New System.Drawing.Point(10, 13)
        Me.CmdNuevo.Name = "CmdNuevo"
        Me.CmdNuevo.Size = New System.Drawing.Size(85, 45)
        Me.CmdNuevo.TabIndex = 17
        Me.CmdNuevo.Text = "&Nuevo"
        Me.CmdNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdNuevo.UseVisualStyleBackColor = False
        '
        'CmdModificar
        '
        Me.CmdModificar.BackColor = System.Drawing.Color.White
        Me.CmdModificar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdModificar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdModificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdModificar.Image = CType(resources.GetObject("CmdModificar.Image"), System.Drawing.Image)
        Me.CmdModificar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdModificar.Location = New System.Drawing.Point(96, 13)
        Me.CmdModificar.Name = "CmdModificar"
        Me.CmdModificar.Size = New System.Drawing.Size(85, 45)
        Me.CmdModificar.TabIndex = 18
        Me.CmdModificar.Text = "&Modificar"
        Me.CmdModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdModificar.UseVisualStyleBackColor = False
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabCatalogo)
        Me.SSTab.Controls.Add(Me.TabDatos)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(991, 524)
        Me.SSTab.TabIndex = 0
        '
        'TabCatalogo
        '
        Me.TabCatalogo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabCatalogo.Controls.Add(Me.Grid)
        Me.TabCatalogo.Controls.Add(Me.FrameConsultas)
        Me.TabCatalogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabCatalogo.Location = New System.Drawing.Point(4, 22)
        Me.TabCatalogo.Name = "TabCatalogo"
        Me.TabCatalogo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCatalogo.Size = New System.Drawing.Size(983, 498)
        Me.TabCatalogo.TabIndex = 0
        Me.TabCatalogo.Text = "Catalogo General de Maquinaria"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Contrato, Me.Cliente, Me.Maquinaria, Me.Marca, Me.Modelo, Me.TipoMaquinaria, Me.Empleado, Me.Fecha, Me.ColFum, Me.ColUsuario})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.Size = New System.Drawing.Size(977, 372)
        Me.Grid.TabIndex = 1
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        '
        'Contrato
        '
        Me.Contrato.HeaderText = "Contrato"
        Me.Contrato.Name = "Contrato"
        '
        'Cliente
        '
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        '
        'Maquinaria
        '
        Me.Maquinaria.HeaderText = "Maquinaria"
        Me.Maquinaria.Name = "Maquinaria"
        '
        'Marca
        '
        Me.Marca.HeaderText = "Marca"
        Me.Marca.Name = "Marca"
        '
        'Modelo
        '
        Me.Modelo.HeaderText = "Modelo"
        Me.Modelo.Name = "Modelo"
        '
        'TipoMaquinaria
        '
        Me.TipoMaquinaria.HeaderText = "Tipo maquinaria"
        Me.TipoMaquinaria.Name = "TipoMaquinaria"
        '
        'Empleado
        '
        Me.Empleado.HeaderText = "Empleado"
        Me.Empleado.Name = "Empleado"
        '
        'Fecha
        '
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        '
        'ColFum
        '
        Me.ColFum.HeaderText = "Fum"
        Me.ColFum.Name = "ColFum"
        Me.ColFum.Width = 120
        '
        'ColUsuario
        '
        Me.ColUsuario.HeaderText = "Id Usuario"
        Me.ColUsuario.Name = "ColUsuario"
        '
        'FrameConsultas
        '
        Me.FrameConsultas.BackColor = System.Drawing.Color.White
        Me.FrameConsultas.Controls.Add(Me.Label2)
        Me.FrameConsultas.Controls.Add(Me.TxtContratoFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.CboClasificacionFiltro)
        Me.FrameConsultas.Controls.Add(Me.TxtNumeroSerieFiltro)
        Me.FrameConsultas.Controls.Add(Me.TxtModeloFiltro)
        Me.FrameConsultas.Controls.Add(Me.TxtIdMaquinariaFiltro)
        Me.FrameConsultas.Controls.Add(Me.BtnBuscaMaquinaria)
        Me.FrameConsultas.Controls.Add(Me.Label32)
        Me.FrameConsultas.Controls.Add(Me.CmdRefrescar)
        Me.FrameConsultas.Controls.Add(Me.CmdReporte)
        Me.FrameConsultas.Controls.Add(Me.Label12)
        Me.FrameConsultas.Controls.Add(Me.cmdBuscaClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtId_ClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label5)
        Me.FrameConsultas.Controls.Add(Me.CboModeloFiltro)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 375)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(977, 120)
        Me.FrameConsultas.TabIndex = 1
        Me.FrameConsultas.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 395
        Me.Label2.Text = "Contrato:"
        '
        'TxtContratoFiltro
        '
        Me.TxtContratoFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtContratoFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContratoFiltro.Location = New System.Drawing.Point(100, 13)
        Me.TxtContratoFiltro.Name = "TxtContratoFiltro"
        Me.TxtContratoFiltro.Size = New System.Drawing.Size(150, 21)
        Me.TxtContratoFiltro.TabIndex = 394
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(588, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 393
        Me.Label4.Text = "Clasificacion     :"
        '
        'CboClasificacionFiltro
        '
        Me.CboClasificacionFiltro.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CboClasificacionFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClasificacionFiltro.FormattingEnabled = True
        Me.CboClasificacionFiltro.Location = New System.Drawing.Point(678, 40)
        Me.CboClasificacionFiltro.Name = "CboClasificacionFiltro"
        Me.CboClasificacionFiltro.Size = New System.Drawing.Size(90, 21)
        Me.CboClasificacionFiltro.TabIndex = 392
        '
        'TxtNumeroSerieFiltro
        '
        Me.TxtNumeroSerieFiltro.BackColor = System.Drawing.Color.White
        Me.TxtNumeroSerieFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNumeroSerieFiltro.Enabled = False
        Me.TxtNumeroSerieFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumeroSerieFiltro.Location = New System.Drawing.Point(236, 94)
        Me.TxtNumeroSerieFiltro.Name = "TxtNumeroSerieFiltro"
        Me.TxtNumeroSerieFiltro.Size = New System.Drawing.Size(150, 20)
        Me.TxtNumeroSerieFiltro.TabIndex = 11
        '
        'TxtModeloFiltro
        '
        Me.TxtModeloFiltro.BackColor = System.Drawing.Color.White
        Me.TxtModeloFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtModeloFiltro.Enabled = False
        Me.TxtModeloFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModeloFiltro.Location = New System.Drawing.Point(175, 94)
        Me.TxtModeloFiltro.Name = "TxtModeloFiltro"
        Me.TxtModeloFiltro.Size = New System.Drawing.Size(60, 20)
        Me.TxtModeloFiltro.TabIndex = 10
        '
        'TxtIdMaquinariaFiltro
        '
        Me.TxtIdMaquinariaFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIdMaquinariaFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdMaquinariaFiltro.Location = New System.Drawing.Point(100, 94)
        Me.TxtIdMaquinariaFiltro.Name = "TxtIdMaquinariaFiltro"
        Me.TxtIdMaquinariaFiltro.Size = New System.Drawing.Size(50, 21)
        Me.TxtIdMaquinariaFiltro.TabIndex = 8
        Me.TxtIdMaquinariaFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnBuscaMaquinaria
        '
        Me.BtnBuscaMaquinaria.Image = CType(resources.GetObject("BtnBuscaMaquinaria.Image"), System.Drawing.Image)
        Me.BtnBuscaMaquinaria.Location = New System.Drawing.Point(151, 93)
        Me.BtnBuscaMaquinaria.Name = "BtnBuscaMaquinaria"
        Me.BtnBuscaMaquinaria.Size = New System.Drawing.Size(21, 23)
        Me.BtnBuscaMaquinaria.TabIndex = 9
        Me.BtnBuscaMaquinaria.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(16, 99)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(63, 13)
        Me.Label32.TabIndex = 390
        Me.Label32.Text = "Maquinaria:"
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.BackColor = System.Drawing.Color.White
        Me.CmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRefrescar.Image = CType(resources.GetObject("CmdRefrescar.Image"), System.Drawing.Image)
        Me.CmdRefrescar.Location = New System.Drawing.Point(586, 67)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(90, 45)
        Me.CmdRefrescar.TabIndex = 15
        Me.CmdRefrescar.Text = "Refrescar"
        Me.CmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdRefrescar.UseVisualStyleBackColor = False
        '
        'CmdReporte
        '
        Me.CmdReporte.BackColor = System.Drawing.Color.White
        Me.CmdReporte.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdReporte.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdReporte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdReporte.Image = CType(resources.GetObject("CmdReporte.Image"), System.Drawing.Image)
        Me.CmdReporte.Location = New System.Drawing.Point(678, 67)
        Me.CmdReporte.Name = "CmdReporte"
        Me.CmdReporte.Size = New System.Drawing.Size(90, 45)
        Me.CmdReporte.TabIndex = 16
        Me.CmdReporte.Text = "Imprimir"
        Me.CmdReporte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdReporte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdReporte.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 71)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 258
        Me.Label12.Text = "Cliente:"
        '
        'cmdBuscaClienteFiltro
        '
        Me.cmdBuscaClienteFiltro.Image = CType(resources.GetObject("cmdBuscaClienteFiltro.Image"), System.Drawing.Image)
        Me.cmdBuscaClienteFiltro.Location = New System.Drawing.Point(151, 65)
        Me.cmdBuscaClienteFiltro.Name = "cmdBuscaClienteFiltro"
        Me.cmdBuscaClienteFiltro.Size = New System.Drawing.Size(21, 23)
        Me.cmdBuscaClienteFiltro.TabIndex = 13
        Me.cmdBuscaClienteFiltro.UseVisualStyleBackColor = True
        '
        'txtClienteFiltro
        '
        Me.txtClienteFiltro.BackColor = System.Drawing.Color.White
        Me.txtClienteFiltro.Enabled = False
        Me.txtClienteFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClienteFiltro.Location = New System.Drawing.Point(176, 66)
        Me.txtClienteFiltro.Name = "txtClienteFiltro"
        Me.txtClienteFiltro.Size = New System.Drawing.Size(210, 21)
        Me.txtClienteFiltro.TabIndex = 14
        '
        'txtId_ClienteFiltro
        '
        Me.txtId_ClienteFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtId_ClienteFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_ClienteFiltro.Location = New System.Drawing.Point(100, 67)
        Me.txtId_ClienteFiltro.MaxLength = 6
        Me.txtId_ClienteFiltro.Name = "txtId_ClienteFiltro"
        Me.txtId_ClienteFiltro.Size = New System.Drawing.Size(50, 21)
        Me.txtId_ClienteFiltro.TabIndex = 12
        Me.txtId_ClienteFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "Modelo:"
        '
        'CboModeloFiltro
        '
        Me.CboModeloFiltro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboModeloFiltro.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboModeloFiltro.BackColor = System.Drawing.Color.White
        Me.CboModeloFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboModeloFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboModeloFiltro.FormattingEnabled = True
        Me.CboModeloFiltro.Location = New System.Drawing.Point(100, 40)
        Me.CboModeloFiltro.Name = "CboModeloFiltro"
        Me.CboModeloFiltro.Size = New System.Drawing.Size(135, 21)
        Me.CboModeloFiltro.TabIndex = 6
        '
        'TabDatos
        '
        Me.TabDatos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabDatos.Controls.Add(Me.Frm_Datos)
        Me.TabDatos.Location = New System.Drawing.Point(4, 22)
        Me.TabDatos.Name = "TabDatos"
        Me.TabDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDatos.Size = New System.Drawing.Size(983, 498)
        Me.TabDatos.TabIndex = 1
        Me.TabDatos.Text = "Detalle de la Maquinaria"
        '
        'Frm_Datos
        '
        Me.Frm_Datos.AutoSize = True
        Me.Frm_Datos.BackColor = System.Drawing.Color.White
        Me.Frm_Datos.Controls.Add(Me.Button1)
        Me.Frm_Datos.Controls.Add(Me.TxtFin)
        Me.Frm_Datos.Controls.Add(Me.TxtInicio)
        Me.Frm_Datos.Controls.Add(Me.Label3)
        Me.Frm_Datos.Controls.Add(Me.txtContrato)
        Me.Frm_Datos.Controls.Add(Me.txtEmpleado)
        Me.Frm_Datos.Controls.Add(Me.GroupBox2)
        Me.Frm_Datos.Controls.Add(Me.Label1)
        Me.Frm_Datos.Controls.Add(Me.BtnBuscaEmpleado)
        Me.Frm_Datos.Controls.Add(Me.txtIDEmpleado)
        Me.Frm_Datos.Controls.Add(Me.DpFechaRec)
        Me.Frm_Datos.Controls.Add(Me.TxtNomCliente)
        Me.Frm_Datos.Controls.Add(Me.GroupBox3)
        Me.Frm_Datos.Controls.Add(Me.GroupBox1)
        Me.Frm_Datos.Controls.Add(Me.txtHoras)
        Me.Frm_Datos.Controls.Add(Me.Label46)
        Me.Frm_Datos.Controls.Add(Me.txtCodint)
        Me.Frm_Datos.Controls.Add(Me.Label44)
        Me.Frm_Datos.Controls.Add(Me.txtMarca)
        Me.Frm_Datos.Controls.Add(Me.Label43)
        Me.Frm_Datos.Controls.Add(Me.Label39)
        Me.Frm_Datos.Controls.Add(Me.TxtModelo)
        Me.Frm_Datos.Controls.Add(Me.Label35)
        Me.Frm_Datos.Controls.Add(Me.Label40)
        Me.Frm_Datos.Controls.Add(Me.BtnBuscaMaquina)
        Me.Frm_Datos.Controls.Add(Me.TxtIdMaquinaria)
        Me.Frm_Datos.Controls.Add(Me.txtExtrasTotal)
        Me.Frm_Datos.Controls.Add(Me.Label22)
        Me.Frm_Datos.Controls.Add(Me.txtExtrasFin)
        Me.Frm_Datos.Controls.Add(Me.Label15)
        Me.Frm_Datos.Controls.Add(Me.txtExtrasInicio)
        Me.Frm_Datos.Controls.Add(Me.Label16)
        Me.Frm_Datos.Controls.Add(Me.Label17)
        Me.Frm_Datos.Controls.Add(Me.Label21)
        Me.Frm_Datos.Controls.Add(Me.Label34)
        Me.Frm_Datos.Controls.Add(Me.BtnBuscaCliente)
        Me.Frm_Datos.Controls.Add(Me.TxtId_Cliente)
        Me.Frm_Datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Datos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Datos.Location = New System.Drawing.Point(3, 3)
        Me.Frm_Datos.Name = "Frm_Datos"
        Me.Frm_Datos.Size = New System.Drawing.Size(977, 492)
        Me.Frm_Datos.TabIndex = 293
        Me.Frm_Datos.TabStop = False
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(176, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(21, 23)
        Me.Button1.TabIndex = 480
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtFin
        '
        Me.TxtFin.Location = New System.Drawing.Point(587, 65)
        Me.TxtFin.Mask = "00:00"
        Me.TxtFin.Name = "TxtFin"
        Me.TxtFin.Size = New System.Drawing.Size(39, 21)
        Me.TxtFin.TabIndex = 479
        Me.TxtFin.ValidatingType = GetType(Date)
        '
        'TxtInicio
        '
        Me.TxtInicio.Location = New System.Drawing.Point(586, 39)
        Me.TxtInicio.Mask = "00:00"
        Me.TxtInicio.Name = "TxtInicio"
        Me.TxtInicio.Size = New System.Drawing.Size(40, 21)
        Me.TxtInicio.TabIndex = 478
        Me.TxtInicio.ValidatingType = GetType(Date)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 477
        Me.Label3.Text = "Contrato:"
        '
        'txtContrato
        '
        Me.txtContrato.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContrato.Enabled = False
        Me.txtContrato.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContrato.Location = New System.Drawing.Point(75, 10)
        Me.txtContrato.Name = "txtContrato"
        Me.txtContrato.Size = New System.Drawing.Size(99, 21)
        Me.txtContrato.TabIndex = 475
        Me.txtContrato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEmpleado
        '
        Me.txtEmpleado.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmpleado.Enabled = False
        Me.txtEmpleado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpleado.Location = New System.Drawing.Point(203, 145)
        Me.txtEmpleado.MaxLength = 10
        Me.txtEmpleado.Name = "txtEmpleado"
        Me.txtEmpleado.Size = New System.Drawing.Size(272, 21)
        Me.txtEmpleado.TabIndex = 474
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkTodasCorrectivo)
        Me.GroupBox2.Controls.Add(Me.ChkMandosDir)
        Me.GroupBox2.Controls.Add(Me.ChkCarroceria)
        Me.GroupBox2.Controls.Add(Me.ChkMotor)
        Me.GroupBox2.Controls.Add(Me.ChkFrenos)
        Me.GroupBox2.Controls.Add(Me.ChkPuentes)
        Me.GroupBox2.Controls.Add(Me.ChkSistHidraulico)
        Me.GroupBox2.Controls.Add(Me.ChkSistElectrico)
        Me.GroupBox2.Controls.Add(Me.txtMttoCorrectivo)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 349)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(920, 140)
        Me.GroupBox2.TabIndex = 464
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "MANTENIMIENTO CORRECTIVO"
        '
        'ChkTodasCorrectivo
        '
        Me.ChkTodasCorrectivo.AutoSize = True
        Me.ChkTodasCorrectivo.Location = New System.Drawing.Point(813, 11)
        Me.ChkTodasCorrectivo.Name = "ChkTodasCorrectivo"
        Me.ChkTodasCorrectivo.Size = New System.Drawing.Size(101, 17)
        Me.ChkTodasCorrectivo.TabIndex = 448
        Me.ChkTodasCorrectivo.Text = "Marcar todas"
        Me.ChkTodasCorrectivo.UseVisualStyleBackColor = True
        '
        'ChkMandosDir
        '
        Me.ChkMandosDir.AutoSize = True
        Me.ChkMandosDir.Location = New System.Drawing.Point(748, 34)
        Me.ChkMandosDir.Name = "ChkMandosDir"
        Me.ChkMandosDir.Size = New System.Drawing.Size(134, 17)
        Me.ChkMandosDir.TabIndex = 34
        Me.ChkMandosDir.Text = "Mandos y dirección"
        Me.ChkMandosDir.UseVisualStyleBackColor = True
        '
        'ChkCarroceria
        '
        Me.ChkCarroceria.AutoSize = True
        Me.ChkCarroceria.Location = New System.Drawing.Point(643, 34)
        Me.ChkCarroceria.Name = "ChkCarroceria"
        Me.ChkCarroceria.Size = New System.Drawing.Size(85, 17)
        Me.ChkCarroceria.TabIndex = 33
        Me.ChkCarroceria.Text = "Carroceria"
        Me.ChkCarroceria.UseVisualStyleBackColor = True
        '
        'ChkMotor
        '
        Me.ChkMotor.AutoSize = True
        Me.ChkMotor.Location = New System.Drawing.Point(569, 34)
        Me.ChkMotor.Name = "ChkMotor"
        Me.ChkMotor.Size = New System.Drawing.Size(60, 17)
        Me.ChkMotor.TabIndex = 32
        Me.ChkMotor.Text = "Motor"
        Me.ChkMotor.UseVisualStyleBackColor = True
        '
        'ChkFrenos
        '
        Me.ChkFrenos.AutoSize = True
        Me.ChkFrenos.Location = New System.Drawing.Point(481, 34)
        Me.ChkFrenos.Name = "ChkFrenos"
        Me.ChkFrenos.Size = New System.Drawing.Size(64, 17)
        Me.ChkFrenos.TabIndex = 31
        Me.ChkFrenos.Text = "Frenos"
        Me.ChkFrenos.UseVisualStyleBackColor = True
        '
        'ChkPuentes
        '
        Me.ChkPuentes.AutoSize = True
        Me.ChkPuentes.Location = New System.Drawing.Point(304, 34)
        Me.ChkPuentes.Name = "ChkPuentes"
        Me.ChkPuentes.Size = New System.Drawing.Size(142, 17)
        Me.ChkPuentes.TabIndex = 30
        Me.ChkPuentes.Text = "Puentes transmisión"
        Me.ChkPuentes.UseVisualStyleBackColor = True
        '
        'ChkSistHidraulico
        '
        Me.ChkSistHidraulico.AutoSize = True
        Me.ChkSistHidraulico.Location = New System.Drawing.Point(148, 34)
        Me.ChkSistHidraulico.Name = "ChkSistHidraulico"
        Me.ChkSistHidraulico.Size = New System.Drawing.Size(130, 17)
        Me.ChkSistHidraulico.TabIndex = 29
        Me.ChkSistHidraulico.Text = "Sistema hidraulico"
        Me.ChkSistHidraulico.UseVisualStyleBackColor = True
        '
        'ChkSistElectrico
        '
        Me.ChkSistElectrico.AutoSize = True
        Me.ChkSistElectrico.Location = New System.Drawing.Point(6, 34)
        Me.ChkSistElectrico.Name = "ChkSistElectrico"
        Me.ChkSistElectrico.Size = New System.Drawing.Size(124, 17)
        Me.ChkSistElectrico.TabIndex = 28
        Me.ChkSistElectrico.Text = "Sistema electrico"
        Me.ChkSistElectrico.UseVisualStyleBackColor = True
        '
        'txtMttoCorrectivo
        '
        Me.txtMttoCorrectivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMttoCorrectivo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMttoCorrectivo.Location = New System.Drawing.Point(6, 57)
        Me.txtMttoCorrectivo.MaxLength = 300
        Me.txtMttoCorrectivo.Multiline = True
        Me.txtMttoCorrectivo.Name = "txtMttoCorrectivo"
        Me.txtMttoCorrectivo.Size = New System.Drawing.Size(908, 73)
        Me.txtMttoCorrectivo.TabIndex = 35
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 148)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 473
        Me.Label1.Text = "Empleado:"
        '
        'BtnBuscaEmpleado
        '
        Me.BtnBuscaEmpleado.Image = CType(resources.GetObject("BtnBuscaEmpleado.Image"), System.Drawing.Image)
        Me.BtnBuscaEmpleado.Location = New System.Drawing.Point(176, 143)
        Me.BtnBuscaEmpleado.Name = "BtnBuscaEmpleado"
        Me.BtnBuscaEmpleado.Size = New System.Drawing.Size(21, 23)
        Me.BtnBuscaEmpleado.TabIndex = 472
        Me.BtnBuscaEmpleado.UseVisualStyleBackColor = True
        '
        'txtIDEmpleado
        '
        Me.txtIDEmpleado.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIDEmpleado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDEmpleado.Location = New System.Drawing.Point(75, 145)
        Me.txtIDEmpleado.Name = "txtIDEmpleado"
        Me.txtIDEmpleado.Size = New System.Drawing.Size(99, 21)
        Me.txtIDEmpleado.TabIndex = 471
        Me.txtIDEmpleado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DpFechaRec
        '
        Me.DpFechaRec.CalendarMonthBackground = System.Drawing.Color.White
        Me.DpFechaRec.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFechaRec.Location = New System.Drawing.Point(271, 62)
        Me.DpFechaRec.Name = "DpFechaRec"
        Me.DpFechaRec.Size = New System.Drawing.Size(204, 21)
        Me.DpFechaRec.TabIndex = 4
        '
        'TxtNomCliente
        '
        Me.TxtNomCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNomCliente.Enabled = False
        Me.TxtNomCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomCliente.Location = New System.Drawing.Point(203, 37)
        Me.TxtNomCliente.MaxLength = 10
        Me.TxtNomCliente.Name = "TxtNomCliente"
        Me.TxtNomCliente.Size = New System.Drawing.Size(272, 21)
        Me.TxtNomCliente.TabIndex = 468
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ChkTodasPreventivo)
        Me.GroupBox3.Controls.Add(Me.ChkMandosAceite)
        Me.GroupBox3.Controls.Add(Me.ChkDiferencialAceite)
        Me.GroupBox3.Controls.Add(Me.ChkACFiltro)
        Me.GroupBox3.Controls.Add(Me.ChkHidraFiltro)
        Me.GroupBox3.Controls.Add(Me.ChkHidraAceite)
        Me.GroupBox3.Controls.Add(Me.ChkTransmisionFiltro)
        Me.GroupBox3.Controls.Add(Me.ChkTransmisionAceite)
        Me.GroupBox3.Controls.Add(Me.ChkMotorFiltro)
        Me.GroupBox3.Controls.Add(Me.ChkMotorAceite)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 254)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(920, 89)
        Me.GroupBox3.TabIndex = 463
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "MANTENIMIENTO PREVENTIVO"
        '
        'ChkTodasPreventivo
        '
        Me.ChkTodasPreventivo.AutoSize = True
        Me.ChkTodasPreventivo.Location = New System.Drawing.Point(813, 10)
        Me.ChkTodasPreventivo.Name = "ChkTodasPreventivo"
        Me.ChkTodasPreventivo.Size = New System.Drawing.Size(101, 17)
        Me.ChkTodasPreventivo.TabIndex = 20
        Me.ChkTodasPreventivo.Text = "Marcar todas"
        Me.ChkTodasPreventivo.UseVisualStyleBackColor = True
        '
        'ChkMandosAceite
        '
        Me.ChkMandosAceite.AutoSize = True
        Me.ChkMandosAceite.Location = New System.Drawing.Point(452, 46)
        Me.ChkMandosAceite.Name = "ChkMandosAceite"
        Me.ChkMandosAceite.Size = New System.Drawing.Size(62, 17)
        Me.ChkMandosAceite.TabIndex = 27
        Me.ChkMandosAceite.Text = "Aceite"
        Me.ChkMandosAceite.UseVisualStyleBackColor = True
        '
        'ChkDiferencialAceite
        '
        Me.ChkDiferencialAceite.AutoSize = True
        Me.ChkDiferencialAceite.Location = New System.Drawing.Point(362, 46)
        Me.ChkDiferencialAceite.Name = "ChkDiferencialAceite"
        Me.ChkDiferencialAceite.Size = New System.Drawing.Size(62, 17)
        Me.ChkDiferencialAceite.TabIndex = 26
        Me.ChkDiferencialAceite.Text = "Aceite"
        Me.ChkDiferencialAceite.UseVisualStyleBackColor = True
        '
        'ChkACFiltro
        '
        Me.ChkACFiltro.AutoSize = True
        Me.ChkACFiltro.Location = New System.Drawing.Point(288, 46)
        Me.ChkACFiltro.Name = "ChkACFiltro"
        Me.ChkACFiltro.Size = New System.Drawing.Size(55, 17)
        Me.ChkACFiltro.TabIndex = 25
        Me.ChkACFiltro.Text = "Filtro"
        Me.ChkACFiltro.UseVisualStyleBackColor = True
        '
        'ChkHidraFiltro
        '
        Me.ChkHidraFiltro.AutoSize = True
        Me.ChkHidraFiltro.Location = New System.Drawing.Point(194, 66)
        Me.ChkHidraFiltro.Name = "ChkHidraFiltro"
        Me.ChkHidraFiltro.Size = New System.Drawing.Size(55, 17)
        Me.ChkHidraFiltro.TabIndex = 24
        Me.ChkHidraFiltro.Text = "Filtro"
        Me.ChkHidraFiltro.UseVisualStyleBackColor = True
        '
        'ChkHidraAceite
        '
        Me.ChkHidraAceite.AutoSize = True
        Me.ChkHidraAceite.Location = New System.Drawing.Point(194, 46)
        Me.ChkHidraAceite.Name = "ChkHidraAceite"
        Me.ChkHidraAceite.Size = New System.Drawing.Size(62, 17)
        Me.ChkHidraAceite.TabIndex = 23
        Me.ChkHidraAceite.Text = "Aceite"
        Me.ChkHidraAceite.UseVisualStyleBackColor = True
        '
        'ChkTransmisionFiltro
        '
        Me.ChkTransmisionFiltro.AutoSize = True
        Me.ChkTransmisionFiltro.Location = New System.Drawing.Point(100, 66)
        Me.ChkTransmisionFiltro.Name = "ChkTransmisionFiltro"
        Me.ChkTransmisionFiltro.Size = New System.Drawing.Size(55, 17)
        Me.ChkTransmisionFiltro.TabIndex = 22
        Me.ChkTransmisionFiltro.Text = "Filtro"
        Me.ChkTransmisionFiltro.UseVisualStyleBackColor = True
        '
        'ChkTransmisionAceite
        '
        Me.ChkTransmisionAceite.AutoSize = True
        Me.ChkTransmisionAceite.Location = New System.Drawing.Point(100, 46)
        Me.ChkTransmisionAceite.Name = "ChkTransmisionAceite"
        Me.ChkTransmisionAceite.Size = New System.Drawing.Size(62, 17)
        Me.ChkTransmisionAceite.TabIndex = 21
        Me.ChkTransmisionAceite.Text = "Aceite"
        Me.ChkTransmisionAceite.UseVisualStyleBackColor = True
        '
        'ChkMotorFiltro
        '
        Me.ChkMotorFiltro.AutoSize = True
        Me.ChkMotorFiltro.Location = New System.Drawing.Point(19, 66)
        Me.ChkMotorFiltro.Name = "ChkMotorFiltro"
        Me.ChkMotorFiltro.Size = New System.Drawing.Size(55, 17)
        Me.ChkMotorFiltro.TabIndex = 20
        Me.ChkMotorFiltro.Text = "Filtro"
        Me.ChkMotorFiltro.UseVisualStyleBackColor = True
        '
        'ChkMotorAceite
        '
        Me.ChkMotorAceite.AutoSize = True
        Me.ChkMotorAceite.Location = New System.Drawing.Point(19, 46)
        Me.ChkMotorAceite.Name = "ChkMotorAceite"
        Me.ChkMotorAceite.Size = New System.Drawing.Size(62, 17)
        Me.ChkMotorAceite.TabIndex = 19
        Me.ChkMotorAceite.Text = "Aceite"
        Me.ChkMotorAceite.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(16, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 13)
        Me.Label25.TabIndex = 422
        Me.Label25.Text = "MOTOR"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(97, 28)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 13)
        Me.Label26.TabIndex = 427
        Me.Label26.Text = "TRANSMISION"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(191, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 13)
        Me.Label29.TabIndex = 432
        Me.Label29.Text = "HIDRAULICO"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(449, 30)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(94, 13)
        Me.Label45.TabIndex = 447
        Me.Label45.Text = "MANDOS FINALES"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(285, 28)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(25, 13)
        Me.Label37.TabIndex = 437
        Me.Label37.Text = "A/C"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(359, 30)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(73, 13)
        Me.Label33.TabIndex = 442
        Me.Label33.Text = "DIFERENCIAL"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkTodasDiaria)
        Me.GroupBox1.Controls.Add(Me.ChkEngrasado)
        Me.GroupBox1.Controls.Add(Me.ChkSopleteoRadiador)
        Me.GroupBox1.Controls.Add(Me.ChkSopleteoFiltro)
        Me.GroupBox1.Controls.Add(Me.ChkArranque)
        Me.GroupBox1.Controls.Add(Me.ChkHidraulico)
        Me.GroupBox1.Controls.Add(Me.ChkAnticongelante)
        Me.GroupBox1.Controls.Add(Me.ChkAceite)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 175)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(920, 73)
        Me.GroupBox1.TabIndex = 461
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "INSPECCION DIARIA"
        '
        'ChkTodasDiaria
        '
        Me.ChkTodasDiaria.AutoSize = True
        Me.ChkTodasDiaria.Location = New System.Drawing.Point(813, 9)
        Me.ChkTodasDiaria.Name = "ChkTodasDiaria"
        Me.ChkTodasDiaria.Size = New System.Drawing.Size(101, 17)
        Me.ChkTodasDiaria.TabIndex = 19
        Me.ChkTodasDiaria.Text = "Marcar todas"
        Me.ChkTodasDiaria.UseVisualStyleBackColor = True
        '
        'ChkEngrasado
        '
        Me.ChkEngrasado.AutoSize = True
        Me.ChkEngrasado.Location = New System.Drawing.Point(466, 20)
        Me.ChkEngrasado.Name = "ChkEngrasado"
        Me.ChkEngrasado.Size = New System.Drawing.Size(85, 17)
        Me.ChkEngrasado.TabIndex = 15
        Me.ChkEngrasado.Text = "Engrasado"
        Me.ChkEngrasado.UseVisualStyleBackColor = True
        '
        'ChkSopleteoRadiador
        '
        Me.ChkSopleteoRadiador.AutoSize = True
        Me.ChkSopleteoRadiador.Location = New System.Drawing.Point(285, 44)
        Me.ChkSopleteoRadiador.Name = "ChkSopleteoRadiador"
        Me.ChkSopleteoRadiador.Size = New System.Drawing.Size(144, 17)
        Me.ChkSopleteoRadiador.TabIndex = 18
        Me.ChkSopleteoRadiador.Text = "Sopleteo de radiador"
        Me.ChkSopleteoRadiador.UseVisualStyleBackColor = True
        '
        'ChkSopleteoFiltro
        '
        Me.ChkSopleteoFiltro.AutoSize = True
        Me.ChkSopleteoFiltro.Location = New System.Drawing.Point(285, 20)
        Me.ChkSopleteoFiltro.Name = "ChkSopleteoFiltro"
        Me.ChkSopleteoFiltro.Size = New System.Drawing.Size(171, 17)
        Me.ChkSopleteoFiltro.TabIndex = 14
        Me.ChkSopleteoFiltro.Text = "Sopleteo de filtros de aire"
        Me.ChkSopleteoFiltro.UseVisualStyleBackColor = True
        '
        'ChkArranque
        '
        Me.ChkArranque.AutoSize = True
        Me.ChkArranque.Location = New System.Drawing.Point(143, 43)
        Me.ChkArranque.Name = "ChkArranque"
        Me.ChkArranque.Size = New System.Drawing.Size(137, 17)
        Me.ChkArranque.TabIndex = 17
        Me.ChkArranque.Text = "Arranque del motor"
        Me.ChkArranque.UseVisualStyleBackColor = True
        '
        'ChkHidraulico
        '
        Me.ChkHidraulico.AutoSize = True
        Me.ChkHidraulico.Location = New System.Drawing.Point(143, 20)
        Me.ChkHidraulico.Name = "ChkHidraulico"
        Me.ChkHidraulico.Size = New System.Drawing.Size(130, 17)
        Me.ChkHidraulico.TabIndex = 13
        Me.ChkHidraulico.Text = "Sistema hidraulico"
        Me.ChkHidraulico.UseVisualStyleBackColor = True
        '
        'ChkAnticongelante
        '
        Me.ChkAnticongelante.AutoSize = True
        Me.ChkAnticongelante.Location = New System.Drawing.Point(16, 44)
        Me.ChkAnticongelante.Name = "ChkAnticongelante"
        Me.ChkAnticongelante.Size = New System.Drawing.Size(112, 17)
        Me.ChkAnticongelante.TabIndex = 16
        Me.ChkAnticongelante.Text = "Anticongelante"
        Me.ChkAnticongelante.UseVisualStyleBackColor = True
        '
        'ChkAceite
        '
        Me.ChkAceite.AutoSize = True
        Me.ChkAceite.Location = New System.Drawing.Point(16, 20)
        Me.ChkAceite.Name = "ChkAceite"
        Me.ChkAceite.Size = New System.Drawing.Size(121, 17)
        Me.ChkAceite.TabIndex = 12
        Me.ChkAceite.Text = "Niveles de aceite"
        Me.ChkAceite.UseVisualStyleBackColor = True
        '
        'txtHoras
        '
        Me.txtHoras.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHoras.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoras.Location = New System.Drawing.Point(75, 118)
        Me.txtHoras.MaxLength = 10
        Me.txtHoras.Name = "txtHoras"
        Me.txtHoras.Size = New System.Drawing.Size(120, 21)
        Me.txtHoras.TabIndex = 3
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(16, 121)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(39, 13)
        Me.Label46.TabIndex = 460
        Me.Label46.Text = "Horas:"
        '
        'txtCodint
        '
        Me.txtCodint.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodint.Location = New System.Drawing.Point(271, 116)
        Me.txtCodint.MaxLength = 10
        Me.txtCodint.Name = "txtCodint"
        Me.txtCodint.Size = New System.Drawing.Size(204, 21)
        Me.txtCodint.TabIndex = 6
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(215, 119)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(53, 13)
        Me.Label44.TabIndex = 458
        Me.Label44.Text = "COD INT:"
        '
        'txtMarca
        '
        Me.txtMarca.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarca.Location = New System.Drawing.Point(271, 89)
        Me.txtMarca.MaxLength = 10
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(204, 21)
        Me.txtMarca.TabIndex = 5
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(215, 92)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(40, 13)
        Me.Label43.TabIndex = 456
        Me.Label43.Text = "Marca:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(215, 65)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 13)
        Me.Label39.TabIndex = 454
        Me.Label39.Text = "Fecha:"
        '
        'TxtModelo
        '
        Me.TxtModelo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtModelo.Enabled = False
        Me.TxtModelo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModelo.Location = New System.Drawing.Point(75, 91)
        Me.TxtModelo.MaxLength = 10
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.Size = New System.Drawing.Size(120, 21)
        Me.TxtModelo.TabIndex = 2
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(15, 94)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(45, 13)
        Me.Label35.TabIndex = 452
        Me.Label35.Text = "Modelo:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(15, 67)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(51, 13)
        Me.Label40.TabIndex = 450
        Me.Label40.Text = "Maquina:"
        '
        'BtnBuscaMaquina
        '
        Me.BtnBuscaMaquina.Image = CType(resources.GetObject("BtnBuscaMaquina.Image"), System.Drawing.Image)
        Me.BtnBuscaMaquina.Location = New System.Drawing.Point(176, 62)
        Me.BtnBuscaMaquina.Name = "BtnBuscaMaquina"
        Me.BtnBuscaMaquina.Size = New System.Drawing.Size(21, 23)
        Me.BtnBuscaMaquina.TabIndex = 449
        Me.BtnBuscaMaquina.UseVisualStyleBackColor = True
        '
        'TxtIdMaquinaria
        '
        Me.TxtIdMaquinaria.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIdMaquinaria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdMaquinaria.Location = New System.Drawing.Point(75, 64)
        Me.TxtIdMaquinaria.Name = "TxtIdMaquinaria"
        Me.TxtIdMaquinaria.Size = New System.Drawing.Size(99, 21)
        Me.TxtIdMaquinaria.TabIndex = 1
        Me.TxtIdMaquinaria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtExtrasTotal
        '
        Me.txtExtrasTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtExtrasTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtrasTotal.Location = New System.Drawing.Point(587, 145)
        Me.txtExtrasTotal.MaxLength = 10
        Me.txtExtrasTotal.Name = "txtExtrasTotal"
        Me.txtExtrasTotal.Size = New System.Drawing.Size(120, 21)
        Me.txtExtrasTotal.TabIndex = 11
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(490, 148)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(94, 13)
        Me.Label22.TabIndex = 417
        Me.Label22.Text = "Total horas extra:"
        '
        'txtExtrasFin
        '
        Me.txtExtrasFin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtExtrasFin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtrasFin.Location = New System.Drawing.Point(587, 118)
        Me.txtExtrasFin.MaxLength = 10
        Me.txtExtrasFin.Name = "txtExtrasFin"
        Me.txtExtrasFin.Size = New System.Drawing.Size(120, 21)
        Me.txtExtrasFin.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(490, 121)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 13)
        Me.Label15.TabIndex = 409
        Me.Label15.Text = "Horas extra final:"
        '
        'txtExtrasInicio
        '
        Me.txtExtrasInicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtExtrasInicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtrasInicio.Location = New System.Drawing.Point(587, 91)
        Me.txtExtrasInicio.MaxLength = 10
        Me.txtExtrasInicio.Name = "txtExtrasInicio"
        Me.txtExtrasInicio.Size = New System.Drawing.Size(120, 21)
        Me.txtExtrasInicio.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(490, 95)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 13)
        Me.Label16.TabIndex = 407
        Me.Label16.Text = "Horas extra inicio:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(490, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 13)
        Me.Label17.TabIndex = 405
        Me.Label17.Text = "Hora Salida:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(490, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 13)
        Me.Label21.TabIndex = 403
        Me.Label21.Text = "Hora entrada:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(16, 42)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(44, 13)
        Me.Label34.TabIndex = 291
        Me.Label34.Text = "Cliente:"
        '
        'BtnBuscaCliente
        '
        Me.BtnBuscaCliente.Image = CType(resources.GetObject("BtnBuscaCliente.Image"), System.Drawing.Image)
        Me.BtnBuscaCliente.Location = New System.Drawing.Point(176, 37)
        Me.BtnBuscaCliente.Name = "BtnBuscaCliente"
        Me.BtnBuscaCliente.Size = New System.Drawing.Size(21, 23)
        Me.BtnBuscaCliente.TabIndex = 34
        Me.BtnBuscaCliente.UseVisualStyleBackColor = True
        '
        'TxtId_Cliente
        '
        Me.TxtId_Cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Cliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Cliente.Location = New System.Drawing.Point(75, 37)
        Me.TxtId_Cliente.Name = "TxtId_Cliente"
        Me.TxtId_Cliente.Size = New System.Drawing.Size(99, 21)
        Me.TxtId_Cliente.TabIndex = 0
        Me.TxtId_Cliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FrmInspeccionDiaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(991, 582)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Controls.Add(Me.SSTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmInspeccionDiaria"
        Me.Text = "Catalogo de Maquinaria en Venta"
        Me.FrameOpciones.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.TabCatalogo.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.TabDatos.ResumeLayout(False)
        Me.TabDatos.PerformLayout()
        Me.Frm_Datos.ResumeLayout(False)
        Me.Frm_Datos.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
