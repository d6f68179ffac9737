<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbcInspeccionMaquinaria
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAbcInspeccionMaquinaria))
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.CmdConsultar = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdEliminar = New System.Windows.Forms.Button()
        Me.CmdNuevo = New System.Windows.Forms.Button()
        Me.CmdModificar = New System.Windows.Forms.Button()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabCatalogo = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColSeriechk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFolioChk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Maquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMarca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColModelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieChasis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieMotor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieTransmision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColComentarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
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
        Me.txtFolio = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSerie = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FrameOpciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabCatalogo.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrameOpciones
        '
        Me.FrameOpciones.Controls.Add(Me.CmdConsultar)
        Me.FrameOpciones.Controls.Add(Me.CmdEliminar)
        Me.FrameOpciones.Controls.Add(Me.CmdNuevo)
        Me.FrameOpciones.Controls.Add(Me.CmdModificar)
        Me.FrameOpciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameOpciones.Location = New System.Drawing.Point(0, 457)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(944, 65)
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
        Me.CmdSalir.Location = New System.Drawing.Point(837, 35)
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
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(944, 464)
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
        Me.TabCatalogo.Size = New System.Drawing.Size(936, 438)
        Me.TabCatalogo.TabIndex = 0
        Me.TabCatalogo.Text = "Registro de Check List"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSeriechk, Me.ColFolioChk, Me.ColFecha, Me.ColId_Cliente, Me.ColCliente, Me.ColId_Maquinaria, Me.ColMarca, Me.ColTipo, Me.ColModelo, Me.ColSerieChasis, Me.ColSerieMotor, Me.ColSerieTransmision, Me.ColFum, Me.ColUsuario, Me.ColComentarios})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.Size = New System.Drawing.Size(930, 331)
        Me.Grid.TabIndex = 1
        '
        'ColSeriechk
        '
        Me.ColSeriechk.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSeriechk.Frozen = True
        Me.ColSeriechk.HeaderText = "Serie"
        Me.ColSeriechk.Name = "ColSeriechk"
        Me.ColSeriechk.Width = 56
        '
        'ColFolioChk
        '
        Me.ColFolioChk.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFolioChk.Frozen = True
        Me.ColFolioChk.HeaderText = "Folio"
        Me.ColFolioChk.Name = "ColFolioChk"
        Me.ColFolioChk.Width = 54
        '
        'ColFecha
        '
        Me.ColFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFecha.Frozen = True
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 61
        '
        'ColId_Cliente
        '
        Me.ColId_Cliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_Cliente.Frozen = True
        Me.ColId_Cliente.HeaderText = "Id_Cliente"
        Me.ColId_Cliente.Name = "ColId_Cliente"
        Me.ColId_Cliente.Width = 81
        '
        'ColCliente
        '
        Me.ColCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCliente.Frozen = True
        Me.ColCliente.HeaderText = "Cliente"
        Me.ColCliente.Name = "ColCliente"
        Me.ColCliente.Width = 65
        '
        'ColId_Maquinaria
        '
        Me.ColId_Maquinaria.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_Maquinaria.Frozen = True
        Me.ColId_Maquinaria.HeaderText = "Id"
        Me.ColId_Maquinaria.Name = "ColId_Maquinaria"
        Me.ColId_Maquinaria.Width = 42
        '
        'ColMarca
        '
        Me.ColMarca.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMarca.Frozen = True
        Me.ColMarca.HeaderText = "Marca"
        Me.ColMarca.Name = "ColMarca"
        Me.ColMarca.Width = 61
        '
        'ColTipo
        '
        Me.ColTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTipo.Frozen = True
        Me.ColTipo.HeaderText = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.Width = 52
        '
        'ColModelo
        '
        Me.ColModelo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColModelo.Frozen = True
        Me.ColModelo.HeaderText = "Modelo"
        Me.ColModelo.Name = "ColModelo"
        Me.ColModelo.Width = 66
        '
        'ColSerieChasis
        '
        Me.ColSerieChasis.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerieChasis.Frozen = True
        Me.ColSerieChasis.HeaderText = "Serie Chasis"
        Me.ColSerieChasis.Name = "ColSerieChasis"
        Me.ColSerieChasis.Width = 83
        '
        'ColSerieMotor
        '
        Me.ColSerieMotor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerieMotor.Frozen = True
        Me.ColSerieMotor.HeaderText = "Serie Motor"
        Me.ColSerieMotor.Name = "ColSerieMotor"
        Me.ColSerieMotor.Width = 80
        '
        'ColSerieTransmision
        '
        Me.ColSerieTransmision.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerieTransmision.Frozen = True
        Me.ColSerieTransmision.HeaderText = "Serie Transmision"
        Me.ColSerieTransmision.Name = "ColSerieTransmision"
        Me.ColSerieTransmision.Width = 105
        '
        'ColFum
        '
        Me.ColFum.Frozen = True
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
        'FrameConsultas
        '
        Me.FrameConsultas.BackColor = System.Drawing.Color.White
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.txtSerie)
        Me.FrameConsultas.Controls.Add(Me.Label2)
        Me.FrameConsultas.Controls.Add(Me.CmdSalir)
        Me.FrameConsultas.Controls.Add(Me.txtFolio)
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
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 340)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(930, 95)
        Me.FrameConsultas.TabIndex = 1
        Me.FrameConsultas.TabStop = False
        '
        'TxtNumeroSerie
        '
        Me.TxtNumeroSerie.BackColor = System.Drawing.Color.White
        Me.TxtNumeroSerie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNumeroSerie.Enabled = False
        Me.TxtNumeroSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumeroSerie.Location = New System.Drawing.Point(421, 37)
        Me.TxtNumeroSerie.Name = "TxtNumeroSerie"
        Me.TxtNumeroSerie.Size = New System.Drawing.Size(187, 20)
        Me.TxtNumeroSerie.TabIndex = 11
        '
        'TxtModelo
        '
        Me.TxtModelo.BackColor = System.Drawing.Color.White
        Me.TxtModelo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtModelo.Enabled = False
        Me.TxtModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModelo.Location = New System.Drawing.Point(360, 37)
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.Size = New System.Drawing.Size(60, 20)
        Me.TxtModelo.TabIndex = 10
        '
        'TxtIdMaquinariaFiltro
        '
        Me.TxtIdMaquinariaFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIdMaquinariaFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdMaquinariaFiltro.Location = New System.Drawing.Point(287, 38)
        Me.TxtIdMaquinariaFiltro.Name = "TxtIdMaquinariaFiltro"
        Me.TxtIdMaquinariaFiltro.Size = New System.Drawing.Size(50, 21)
        Me.TxtIdMaquinariaFiltro.TabIndex = 8
        Me.TxtIdMaquinariaFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnBuscaMaquinaria
        '
        Me.BtnBuscaMaquinaria.Image = CType(resources.GetObject("BtnBuscaMaquinaria.Image"), System.Drawing.Image)
        Me.BtnBuscaMaquinaria.Location = New System.Drawing.Point(338, 36)
        Me.BtnBuscaMaquinaria.Name = "BtnBuscaMaquinaria"
        Me.BtnBuscaMaquinaria.Size = New System.Drawing.Size(21, 23)
        Me.BtnBuscaMaquinaria.TabIndex = 9
        Me.BtnBuscaMaquinaria.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(214, 42)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 13)
        Me.Label32.TabIndex = 390
        Me.Label32.Text = "Maquinaria   :"
        '
        'TxtSerieFiltro
        '
        Me.TxtSerieFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSerieFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieFiltro.Location = New System.Drawing.Point(58, 64)
        Me.TxtSerieFiltro.Name = "TxtSerieFiltro"
        Me.TxtSerieFiltro.Size = New System.Drawing.Size(150, 21)
        Me.TxtSerieFiltro.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 67)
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
        Me.CmdRefrescar.Location = New System.Drawing.Point(649, 35)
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
        Me.CmdReporte.Location = New System.Drawing.Point(741, 35)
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
        Me.Label12.Location = New System.Drawing.Point(214, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 258
        Me.Label12.Text = "Cliente         :"
        '
        'cmdBuscaClienteFiltro
        '
        Me.cmdBuscaClienteFiltro.Image = CType(resources.GetObject("cmdBuscaClienteFiltro.Image"), System.Drawing.Image)
        Me.cmdBuscaClienteFiltro.Location = New System.Drawing.Point(338, 62)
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
        Me.txtClienteFiltro.Location = New System.Drawing.Point(361, 63)
        Me.txtClienteFiltro.Name = "txtClienteFiltro"
        Me.txtClienteFiltro.Size = New System.Drawing.Size(247, 21)
        Me.txtClienteFiltro.TabIndex = 14
        '
        'txtId_ClienteFiltro
        '
        Me.txtId_ClienteFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtId_ClienteFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_ClienteFiltro.Location = New System.Drawing.Point(287, 64)
        Me.txtId_ClienteFiltro.MaxLength = 6
        Me.txtId_ClienteFiltro.Name = "txtId_ClienteFiltro"
        Me.txtId_ClienteFiltro.Size = New System.Drawing.Size(50, 21)
        Me.txtId_ClienteFiltro.TabIndex = 12
        Me.txtId_ClienteFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(657, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(273, 10)
        Me.Barra.Step = 1
        Me.Barra.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(214, 16)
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
        Me.CboModeloFiltro.Location = New System.Drawing.Point(287, 12)
        Me.CboModeloFiltro.Name = "CboModeloFiltro"
        Me.CboModeloFiltro.Size = New System.Drawing.Size(135, 21)
        Me.CboModeloFiltro.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 247
        Me.Label3.Text = "Tipo      :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 16)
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
        Me.CboTipoMaquinariaFiltro.Location = New System.Drawing.Point(58, 38)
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
        Me.CboMarcaFiltro.Location = New System.Drawing.Point(58, 12)
        Me.CboMarcaFiltro.Name = "CboMarcaFiltro"
        Me.CboMarcaFiltro.Size = New System.Drawing.Size(150, 21)
        Me.CboMarcaFiltro.TabIndex = 3
        '
        'txtFolio
        '
        Me.txtFolio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFolio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolio.Location = New System.Drawing.Point(545, 12)
        Me.txtFolio.Name = "txtFolio"
        Me.txtFolio.Size = New System.Drawing.Size(63, 21)
        Me.txtFolio.TabIndex = 391
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(509, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 392
        Me.Label2.Text = "Folio"
        '
        'txtSerie
        '
        Me.txtSerie.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSerie.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerie.Location = New System.Drawing.Point(460, 12)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(37, 21)
        Me.txtSerie.TabIndex = 393
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(428, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 394
        Me.Label4.Text = "Serie"
        '
        'FrmAbcInspeccionMaquinaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 522)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Controls.Add(Me.SSTab)
        Me.Name = "FrmAbcInspeccionMaquinaria"
        Me.Text = "Registro de Inspeccion de Maquinaria"
        Me.FrameOpciones.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.TabCatalogo.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents CmdModificar As System.Windows.Forms.Button
    Friend WithEvents FrameOpciones As System.Windows.Forms.GroupBox
    Private WithEvents CmdConsultar As System.Windows.Forms.Button
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents CmdEliminar As System.Windows.Forms.Button
    Private WithEvents CmdNuevo As System.Windows.Forms.Button
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabCatalogo As System.Windows.Forms.TabPage
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents FrameConsultas As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSerieFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents CmdRefrescar As System.Windows.Forms.Button
    Private WithEvents CmdReporte As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdBuscaClienteFiltro As System.Windows.Forms.Button
    Friend WithEvents txtClienteFiltro As System.Windows.Forms.TextBox
    Friend WithEvents txtId_ClienteFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CboModeloFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CboTipoMaquinariaFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents CboMarcaFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents TxtNumeroSerie As System.Windows.Forms.TextBox
    Friend WithEvents TxtModelo As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdMaquinariaFiltro As System.Windows.Forms.TextBox
    Friend WithEvents BtnBuscaMaquinaria As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ColSeriechk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFolioChk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId_Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId_Maquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMarca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColModelo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerieChasis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerieMotor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerieTransmision As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColComentarios As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFolio As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSerie As System.Windows.Forms.TextBox
End Class
