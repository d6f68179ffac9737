Partial Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmMaquinaria))
        Me.CboTipoMaquinaria = New System.Windows.Forms.ComboBox()
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.CmdVenta = New System.Windows.Forms.Button()
        Me.CmdConsultar = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdEliminar = New System.Windows.Forms.Button()
        Me.CmdNuevo = New System.Windows.Forms.Button()
        Me.CmdModificar = New System.Windows.Forms.Button()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.TxtSerie = New System.Windows.Forms.TextBox()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabCatalogo = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboClasificacionFiltro = New System.Windows.Forms.ComboBox()
        Me.chk_EsPropiaFiltro = New System.Windows.Forms.CheckBox()
        Me.TxtNumeroSerie = New System.Windows.Forms.TextBox()
        Me.TxtModelo = New System.Windows.Forms.TextBox()
        Me.TxtIdMaquinariaFiltro = New System.Windows.Forms.TextBox()
        Me.BtnBuscaMaquinaria = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtSerieFiltro = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.CmdReporte = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdBuscaClienteFiltro = New System.Windows.Forms.Button()
        Me.txtClienteFiltro = New System.Windows.Forms.TextBox()
        Me.txtId_ClienteFiltro = New System.Windows.Forms.TextBox()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboModeloFiltro = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboTipoMaquinariaFiltro = New System.Windows.Forms.ComboBox()
        Me.CboMarcaFiltro = New System.Windows.Forms.ComboBox()
        Me.TabDatos = New System.Windows.Forms.TabPage()
        Me.Frm_Datos = New System.Windows.Forms.GroupBox()
        Me.btnBorrarImg = New System.Windows.Forms.Button()
        Me.btnbuscar = New System.Windows.Forms.Button()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSerieTransmision = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSerieMotor = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFamiliaMusada = New System.Windows.Forms.TextBox()
        Me.txtDeptoMusada = New System.Windows.Forms.TextBox()
        Me.txtDivisionMusada = New System.Windows.Forms.TextBox()
        Me.txtIVA = New System.Windows.Forms.TextBox()
        Me.txtFamiliaMnueva = New System.Windows.Forms.TextBox()
        Me.txtDeptoMnueva = New System.Windows.Forms.TextBox()
        Me.txtDivisionMnueva = New System.Windows.Forms.TextBox()
        Me.CboClasificacion = New System.Windows.Forms.ComboBox()
        Me.chk_EsPropia = New System.Windows.Forms.CheckBox()
        Me.TxtId_Maquinaria = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboModelo = New System.Windows.Forms.ComboBox()
        Me.TxtComentarios = New System.Windows.Forms.TextBox()
        Me.txtId_Usuario = New System.Windows.Forms.TextBox()
        Me.TxtFum = New System.Windows.Forms.TextBox()
        Me.TxtUsuario = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BtnBuscaCliente = New System.Windows.Forms.Button()
        Me.TxtId_Cliente = New System.Windows.Forms.TextBox()
        Me.CboMarca = New System.Windows.Forms.ComboBox()
        Me.TxtNomCliente = New System.Windows.Forms.TextBox()
        Me.ColId_Maquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImagen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColVerFoto = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColAlta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMarca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColModelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieMotor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieTransmision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRecPed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAcondicionamiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoFinal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHrsMO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUltUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColComentarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameOpciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabCatalogo.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.TabDatos.SuspendLayout()
        Me.Frm_Datos.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CboTipoMaquinaria
        '
        Me.CboTipoMaquinaria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboTipoMaquinaria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboTipoMaquinaria.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboTipoMaquinaria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoMaquinaria.Enabled = False
        Me.CboTipoMaquinaria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoMaquinaria.FormattingEnabled = True
        Me.CboTipoMaquinaria.Items.AddRange(New Object() {"GASTOS", "FLETES INTERNOS", "VIAJ"})
        Me.CboTipoMaquinaria.Location = New System.Drawing.Point(325, 128)
        Me.CboTipoMaquinaria.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CboTipoMaquinaria.Name = "CboTipoMaquinaria"
        Me.CboTipoMaquinaria.Size = New System.Drawing.Size(215, 21)
        Me.CboTipoMaquinaria.TabIndex = 38
        '
        'FrameOpciones
        '
        Me.FrameOpciones.Controls.Add(Me.CmdVenta)
        Me.FrameOpciones.Controls.Add(Me.CmdConsultar)
        Me.FrameOpciones.Controls.Add(Me.CmdCancela)
        Me.FrameOpciones.Controls.Add(Me.CmdAceptar)
        Me.FrameOpciones.Controls.Add(Me.CmdSalir)
        Me.FrameOpciones.Controls.Add(Me.CmdEliminar)
        Me.FrameOpciones.Controls.Add(Me.CmdNuevo)
        Me.FrameOpciones.Controls.Add(Me.CmdModificar)
        Me.FrameOpciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameOpciones.Location = New System.Drawing.Point(0, 327)
        Me.FrameOpciones.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.FrameOpciones.Size = New System.Drawing.Size(784, 65)
        Me.FrameOpciones.TabIndex = 104
        Me.FrameOpciones.TabStop = False
        '
        'CmdVenta
        '
        Me.CmdVenta.Location = New System.Drawing.Point(390, 13)
        Me.CmdVenta.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CmdVenta.Name = "CmdVenta"
        Me.CmdVenta.Size = New System.Drawing.Size(74, 45)
        Me.CmdVenta.TabIndex = 24
        Me.CmdVenta.Text = "En venta"
        Me.CmdVenta.UseVisualStyleBackColor = True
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
        Me.CmdConsultar.Location = New System.Drawing.Point(182, 13)
        Me.CmdConsultar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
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
        Me.CmdCancela.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(90, 45)
        Me.CmdCancela.TabIndex = 22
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
        Me.CmdAceptar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(95, 45)
        Me.CmdAceptar.TabIndex = 21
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
        Me.CmdSalir.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(90, 45)
        Me.CmdSalir.TabIndex = 23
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
        Me.CmdEliminar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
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
        Me.CmdNuevo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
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
        Me.CmdModificar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CmdModificar.Name = "CmdModificar"
        Me.CmdModificar.Size = New System.Drawing.Size(85, 45)
        Me.CmdModificar.TabIndex = 18
        Me.CmdModificar.Text = "&Modificar"
        Me.CmdModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdModificar.UseVisualStyleBackColor = False
        '
        'TxtSerie
        '
        Me.TxtSerie.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSerie.Enabled = False
        Me.TxtSerie.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerie.Location = New System.Drawing.Point(644, 106)
        Me.TxtSerie.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtSerie.MaxLength = 10
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.Size = New System.Drawing.Size(120, 21)
        Me.TxtSerie.TabIndex = 43
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabCatalogo)
        Me.SSTab.Controls.Add(Me.TabDatos)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(784, 327)
        Me.SSTab.TabIndex = 0
        '
        'TabCatalogo
        '
        Me.TabCatalogo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabCatalogo.Controls.Add(Me.Grid)
        Me.TabCatalogo.Controls.Add(Me.FrameConsultas)
        Me.TabCatalogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabCatalogo.Location = New System.Drawing.Point(4, 22)
        Me.TabCatalogo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabCatalogo.Name = "TabCatalogo"
        Me.TabCatalogo.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabCatalogo.Size = New System.Drawing.Size(776, 301)
        Me.TabCatalogo.TabIndex = 0
        Me.TabCatalogo.Text = "Catalogo General de Maquinaria"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId_Maquinaria, Me.ColImagen, Me.ColVerFoto, Me.ColAlta, Me.ColId_Cliente, Me.ColCliente, Me.ColMarca, Me.ColTipo, Me.ColModelo, Me.ColArticulo, Me.ColSerie, Me.ColSerieMotor, Me.ColSerieTransmision, Me.ColOC, Me.ColRecPed, Me.ColCosto, Me.ColAcondicionamiento, Me.ColCostoFinal, Me.ColHrsMO, Me.ColUltUbicacion, Me.ColFum, Me.ColUsuario, Me.ColComentarios})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(2, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.Size = New System.Drawing.Size(772, 177)
        Me.Grid.TabIndex = 1
        '
        'FrameConsultas
        '
        Me.FrameConsultas.BackColor = System.Drawing.Color.White
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.CboClasificacionFiltro)
        Me.FrameConsultas.Controls.Add(Me.chk_EsPropiaFiltro)
        Me.FrameConsultas.Controls.Add(Me.TxtNumeroSerie)
        Me.FrameConsultas.Controls.Add(Me.TxtModelo)
        Me.FrameConsultas.Controls.Add(Me.TxtIdMaquinariaFiltro)
        Me.FrameConsultas.Controls.Add(Me.BtnBuscaMaquinaria)
        Me.FrameConsultas.Controls.Add(Me.Label32)
        Me.FrameConsultas.Controls.Add(Me.TxtSerieFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label1)
        Me.FrameConsultas.Controls.Add(Me.CmdRefrescar)
        Me.FrameConsultas.Controls.Add(Me.CmdReporte)
        Me.FrameConsultas.Controls.Add(Me.Label12)
        Me.FrameConsultas.Controls.Add(Me.cmdBuscaClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtId_ClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Controls.Add(Me.Label5)
        Me.FrameConsultas.Controls.Add(Me.CboModeloFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label3)
        Me.FrameConsultas.Controls.Add(Me.Label7)
        Me.FrameConsultas.Controls.Add(Me.CboTipoMaquinariaFiltro)
        Me.FrameConsultas.Controls.Add(Me.CboMarcaFiltro)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(2, 178)
        Me.FrameConsultas.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.FrameConsultas.Size = New System.Drawing.Size(772, 120)
        Me.FrameConsultas.TabIndex = 1
        Me.FrameConsultas.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(588, 44)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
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
        Me.CboClasificacionFiltro.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CboClasificacionFiltro.Name = "CboClasificacionFiltro"
        Me.CboClasificacionFiltro.Size = New System.Drawing.Size(90, 21)
        Me.CboClasificacionFiltro.TabIndex = 392
        '
        'chk_EsPropiaFiltro
        '
        Me.chk_EsPropiaFiltro.AutoSize = True
        Me.chk_EsPropiaFiltro.BackColor = System.Drawing.Color.White
        Me.chk_EsPropiaFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_EsPropiaFiltro.ForeColor = System.Drawing.Color.Black
        Me.chk_EsPropiaFiltro.Location = New System.Drawing.Point(440, 44)
        Me.chk_EsPropiaFiltro.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chk_EsPropiaFiltro.Name = "chk_EsPropiaFiltro"
        Me.chk_EsPropiaFiltro.Size = New System.Drawing.Size(143, 17)
        Me.chk_EsPropiaFiltro.TabIndex = 7
        Me.chk_EsPropiaFiltro.Text = "Es Maquinaria Propia"
        Me.chk_EsPropiaFiltro.UseVisualStyleBackColor = False
        '
        'TxtNumeroSerie
        '
        Me.TxtNumeroSerie.BackColor = System.Drawing.Color.White
        Me.TxtNumeroSerie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNumeroSerie.Enabled = False
        Me.TxtNumeroSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumeroSerie.Location = New System.Drawing.Point(434, 66)
        Me.TxtNumeroSerie.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtNumeroSerie.Name = "TxtNumeroSerie"
        Me.TxtNumeroSerie.Size = New System.Drawing.Size(150, 20)
        Me.TxtNumeroSerie.TabIndex = 11
        '
        'TxtModelo
        '
        Me.TxtModelo.BackColor = System.Drawing.Color.White
        Me.TxtModelo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtModelo.Enabled = False
        Me.TxtModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModelo.Location = New System.Drawing.Point(373, 66)
        Me.TxtModelo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.Size = New System.Drawing.Size(60, 20)
        Me.TxtModelo.TabIndex = 10
        '
        'TxtIdMaquinariaFiltro
        '
        Me.TxtIdMaquinariaFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIdMaquinariaFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdMaquinariaFiltro.Location = New System.Drawing.Point(298, 67)
        Me.TxtIdMaquinariaFiltro.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtIdMaquinariaFiltro.Name = "TxtIdMaquinariaFiltro"
        Me.TxtIdMaquinariaFiltro.Size = New System.Drawing.Size(50, 21)
        Me.TxtIdMaquinariaFiltro.TabIndex = 8
        Me.TxtIdMaquinariaFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnBuscaMaquinaria
        '
        Me.BtnBuscaMaquinaria.Image = CType(resources.GetObject("BtnBuscaMaquinaria.Image"), System.Drawing.Image)
        Me.BtnBuscaMaquinaria.Location = New System.Drawing.Point(349, 65)
        Me.BtnBuscaMaquinaria.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnBuscaMaquinaria.Name = "BtnBuscaMaquinaria"
        Me.BtnBuscaMaquinaria.Size = New System.Drawing.Size(20, 23)
        Me.BtnBuscaMaquinaria.TabIndex = 9
        Me.BtnBuscaMaquinaria.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(214, 71)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 13)
        Me.Label32.TabIndex = 390
        Me.Label32.Text = "Maquinaria   :"
        '
        'TxtSerieFiltro
        '
        Me.TxtSerieFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSerieFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieFiltro.Location = New System.Drawing.Point(58, 93)
        Me.TxtSerieFiltro.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtSerieFiltro.Name = "TxtSerieFiltro"
        Me.TxtSerieFiltro.Size = New System.Drawing.Size(150, 21)
        Me.TxtSerieFiltro.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 96)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 259
        Me.Label1.Text = "Serie     :"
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
        Me.CmdRefrescar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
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
        Me.CmdReporte.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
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
        Me.Label12.Location = New System.Drawing.Point(214, 97)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 258
        Me.Label12.Text = "Cliente         :"
        '
        'cmdBuscaClienteFiltro
        '
        Me.cmdBuscaClienteFiltro.Image = CType(resources.GetObject("cmdBuscaClienteFiltro.Image"), System.Drawing.Image)
        Me.cmdBuscaClienteFiltro.Location = New System.Drawing.Point(349, 91)
        Me.cmdBuscaClienteFiltro.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdBuscaClienteFiltro.Name = "cmdBuscaClienteFiltro"
        Me.cmdBuscaClienteFiltro.Size = New System.Drawing.Size(20, 23)
        Me.cmdBuscaClienteFiltro.TabIndex = 13
        Me.cmdBuscaClienteFiltro.UseVisualStyleBackColor = True
        '
        'txtClienteFiltro
        '
        Me.txtClienteFiltro.BackColor = System.Drawing.Color.White
        Me.txtClienteFiltro.Enabled = False
        Me.txtClienteFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClienteFiltro.Location = New System.Drawing.Point(374, 92)
        Me.txtClienteFiltro.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtClienteFiltro.Name = "txtClienteFiltro"
        Me.txtClienteFiltro.Size = New System.Drawing.Size(210, 21)
        Me.txtClienteFiltro.TabIndex = 14
        '
        'txtId_ClienteFiltro
        '
        Me.txtId_ClienteFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtId_ClienteFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_ClienteFiltro.Location = New System.Drawing.Point(298, 93)
        Me.txtId_ClienteFiltro.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtId_ClienteFiltro.MaxLength = 6
        Me.txtId_ClienteFiltro.Name = "txtId_ClienteFiltro"
        Me.txtId_ClienteFiltro.Size = New System.Drawing.Size(50, 21)
        Me.txtId_ClienteFiltro.TabIndex = 12
        Me.txtId_ClienteFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(2, 14)
        Me.Barra.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(764, 21)
        Me.Barra.Step = 1
        Me.Barra.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(214, 45)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "Modelo         :"
        '
        'CboModeloFiltro
        '
        Me.CboModeloFiltro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboModeloFiltro.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboModeloFiltro.BackColor = System.Drawing.Color.White
        Me.CboModeloFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboModeloFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboModeloFiltro.FormattingEnabled = True
        Me.CboModeloFiltro.Location = New System.Drawing.Point(298, 41)
        Me.CboModeloFiltro.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CboModeloFiltro.Name = "CboModeloFiltro"
        Me.CboModeloFiltro.Size = New System.Drawing.Size(135, 21)
        Me.CboModeloFiltro.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 71)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 247
        Me.Label3.Text = "Tipo      :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 45)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 244
        Me.Label7.Text = "Marca  :"
        '
        'CboTipoMaquinariaFiltro
        '
        Me.CboTipoMaquinariaFiltro.BackColor = System.Drawing.Color.White
        Me.CboTipoMaquinariaFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoMaquinariaFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoMaquinariaFiltro.FormattingEnabled = True
        Me.CboTipoMaquinariaFiltro.Location = New System.Drawing.Point(58, 67)
        Me.CboTipoMaquinariaFiltro.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CboTipoMaquinariaFiltro.Name = "CboTipoMaquinariaFiltro"
        Me.CboTipoMaquinariaFiltro.Size = New System.Drawing.Size(150, 21)
        Me.CboTipoMaquinariaFiltro.TabIndex = 4
        '
        'CboMarcaFiltro
        '
        Me.CboMarcaFiltro.BackColor = System.Drawing.Color.White
        Me.CboMarcaFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMarcaFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMarcaFiltro.FormattingEnabled = True
        Me.CboMarcaFiltro.Location = New System.Drawing.Point(58, 41)
        Me.CboMarcaFiltro.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CboMarcaFiltro.Name = "CboMarcaFiltro"
        Me.CboMarcaFiltro.Size = New System.Drawing.Size(150, 21)
        Me.CboMarcaFiltro.TabIndex = 3
        '
        'TabDatos
        '
        Me.TabDatos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabDatos.Controls.Add(Me.Frm_Datos)
        Me.TabDatos.Location = New System.Drawing.Point(4, 22)
        Me.TabDatos.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabDatos.Name = "TabDatos"
        Me.TabDatos.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabDatos.Size = New System.Drawing.Size(776, 301)
        Me.TabDatos.TabIndex = 1
        Me.TabDatos.Text = "Detalle de la Maquinaria"
        '
        'Frm_Datos
        '
        Me.Frm_Datos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Frm_Datos.Controls.Add(Me.btnBorrarImg)
        Me.Frm_Datos.Controls.Add(Me.btnbuscar)
        Me.Frm_Datos.Controls.Add(Me.pictureBox1)
        Me.Frm_Datos.Controls.Add(Me.Label10)
        Me.Frm_Datos.Controls.Add(Me.txtSerieTransmision)
        Me.Frm_Datos.Controls.Add(Me.Label9)
        Me.Frm_Datos.Controls.Add(Me.txtSerieMotor)
        Me.Frm_Datos.Controls.Add(Me.Label8)
        Me.Frm_Datos.Controls.Add(Me.Label6)
        Me.Frm_Datos.Controls.Add(Me.txtFamiliaMusada)
        Me.Frm_Datos.Controls.Add(Me.txtDeptoMusada)
        Me.Frm_Datos.Controls.Add(Me.txtDivisionMusada)
        Me.Frm_Datos.Controls.Add(Me.txtIVA)
        Me.Frm_Datos.Controls.Add(Me.txtFamiliaMnueva)
        Me.Frm_Datos.Controls.Add(Me.txtDeptoMnueva)
        Me.Frm_Datos.Controls.Add(Me.txtDivisionMnueva)
        Me.Frm_Datos.Controls.Add(Me.CboClasificacion)
        Me.Frm_Datos.Controls.Add(Me.chk_EsPropia)
        Me.Frm_Datos.Controls.Add(Me.TxtId_Maquinaria)
        Me.Frm_Datos.Controls.Add(Me.Label2)
        Me.Frm_Datos.Controls.Add(Me.CboModelo)
        Me.Frm_Datos.Controls.Add(Me.TxtComentarios)
        Me.Frm_Datos.Controls.Add(Me.txtId_Usuario)
        Me.Frm_Datos.Controls.Add(Me.TxtFum)
        Me.Frm_Datos.Controls.Add(Me.TxtUsuario)
        Me.Frm_Datos.Controls.Add(Me.Label42)
        Me.Frm_Datos.Controls.Add(Me.Label41)
        Me.Frm_Datos.Controls.Add(Me.CboTipoMaquinaria)
        Me.Frm_Datos.Controls.Add(Me.TxtSerie)
        Me.Frm_Datos.Controls.Add(Me.Label27)
        Me.Frm_Datos.Controls.Add(Me.DpFecha)
        Me.Frm_Datos.Controls.Add(Me.Label45)
        Me.Frm_Datos.Controls.Add(Me.Label34)
        Me.Frm_Datos.Controls.Add(Me.Label26)
        Me.Frm_Datos.Controls.Add(Me.Label22)
        Me.Frm_Datos.Controls.Add(Me.Label21)
        Me.Frm_Datos.Controls.Add(Me.Label16)
        Me.Frm_Datos.Controls.Add(Me.BtnBuscaCliente)
        Me.Frm_Datos.Controls.Add(Me.TxtId_Cliente)
        Me.Frm_Datos.Controls.Add(Me.CboMarca)
        Me.Frm_Datos.Controls.Add(Me.TxtNomCliente)
        Me.Frm_Datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Datos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Datos.Location = New System.Drawing.Point(2, 3)
        Me.Frm_Datos.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Frm_Datos.Name = "Frm_Datos"
        Me.Frm_Datos.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Frm_Datos.Size = New System.Drawing.Size(772, 295)
        Me.Frm_Datos.TabIndex = 293
        Me.Frm_Datos.TabStop = False
        '
        'btnBorrarImg
        '
        Me.btnBorrarImg.Location = New System.Drawing.Point(173, 252)
        Me.btnBorrarImg.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnBorrarImg.Name = "btnBorrarImg"
        Me.btnBorrarImg.Size = New System.Drawing.Size(67, 21)
        Me.btnBorrarImg.TabIndex = 364
        Me.btnBorrarImg.Text = "Borrar"
        Me.btnBorrarImg.UseVisualStyleBackColor = True
        '
        'btnbuscar
        '
        Me.btnbuscar.Location = New System.Drawing.Point(246, 217)
        Me.btnbuscar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnbuscar.Name = "btnbuscar"
        Me.btnbuscar.Size = New System.Drawing.Size(67, 39)
        Me.btnbuscar.TabIndex = 363
        Me.btnbuscar.Text = "Buscar Imagen"
        Me.btnbuscar.UseVisualStyleBackColor = True
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pictureBox1.Location = New System.Drawing.Point(7, 55)
        Me.pictureBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(233, 205)
        Me.pictureBox1.TabIndex = 362
        Me.pictureBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(246, 85)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 361
        Me.Label10.Text = "Clasificación   :"
        '
        'txtSerieTransmision
        '
        Me.txtSerieTransmision.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSerieTransmision.Enabled = False
        Me.txtSerieTransmision.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieTransmision.Location = New System.Drawing.Point(644, 153)
        Me.txtSerieTransmision.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtSerieTransmision.MaxLength = 10
        Me.txtSerieTransmision.Name = "txtSerieTransmision"
        Me.txtSerieTransmision.Size = New System.Drawing.Size(120, 21)
        Me.txtSerieTransmision.TabIndex = 359
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(546, 156)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 13)
        Me.Label9.TabIndex = 360
        Me.Label9.Text = "Serie  Transmision:"
        '
        'txtSerieMotor
        '
        Me.txtSerieMotor.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSerieMotor.Enabled = False
        Me.txtSerieMotor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieMotor.Location = New System.Drawing.Point(644, 129)
        Me.txtSerieMotor.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtSerieMotor.MaxLength = 10
        Me.txtSerieMotor.Name = "txtSerieMotor"
        Me.txtSerieMotor.Size = New System.Drawing.Size(120, 21)
        Me.txtSerieMotor.TabIndex = 357
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(546, 132)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 358
        Me.Label8.Text = "Serie  Motor:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Red
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(5, 271)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(334, 19)
        Me.Label6.TabIndex = 356
        Me.Label6.Text = "Nota: Capurar los ultimos 7 digitos de la serie"
        '
        'txtFamiliaMusada
        '
        Me.txtFamiliaMusada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtFamiliaMusada.Enabled = False
        Me.txtFamiliaMusada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamiliaMusada.Location = New System.Drawing.Point(674, 19)
        Me.txtFamiliaMusada.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtFamiliaMusada.Name = "txtFamiliaMusada"
        Me.txtFamiliaMusada.Size = New System.Drawing.Size(45, 21)
        Me.txtFamiliaMusada.TabIndex = 29
        Me.txtFamiliaMusada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFamiliaMusada.Visible = False
        '
        'txtDeptoMusada
        '
        Me.txtDeptoMusada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDeptoMusada.Enabled = False
        Me.txtDeptoMusada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeptoMusada.Location = New System.Drawing.Point(625, 19)
        Me.txtDeptoMusada.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtDeptoMusada.Name = "txtDeptoMusada"
        Me.txtDeptoMusada.Size = New System.Drawing.Size(45, 21)
        Me.txtDeptoMusada.TabIndex = 28
        Me.txtDeptoMusada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDeptoMusada.Visible = False
        '
        'txtDivisionMusada
        '
        Me.txtDivisionMusada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDivisionMusada.Enabled = False
        Me.txtDivisionMusada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDivisionMusada.Location = New System.Drawing.Point(577, 19)
        Me.txtDivisionMusada.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtDivisionMusada.Name = "txtDivisionMusada"
        Me.txtDivisionMusada.Size = New System.Drawing.Size(45, 21)
        Me.txtDivisionMusada.TabIndex = 27
        Me.txtDivisionMusada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDivisionMusada.Visible = False
        '
        'txtIVA
        '
        Me.txtIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtIVA.Enabled = False
        Me.txtIVA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIVA.Location = New System.Drawing.Point(728, 19)
        Me.txtIVA.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtIVA.Name = "txtIVA"
        Me.txtIVA.Size = New System.Drawing.Size(36, 21)
        Me.txtIVA.TabIndex = 39
        Me.txtIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIVA.Visible = False
        '
        'txtFamiliaMnueva
        '
        Me.txtFamiliaMnueva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtFamiliaMnueva.Enabled = False
        Me.txtFamiliaMnueva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamiliaMnueva.Location = New System.Drawing.Point(677, 19)
        Me.txtFamiliaMnueva.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtFamiliaMnueva.Name = "txtFamiliaMnueva"
        Me.txtFamiliaMnueva.Size = New System.Drawing.Size(45, 21)
        Me.txtFamiliaMnueva.TabIndex = 30
        Me.txtFamiliaMnueva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFamiliaMnueva.Visible = False
        '
        'txtDeptoMnueva
        '
        Me.txtDeptoMnueva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDeptoMnueva.Enabled = False
        Me.txtDeptoMnueva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeptoMnueva.Location = New System.Drawing.Point(628, 20)
        Me.txtDeptoMnueva.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtDeptoMnueva.Name = "txtDeptoMnueva"
        Me.txtDeptoMnueva.Size = New System.Drawing.Size(45, 21)
        Me.txtDeptoMnueva.TabIndex = 32
        Me.txtDeptoMnueva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDeptoMnueva.Visible = False
        '
        'txtDivisionMnueva
        '
        Me.txtDivisionMnueva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDivisionMnueva.Enabled = False
        Me.txtDivisionMnueva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDivisionMnueva.Location = New System.Drawing.Point(577, 19)
        Me.txtDivisionMnueva.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtDivisionMnueva.Name = "txtDivisionMnueva"
        Me.txtDivisionMnueva.Size = New System.Drawing.Size(45, 21)
        Me.txtDivisionMnueva.TabIndex = 31
        Me.txtDivisionMnueva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDivisionMnueva.Visible = False
        '
        'CboClasificacion
        '
        Me.CboClasificacion.FormattingEnabled = True
        Me.CboClasificacion.Location = New System.Drawing.Point(325, 81)
        Me.CboClasificacion.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CboClasificacion.Name = "CboClasificacion"
        Me.CboClasificacion.Size = New System.Drawing.Size(90, 21)
        Me.CboClasificacion.TabIndex = 26
        '
        'chk_EsPropia
        '
        Me.chk_EsPropia.AutoSize = True
        Me.chk_EsPropia.BackColor = System.Drawing.Color.White
        Me.chk_EsPropia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_EsPropia.ForeColor = System.Drawing.Color.Black
        Me.chk_EsPropia.Location = New System.Drawing.Point(434, 21)
        Me.chk_EsPropia.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chk_EsPropia.Name = "chk_EsPropia"
        Me.chk_EsPropia.Size = New System.Drawing.Size(77, 17)
        Me.chk_EsPropia.TabIndex = 25
        Me.chk_EsPropia.Text = "Es Propia"
        Me.chk_EsPropia.UseVisualStyleBackColor = False
        '
        'TxtId_Maquinaria
        '
        Me.TxtId_Maquinaria.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtId_Maquinaria.Enabled = False
        Me.TxtId_Maquinaria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Maquinaria.Location = New System.Drawing.Point(338, 19)
        Me.TxtId_Maquinaria.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtId_Maquinaria.Name = "TxtId_Maquinaria"
        Me.TxtId_Maquinaria.Size = New System.Drawing.Size(84, 21)
        Me.TxtId_Maquinaria.TabIndex = 24
        Me.TxtId_Maquinaria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(248, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 355
        Me.Label2.Text = "Id Maquinaria :"
        '
        'CboModelo
        '
        Me.CboModelo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboModelo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboModelo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboModelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboModelo.Enabled = False
        Me.CboModelo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboModelo.FormattingEnabled = True
        Me.CboModelo.Items.AddRange(New Object() {"GASTOS", "FLETES INTERNOS", "VIAJ"})
        Me.CboModelo.Location = New System.Drawing.Point(325, 153)
        Me.CboModelo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CboModelo.Name = "CboModelo"
        Me.CboModelo.Size = New System.Drawing.Size(215, 21)
        Me.CboModelo.TabIndex = 41
        '
        'TxtComentarios
        '
        Me.TxtComentarios.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtComentarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtComentarios.Enabled = False
        Me.TxtComentarios.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentarios.Location = New System.Drawing.Point(325, 180)
        Me.TxtComentarios.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtComentarios.Multiline = True
        Me.TxtComentarios.Name = "TxtComentarios"
        Me.TxtComentarios.Size = New System.Drawing.Size(316, 43)
        Me.TxtComentarios.TabIndex = 45
        '
        'txtId_Usuario
        '
        Me.txtId_Usuario.BackColor = System.Drawing.Color.White
        Me.txtId_Usuario.Enabled = False
        Me.txtId_Usuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_Usuario.Location = New System.Drawing.Point(586, 227)
        Me.txtId_Usuario.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtId_Usuario.Name = "txtId_Usuario"
        Me.txtId_Usuario.Size = New System.Drawing.Size(186, 21)
        Me.txtId_Usuario.TabIndex = 40
        Me.txtId_Usuario.Visible = False
        '
        'TxtFum
        '
        Me.TxtFum.BackColor = System.Drawing.Color.White
        Me.TxtFum.Enabled = False
        Me.TxtFum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFum.Location = New System.Drawing.Point(583, 273)
        Me.TxtFum.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtFum.Name = "TxtFum"
        Me.TxtFum.Size = New System.Drawing.Size(186, 21)
        Me.TxtFum.TabIndex = 44
        '
        'TxtUsuario
        '
        Me.TxtUsuario.BackColor = System.Drawing.Color.White
        Me.TxtUsuario.Enabled = False
        Me.TxtUsuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUsuario.Location = New System.Drawing.Point(584, 250)
        Me.TxtUsuario.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtUsuario.Name = "TxtUsuario"
        Me.TxtUsuario.Size = New System.Drawing.Size(186, 21)
        Me.TxtUsuario.TabIndex = 42
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(500, 279)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(76, 13)
        Me.Label42.TabIndex = 350
        Me.Label42.Text = "Fum              :"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(500, 260)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(77, 13)
        Me.Label41.TabIndex = 349
        Me.Label41.Text = "Usuario        :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(247, 108)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(76, 13)
        Me.Label27.TabIndex = 307
        Me.Label27.Text = "Marca            :"
        '
        'DpFecha
        '
        Me.DpFecha.Enabled = False
        Me.DpFecha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(644, 81)
        Me.DpFecha.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(95, 21)
        Me.DpFecha.TabIndex = 37
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(248, 183)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 13)
        Me.Label45.TabIndex = 295
        Me.Label45.Text = "Comentarios  :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(247, 55)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(79, 13)
        Me.Label34.TabIndex = 291
        Me.Label34.Text = "Cliente #        :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(546, 85)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(83, 13)
        Me.Label26.TabIndex = 283
        Me.Label26.Text = " Fecha de Alta :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(245, 129)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 13)
        Me.Label22.TabIndex = 279
        Me.Label22.Text = "Tipo Maquina  :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(248, 156)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 13)
        Me.Label21.TabIndex = 278
        Me.Label21.Text = "Modelo           :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(547, 110)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 13)
        Me.Label16.TabIndex = 274
        Me.Label16.Text = "Serie  Maquinaria :"
        '
        'BtnBuscaCliente
        '
        Me.BtnBuscaCliente.Enabled = False
        Me.BtnBuscaCliente.Image = CType(resources.GetObject("BtnBuscaCliente.Image"), System.Drawing.Image)
        Me.BtnBuscaCliente.Location = New System.Drawing.Point(389, 50)
        Me.BtnBuscaCliente.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnBuscaCliente.Name = "BtnBuscaCliente"
        Me.BtnBuscaCliente.Size = New System.Drawing.Size(20, 23)
        Me.BtnBuscaCliente.TabIndex = 34
        Me.BtnBuscaCliente.UseVisualStyleBackColor = True
        '
        'TxtId_Cliente
        '
        Me.TxtId_Cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Cliente.Enabled = False
        Me.TxtId_Cliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Cliente.Location = New System.Drawing.Point(325, 52)
        Me.TxtId_Cliente.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtId_Cliente.Name = "TxtId_Cliente"
        Me.TxtId_Cliente.Size = New System.Drawing.Size(60, 21)
        Me.TxtId_Cliente.TabIndex = 33
        Me.TxtId_Cliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CboMarca
        '
        Me.CboMarca.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboMarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMarca.Enabled = False
        Me.CboMarca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMarca.FormattingEnabled = True
        Me.CboMarca.Location = New System.Drawing.Point(325, 104)
        Me.CboMarca.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CboMarca.Name = "CboMarca"
        Me.CboMarca.Size = New System.Drawing.Size(215, 21)
        Me.CboMarca.TabIndex = 36
        '
        'TxtNomCliente
        '
        Me.TxtNomCliente.BackColor = System.Drawing.Color.White
        Me.TxtNomCliente.Enabled = False
        Me.TxtNomCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomCliente.Location = New System.Drawing.Point(444, 52)
        Me.TxtNomCliente.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtNomCliente.Name = "TxtNomCliente"
        Me.TxtNomCliente.Size = New System.Drawing.Size(318, 21)
        Me.TxtNomCliente.TabIndex = 35
        '
        'ColId_Maquinaria
        '
        Me.ColId_Maquinaria.Frozen = True
        Me.ColId_Maquinaria.HeaderText = "Id"
        Me.ColId_Maquinaria.Name = "ColId_Maquinaria"
        Me.ColId_Maquinaria.Width = 50
        '
        'ColImagen
        '
        Me.ColImagen.HeaderText = "Imagen"
        Me.ColImagen.Name = "ColImagen"
        Me.ColImagen.Visible = False
        '
        'ColVerFoto
        '
        Me.ColVerFoto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColVerFoto.HeaderText = "VerFoto"
        Me.ColVerFoto.Name = "ColVerFoto"
        Me.ColVerFoto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColVerFoto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColVerFoto.Width = 70
        '
        'ColAlta
        '
        Me.ColAlta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColAlta.HeaderText = "Alta"
        Me.ColAlta.Name = "ColAlta"
        Me.ColAlta.Width = 51
        '
        'ColId_Cliente
        '
        Me.ColId_Cliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_Cliente.HeaderText = "Id_Cliente"
        Me.ColId_Cliente.Name = "ColId_Cliente"
        Me.ColId_Cliente.Width = 81
        '
        'ColCliente
        '
        Me.ColCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCliente.HeaderText = "Cliente"
        Me.ColCliente.Name = "ColCliente"
        Me.ColCliente.Width = 65
        '
        'ColMarca
        '
        Me.ColMarca.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMarca.HeaderText = "Marca"
        Me.ColMarca.Name = "ColMarca"
        Me.ColMarca.Width = 61
        '
        'ColTipo
        '
        Me.ColTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTipo.HeaderText = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.Width = 52
        '
        'ColModelo
        '
        Me.ColModelo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColModelo.HeaderText = "Modelo"
        Me.ColModelo.Name = "ColModelo"
        Me.ColModelo.Width = 66
        '
        'ColArticulo
        '
        Me.ColArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColArticulo.HeaderText = "Articulo"
        Me.ColArticulo.Name = "ColArticulo"
        Me.ColArticulo.Width = 68
        '
        'ColSerie
        '
        Me.ColSerie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerie.HeaderText = "Serie"
        Me.ColSerie.Name = "ColSerie"
        Me.ColSerie.Width = 56
        '
        'ColSerieMotor
        '
        Me.ColSerieMotor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerieMotor.HeaderText = "Serie Motor"
        Me.ColSerieMotor.Name = "ColSerieMotor"
        Me.ColSerieMotor.Width = 87
        '
        'ColSerieTransmision
        '
        Me.ColSerieTransmision.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerieTransmision.HeaderText = "Serie Transmision"
        Me.ColSerieTransmision.Name = "ColSerieTransmision"
        Me.ColSerieTransmision.Width = 105
        '
        'ColOC
        '
        Me.ColOC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColOC.HeaderText = "OC"
        Me.ColOC.Name = "ColOC"
        Me.ColOC.Width = 47
        '
        'ColRecPed
        '
        Me.ColRecPed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColRecPed.HeaderText = "RecPed"
        Me.ColRecPed.Name = "ColRecPed"
        Me.ColRecPed.Width = 68
        '
        'ColCosto
        '
        Me.ColCosto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCosto.HeaderText = "Costo"
        Me.ColCosto.Name = "ColCosto"
        Me.ColCosto.Width = 60
        '
        'ColAcondicionamiento
        '
        Me.ColAcondicionamiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColAcondicionamiento.HeaderText = "Acondicionamiento"
        Me.ColAcondicionamiento.Name = "ColAcondicionamiento"
        Me.ColAcondicionamiento.Width = 121
        '
        'ColCostoFinal
        '
        Me.ColCostoFinal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCostoFinal.HeaderText = "CostoFinal"
        Me.ColCostoFinal.Name = "ColCostoFinal"
        Me.ColCostoFinal.Width = 82
        '
        'ColHrsMO
        '
        Me.ColHrsMO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHrsMO.HeaderText = "Hrs MO"
        Me.ColHrsMO.Name = "ColHrsMO"
        Me.ColHrsMO.Width = 48
        '
        'ColUltUbicacion
        '
        Me.ColUltUbicacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColUltUbicacion.HeaderText = "Ultima Ubicacion"
        Me.ColUltUbicacion.Name = "ColUltUbicacion"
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
        'ColComentarios
        '
        Me.ColComentarios.HeaderText = "Comentarios"
        Me.ColComentarios.Name = "ColComentarios"
        Me.ColComentarios.Width = 270
        '
        'FrmMaquinaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 392)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Controls.Add(Me.SSTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "FrmMaquinaria"
        Me.Text = "Catalogo de Maquinaria"
        Me.FrameOpciones.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.TabCatalogo.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.TabDatos.ResumeLayout(False)
        Me.Frm_Datos.ResumeLayout(False)
        Me.Frm_Datos.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
