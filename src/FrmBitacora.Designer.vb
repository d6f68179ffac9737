<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBitacora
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBitacora))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Me.FrameOpciones = New System.Windows.Forms.GroupBox
        Me.CmdConsultar = New System.Windows.Forms.Button
        Me.CmdCancela = New System.Windows.Forms.Button
        Me.CmdAceptar = New System.Windows.Forms.Button
        Me.CmdSalir = New System.Windows.Forms.Button
        Me.CmdEliminar = New System.Windows.Forms.Button
        Me.CmdNuevo = New System.Windows.Forms.Button
        Me.CmdModificar = New System.Windows.Forms.Button
        Me.TabIndice = New System.Windows.Forms.TabPage
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.ColId_Registro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColEmpleado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColInicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColFin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColClasificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColSubClasificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Taller = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoServicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColServicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCotizacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColFactura = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColFum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FrmConsultas = New System.Windows.Forms.GroupBox
        Me.txtMovFiltro = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.BtnExportarAExcel = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.CboTipoServicio = New System.Windows.Forms.ComboBox
        Me.dpFin = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dpInicio = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.CboEmpresa = New System.Windows.Forms.ComboBox
        Me.CmdRefrescar = New System.Windows.Forms.Button
        Me.CmdReporte = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdBuscaEmpleadoFiltro = New System.Windows.Forms.Button
        Me.txtEmpleadoFiltro = New System.Windows.Forms.TextBox
        Me.txtId_EmpleadoFiltro = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CboClasificacionFiltro = New System.Windows.Forms.ComboBox
        Me.FrmDatos = New System.Windows.Forms.GroupBox
        Me.LblPermisos = New System.Windows.Forms.Label
        Me.CmbPermisos = New System.Windows.Forms.ComboBox
        Me.txtDescripcionServicio = New System.Windows.Forms.TextBox
        Me.LblTaller = New System.Windows.Forms.Label
        Me.TxtCodigo = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.BtnBuscaEmpleado = New System.Windows.Forms.Button
        Me.TxtId_Empleado = New System.Windows.Forms.TextBox
        Me.TxtNomEmpleado = New System.Windows.Forms.TextBox
        Me.TxtFin = New System.Windows.Forms.MaskedTextBox
        Me.TxtInicio = New System.Windows.Forms.MaskedTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CboClasificacion = New System.Windows.Forms.ComboBox
        Me.TxtId_Registro = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnAgregar = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtnBuscaServicioTaller = New System.Windows.Forms.Button
        Me.TxtServicio = New System.Windows.Forms.TextBox
        Me.TxtDescripcion = New System.Windows.Forms.TextBox
        Me.DpFecha = New System.Windows.Forms.DateTimePicker
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Barra = New System.Windows.Forms.ProgressBar
        Me.SSTab = New System.Windows.Forms.TabControl
        Me.FrameOpciones.SuspendLayout()
        Me.TabIndice.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmConsultas.SuspendLayout()
        Me.FrmDatos.SuspendLayout()
        Me.SSTab.SuspendLayout()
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
        Me.FrameOpciones.Location = New System.Drawing.Point(0, 327)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(1060, 65)
        Me.FrameOpciones.TabIndex = 108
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
        Me.CmdConsultar.Location = New System.Drawing.Point(183, 14)
        Me.CmdConsultar.Name = "CmdConsultar"
        Me.CmdConsultar.Size = New System.Drawing.Size(85, 45)
        Me.CmdConsultar.TabIndex = 19
        Me.CmdConsultar.Text = "C&Onsultar"
        Me.CmdConsultar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdConsultar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdConsultar.UseVisualStyleBackColor = False
        Me.CmdConsultar.Visible = False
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
        Me.CmdCancela.Location = New System.Drawing.Point(605, 14)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(85, 45)
        Me.CmdCancela.TabIndex = 40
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
        Me.CmdAceptar.Location = New System.Drawing.Point(523, 14)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(80, 45)
        Me.CmdAceptar.TabIndex = 39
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
        Me.CmdSalir.Location = New System.Drawing.Point(692, 14)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(80, 45)
        Me.CmdSalir.TabIndex = 41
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
        Me.CmdEliminar.Location = New System.Drawing.Point(271, 14)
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
        Me.CmdNuevo.Location = New System.Drawing.Point(7, 14)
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
        Me.CmdModificar.Location = New System.Drawing.Point(95, 14)
        Me.CmdModificar.Name = "CmdModificar"
        Me.CmdModificar.Size = New System.Drawing.Size(85, 45)
        Me.CmdModificar.TabIndex = 18
        Me.CmdModificar.Text = "&Modificar"
        Me.CmdModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdModificar.UseVisualStyleBackColor = False
        '
        'TabIndice
        '
        Me.TabIndice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabIndice.Controls.Add(Me.Grid)
        Me.TabIndice.Controls.Add(Me.FrmConsultas)
        Me.TabIndice.Controls.Add(Me.FrmDatos)
        Me.TabIndice.Controls.Add(Me.Barra)
        Me.TabIndice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabIndice.Location = New System.Drawing.Point(4, 22)
        Me.TabIndice.Name = "TabIndice"
        Me.TabIndice.Padding = New System.Windows.Forms.Padding(3)
        Me.TabIndice.Size = New System.Drawing.Size(1052, 299)
        Me.TabIndice.TabIndex = 0
        Me.TabIndice.Text = "Bitacora General de Actividades de Mecanicos"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId_Registro, Me.ColFecha, Me.ColEmpleado, Me.ColInicio, Me.ColFin, Me.ColClasificacion, Me.ColSubClasificacion, Me.Taller, Me.TipoServicio, Me.ColServicio, Me.ColCotizacion, Me.ColFactura, Me.ColDescripcion, Me.ColFum, Me.ColUsuario})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 143)
        Me.Grid.Name = "Grid"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.Size = New System.Drawing.Size(1046, 58)
        Me.Grid.TabIndex = 241
        '
        'ColId_Registro
        '
        Me.ColId_Registro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_Registro.Frozen = True
        Me.ColId_Registro.HeaderText = "Id"
        Me.ColId_Registro.Name = "ColId_Registro"
        Me.ColId_Registro.Width = 42
        '
        'ColFecha
        '
        Me.ColFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFecha.Frozen = True
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 61
        '
        'ColEmpleado
        '
        Me.ColEmpleado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Gold
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Navy
        Me.ColEmpleado.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColEmpleado.Frozen = True
        Me.ColEmpleado.HeaderText = "Empleado"
        Me.ColEmpleado.Name = "ColEmpleado"
        Me.ColEmpleado.Width = 78
        '
        'ColInicio
        '
        Me.ColInicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.ColInicio.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColInicio.Frozen = True
        Me.ColInicio.HeaderText = "Inicio"
        Me.ColInicio.Name = "ColInicio"
        Me.ColInicio.Width = 57
        '
        'ColFin
        '
        Me.ColFin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ColFin.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColFin.Frozen = True
        Me.ColFin.HeaderText = "Fin"
        Me.ColFin.Name = "ColFin"
        Me.ColFin.Width = 46
        '
        'ColClasificacion
        '
        Me.ColClasificacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColClasificacion.HeaderText = "Clasificacion"
        Me.ColClasificacion.Name = "ColClasificacion"
        Me.ColClasificacion.Width = 90
        '
        'ColSubClasificacion
        '
        Me.ColSubClasificacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSubClasificacion.HeaderText = "SubClasificacion"
        Me.ColSubClasificacion.Name = "ColSubClasificacion"
        Me.ColSubClasificacion.Width = 108
        '
        'Taller
        '
        Me.Taller.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Taller.HeaderText = "Taller"
        Me.Taller.Name = "Taller"
        Me.Taller.Width = 58
        '
        'TipoServicio
        '
        Me.TipoServicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.TipoServicio.HeaderText = "Tipo Servicio"
        Me.TipoServicio.Name = "TipoServicio"
        Me.TipoServicio.Width = 92
        '
        'ColServicio
        '
        Me.ColServicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColServicio.HeaderText = "Servicio"
        Me.ColServicio.Name = "ColServicio"
        Me.ColServicio.Width = 69
        '
        'ColCotizacion
        '
        Me.ColCotizacion.HeaderText = "Cotizacion"
        Me.ColCotizacion.Name = "ColCotizacion"
        '
        'ColFactura
        '
        Me.ColFactura.HeaderText = "Factura"
        Me.ColFactura.Name = "ColFactura"
        '
        'ColDescripcion
        '
        Me.ColDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDescripcion.HeaderText = "Descripcion"
        Me.ColDescripcion.Name = "ColDescripcion"
        Me.ColDescripcion.Width = 86
        '
        'ColFum
        '
        Me.ColFum.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFum.HeaderText = "Fum"
        Me.ColFum.Name = "ColFum"
        Me.ColFum.Width = 52
        '
        'ColUsuario
        '
        Me.ColUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColUsuario.HeaderText = "Id Usuario"
        Me.ColUsuario.Name = "ColUsuario"
        Me.ColUsuario.Width = 81
        '
        'FrmConsultas
        '
        Me.FrmConsultas.BackColor = System.Drawing.Color.White
        Me.FrmConsultas.Controls.Add(Me.txtMovFiltro)
        Me.FrmConsultas.Controls.Add(Me.Label47)
        Me.FrmConsultas.Controls.Add(Me.BtnExportarAExcel)
        Me.FrmConsultas.Controls.Add(Me.Label18)
        Me.FrmConsultas.Controls.Add(Me.CboTipoServicio)
        Me.FrmConsultas.Controls.Add(Me.dpFin)
        Me.FrmConsultas.Controls.Add(Me.Label3)
        Me.FrmConsultas.Controls.Add(Me.dpInicio)
        Me.FrmConsultas.Controls.Add(Me.Label1)
        Me.FrmConsultas.Controls.Add(Me.Label15)
        Me.FrmConsultas.Controls.Add(Me.CboEmpresa)
        Me.FrmConsultas.Controls.Add(Me.CmdRefrescar)
        Me.FrmConsultas.Controls.Add(Me.CmdReporte)
        Me.FrmConsultas.Controls.Add(Me.Label12)
        Me.FrmConsultas.Controls.Add(Me.cmdBuscaEmpleadoFiltro)
        Me.FrmConsultas.Controls.Add(Me.txtEmpleadoFiltro)
        Me.FrmConsultas.Controls.Add(Me.txtId_EmpleadoFiltro)
        Me.FrmConsultas.Controls.Add(Me.Label7)
        Me.FrmConsultas.Controls.Add(Me.CboClasificacionFiltro)
        Me.FrmConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrmConsultas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmConsultas.Location = New System.Drawing.Point(3, 201)
        Me.FrmConsultas.Name = "FrmConsultas"
        Me.FrmConsultas.Size = New System.Drawing.Size(1046, 95)
        Me.FrmConsultas.TabIndex = 240
        Me.FrmConsultas.TabStop = False
        '
        'txtMovFiltro
        '
        Me.txtMovFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMovFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovFiltro.Location = New System.Drawing.Point(516, 10)
        Me.txtMovFiltro.Name = "txtMovFiltro"
        Me.txtMovFiltro.Size = New System.Drawing.Size(98, 21)
        Me.txtMovFiltro.TabIndex = 400
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(412, 12)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(92, 13)
        Me.Label47.TabIndex = 401
        Me.Label47.Text = "Movimiento         :"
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
        Me.BtnExportarAExcel.Location = New System.Drawing.Point(598, 41)
        Me.BtnExportarAExcel.Name = "BtnExportarAExcel"
        Me.BtnExportarAExcel.Size = New System.Drawing.Size(85, 47)
        Me.BtnExportarAExcel.TabIndex = 42
        Me.BtnExportarAExcel.Text = "&Exportar Excel"
        Me.BtnExportarAExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExportarAExcel.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(409, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 13)
        Me.Label18.TabIndex = 380
        Me.Label18.Text = "Tipo Servicio        :"
        '
        'CboTipoServicio
        '
        Me.CboTipoServicio.BackColor = System.Drawing.Color.White
        Me.CboTipoServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoServicio.FormattingEnabled = True
        Me.CboTipoServicio.Items.AddRange(New Object() {"TODOS", "FACTURABLE", "GARANTIA", "PROPIO"})
        Me.CboTipoServicio.Location = New System.Drawing.Point(410, 67)
        Me.CboTipoServicio.Name = "CboTipoServicio"
        Me.CboTipoServicio.Size = New System.Drawing.Size(100, 21)
        Me.CboTipoServicio.TabIndex = 379
        Me.CboTipoServicio.Text = "TODOS"
        '
        'dpFin
        '
        Me.dpFin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFin.Location = New System.Drawing.Point(311, 40)
        Me.dpFin.Name = "dpFin"
        Me.dpFin.Size = New System.Drawing.Size(95, 21)
        Me.dpFin.TabIndex = 368
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(235, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 369
        Me.Label3.Text = "Fecha Final   :"
        '
        'dpInicio
        '
        Me.dpInicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpInicio.Location = New System.Drawing.Point(311, 14)
        Me.dpInicio.Name = "dpInicio"
        Me.dpInicio.Size = New System.Drawing.Size(95, 21)
        Me.dpInicio.TabIndex = 366
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(235, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 367
        Me.Label1.Text = "Fecha Inicial :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 365
        Me.Label15.Text = "Empresa        :"
        '
        'CboEmpresa
        '
        Me.CboEmpresa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboEmpresa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CboEmpresa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEmpresa.FormattingEnabled = True
        Me.CboEmpresa.Location = New System.Drawing.Point(88, 14)
        Me.CboEmpresa.Name = "CboEmpresa"
        Me.CboEmpresa.Size = New System.Drawing.Size(139, 21)
        Me.CboEmpresa.TabIndex = 364
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.BackColor = System.Drawing.Color.White
        Me.CmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRefrescar.Image = CType(resources.GetObject("CmdRefrescar.Image"), System.Drawing.Image)
        Me.CmdRefrescar.Location = New System.Drawing.Point(516, 41)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(80, 47)
        Me.CmdRefrescar.TabIndex = 13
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
        Me.CmdReporte.Location = New System.Drawing.Point(685, 41)
        Me.CmdReporte.Name = "CmdReporte"
        Me.CmdReporte.Size = New System.Drawing.Size(80, 47)
        Me.CmdReporte.TabIndex = 14
        Me.CmdReporte.Text = "Imprimir"
        Me.CmdReporte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdReporte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdReporte.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 71)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 258
        Me.Label12.Text = "Empleado      :"
        '
        'cmdBuscaEmpleadoFiltro
        '
        Me.cmdBuscaEmpleadoFiltro.Image = CType(resources.GetObject("cmdBuscaEmpleadoFiltro.Image"), System.Drawing.Image)
        Me.cmdBuscaEmpleadoFiltro.Location = New System.Drawing.Point(152, 66)
        Me.cmdBuscaEmpleadoFiltro.Name = "cmdBuscaEmpleadoFiltro"
        Me.cmdBuscaEmpleadoFiltro.Size = New System.Drawing.Size(21, 23)
        Me.cmdBuscaEmpleadoFiltro.TabIndex = 9
        Me.cmdBuscaEmpleadoFiltro.UseVisualStyleBackColor = True
        '
        'txtEmpleadoFiltro
        '
        Me.txtEmpleadoFiltro.BackColor = System.Drawing.Color.White
        Me.txtEmpleadoFiltro.Enabled = False
        Me.txtEmpleadoFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpleadoFiltro.Location = New System.Drawing.Point(176, 67)
        Me.txtEmpleadoFiltro.Name = "txtEmpleadoFiltro"
        Me.txtEmpleadoFiltro.Size = New System.Drawing.Size(230, 21)
        Me.txtEmpleadoFiltro.TabIndex = 256
        '
        'txtId_EmpleadoFiltro
        '
        Me.txtId_EmpleadoFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtId_EmpleadoFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_EmpleadoFiltro.Location = New System.Drawing.Point(88, 67)
        Me.txtId_EmpleadoFiltro.MaxLength = 6
        Me.txtId_EmpleadoFiltro.Name = "txtId_EmpleadoFiltro"
        Me.txtId_EmpleadoFiltro.Size = New System.Drawing.Size(60, 21)
        Me.txtId_EmpleadoFiltro.TabIndex = 8
        Me.txtId_EmpleadoFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 244
        Me.Label7.Text = "Clasificacion   :"
        '
        'CboClasificacionFiltro
        '
        Me.CboClasificacionFiltro.BackColor = System.Drawing.Color.White
        Me.CboClasificacionFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClasificacionFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClasificacionFiltro.FormattingEnabled = True
        Me.CboClasificacionFiltro.Location = New System.Drawing.Point(88, 40)
        Me.CboClasificacionFiltro.Name = "CboClasificacionFiltro"
        Me.CboClasificacionFiltro.Size = New System.Drawing.Size(140, 21)
        Me.CboClasificacionFiltro.TabIndex = 3
        '
        'FrmDatos
        '
        Me.FrmDatos.BackColor = System.Drawing.Color.Beige
        Me.FrmDatos.Controls.Add(Me.LblPermisos)
        Me.FrmDatos.Controls.Add(Me.CmbPermisos)
        Me.FrmDatos.Controls.Add(Me.txtDescripcionServicio)
        Me.FrmDatos.Controls.Add(Me.LblTaller)
        Me.FrmDatos.Controls.Add(Me.TxtCodigo)
        Me.FrmDatos.Controls.Add(Me.Label34)
        Me.FrmDatos.Controls.Add(Me.BtnBuscaEmpleado)
        Me.FrmDatos.Controls.Add(Me.TxtId_Empleado)
        Me.FrmDatos.Controls.Add(Me.TxtNomEmpleado)
        Me.FrmDatos.Controls.Add(Me.TxtFin)
        Me.FrmDatos.Controls.Add(Me.TxtInicio)
        Me.FrmDatos.Controls.Add(Me.Label6)
        Me.FrmDatos.Controls.Add(Me.CboClasificacion)
        Me.FrmDatos.Controls.Add(Me.TxtId_Registro)
        Me.FrmDatos.Controls.Add(Me.Label2)
        Me.FrmDatos.Controls.Add(Me.BtnAgregar)
        Me.FrmDatos.Controls.Add(Me.Label5)
        Me.FrmDatos.Controls.Add(Me.Label4)
        Me.FrmDatos.Controls.Add(Me.BtnBuscaServicioTaller)
        Me.FrmDatos.Controls.Add(Me.TxtServicio)
        Me.FrmDatos.Controls.Add(Me.TxtDescripcion)
        Me.FrmDatos.Controls.Add(Me.DpFecha)
        Me.FrmDatos.Controls.Add(Me.Label45)
        Me.FrmDatos.Controls.Add(Me.Label26)
        Me.FrmDatos.Dock = System.Windows.Forms.DockStyle.Top
        Me.FrmDatos.Location = New System.Drawing.Point(3, 3)
        Me.FrmDatos.MinimumSize = New System.Drawing.Size(0, 140)
        Me.FrmDatos.Name = "FrmDatos"
        Me.FrmDatos.Size = New System.Drawing.Size(1046, 140)
        Me.FrmDatos.TabIndex = 372
        Me.FrmDatos.TabStop = False
        Me.FrmDatos.Visible = False
        '
        'LblPermisos
        '
        Me.LblPermisos.AutoSize = True
        Me.LblPermisos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPermisos.ForeColor = System.Drawing.Color.Black
        Me.LblPermisos.Location = New System.Drawing.Point(264, 43)
        Me.LblPermisos.Name = "LblPermisos"
        Me.LblPermisos.Size = New System.Drawing.Size(53, 13)
        Me.LblPermisos.TabIndex = 394
        Me.LblPermisos.Text = "Permisos:"
        Me.LblPermisos.Visible = False
        '
        'CmbPermisos
        '
        Me.CmbPermisos.BackColor = System.Drawing.Color.White
        Me.CmbPermisos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPermisos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPermisos.FormattingEnabled = True
        Me.CmbPermisos.Items.AddRange(New Object() {"VACACIONES", "PERMISOS AUSENCIAS", "FALTAS", "SUSPENSIONES", "INCAPACIDADES"})
        Me.CmbPermisos.Location = New System.Drawing.Point(323, 40)
        Me.CmbPermisos.Name = "CmbPermisos"
        Me.CmbPermisos.Size = New System.Drawing.Size(170, 21)
        Me.CmbPermisos.TabIndex = 393
        Me.CmbPermisos.Visible = False
        '
        'txtDescripcionServicio
        '
        Me.txtDescripcionServicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescripcionServicio.Enabled = False
        Me.txtDescripcionServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionServicio.Location = New System.Drawing.Point(185, 68)
        Me.txtDescripcionServicio.Name = "txtDescripcionServicio"
        Me.txtDescripcionServicio.Size = New System.Drawing.Size(195, 21)
        Me.txtDescripcionServicio.TabIndex = 392
        Me.txtDescripcionServicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTaller
        '
        Me.LblTaller.AutoSize = True
        Me.LblTaller.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTaller.ForeColor = System.Drawing.Color.Black
        Me.LblTaller.Location = New System.Drawing.Point(7, 71)
        Me.LblTaller.Name = "LblTaller"
        Me.LblTaller.Size = New System.Drawing.Size(63, 13)
        Me.LblTaller.TabIndex = 391
        Me.LblTaller.Text = "Servicio     :"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCodigo.Enabled = False
        Me.TxtCodigo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(629, 13)
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(60, 21)
        Me.TxtCodigo.TabIndex = 390
        Me.TxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtCodigo.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(7, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(78, 13)
        Me.Label34.TabIndex = 389
        Me.Label34.Text = "Empleado       :"
        '
        'BtnBuscaEmpleado
        '
        Me.BtnBuscaEmpleado.Enabled = False
        Me.BtnBuscaEmpleado.Image = CType(resources.GetObject("BtnBuscaEmpleado.Image"), System.Drawing.Image)
        Me.BtnBuscaEmpleado.Location = New System.Drawing.Point(156, 13)
        Me.BtnBuscaEmpleado.Name = "BtnBuscaEmpleado"
        Me.BtnBuscaEmpleado.Size = New System.Drawing.Size(21, 23)
        Me.BtnBuscaEmpleado.TabIndex = 387
        Me.BtnBuscaEmpleado.UseVisualStyleBackColor = True
        '
        'TxtId_Empleado
        '
        Me.TxtId_Empleado.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Empleado.Enabled = False
        Me.TxtId_Empleado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Empleado.Location = New System.Drawing.Point(88, 15)
        Me.TxtId_Empleado.Name = "TxtId_Empleado"
        Me.TxtId_Empleado.Size = New System.Drawing.Size(65, 21)
        Me.TxtId_Empleado.TabIndex = 386
        Me.TxtId_Empleado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtNomEmpleado
        '
        Me.TxtNomEmpleado.BackColor = System.Drawing.Color.White
        Me.TxtNomEmpleado.Enabled = False
        Me.TxtNomEmpleado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomEmpleado.Location = New System.Drawing.Point(183, 13)
        Me.TxtNomEmpleado.Name = "TxtNomEmpleado"
        Me.TxtNomEmpleado.Size = New System.Drawing.Size(337, 21)
        Me.TxtNomEmpleado.TabIndex = 388
        '
        'TxtFin
        '
        Me.TxtFin.Location = New System.Drawing.Point(654, 67)
        Me.TxtFin.Mask = "00:00"
        Me.TxtFin.Name = "TxtFin"
        Me.TxtFin.Size = New System.Drawing.Size(35, 21)
        Me.TxtFin.TabIndex = 36
        Me.TxtFin.ValidatingType = GetType(Date)
        '
        'TxtInicio
        '
        Me.TxtInicio.Location = New System.Drawing.Point(579, 67)
        Me.TxtInicio.Mask = "00:00"
        Me.TxtInicio.Name = "TxtInicio"
        Me.TxtInicio.Size = New System.Drawing.Size(40, 21)
        Me.TxtInicio.TabIndex = 35
        Me.TxtInicio.ValidatingType = GetType(Date)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(4, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 385
        Me.Label6.Text = "Clasificacion    :"
        '
        'CboClasificacion
        '
        Me.CboClasificacion.BackColor = System.Drawing.Color.White
        Me.CboClasificacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClasificacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClasificacion.FormattingEnabled = True
        Me.CboClasificacion.Location = New System.Drawing.Point(88, 40)
        Me.CboClasificacion.Name = "CboClasificacion"
        Me.CboClasificacion.Size = New System.Drawing.Size(170, 21)
        Me.CboClasificacion.TabIndex = 31
        '
        'TxtId_Registro
        '
        Me.TxtId_Registro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtId_Registro.Enabled = False
        Me.TxtId_Registro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Registro.Location = New System.Drawing.Point(579, 13)
        Me.TxtId_Registro.Name = "TxtId_Registro"
        Me.TxtId_Registro.Size = New System.Drawing.Size(40, 21)
        Me.TxtId_Registro.TabIndex = 30
        Me.TxtId_Registro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(524, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 382
        Me.Label2.Text = "Id        :"
        '
        'BtnAgregar
        '
        Me.BtnAgregar.BackColor = System.Drawing.Color.White
        Me.BtnAgregar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnAgregar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAgregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregar.Image = CType(resources.GetObject("BtnAgregar.Image"), System.Drawing.Image)
        Me.BtnAgregar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAgregar.Location = New System.Drawing.Point(692, 44)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(75, 45)
        Me.BtnAgregar.TabIndex = 38
        Me.BtnAgregar.Text = "A&gregar"
        Me.BtnAgregar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnAgregar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnAgregar.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(623, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 380
        Me.Label5.Text = "Fin  :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(526, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 378
        Me.Label4.Text = "Inicio   :"
        '
        'BtnBuscaServicioTaller
        '
        Me.BtnBuscaServicioTaller.Enabled = False
        Me.BtnBuscaServicioTaller.Image = CType(resources.GetObject("BtnBuscaServicioTaller.Image"), System.Drawing.Image)
        Me.BtnBuscaServicioTaller.Location = New System.Drawing.Point(161, 66)
        Me.BtnBuscaServicioTaller.Name = "BtnBuscaServicioTaller"
        Me.BtnBuscaServicioTaller.Size = New System.Drawing.Size(21, 23)
        Me.BtnBuscaServicioTaller.TabIndex = 33
        Me.BtnBuscaServicioTaller.UseVisualStyleBackColor = True
        '
        'TxtServicio
        '
        Me.TxtServicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtServicio.Enabled = False
        Me.TxtServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtServicio.Location = New System.Drawing.Point(88, 67)
        Me.TxtServicio.Name = "TxtServicio"
        Me.TxtServicio.Size = New System.Drawing.Size(70, 21)
        Me.TxtServicio.TabIndex = 32
        Me.TxtServicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.Color.White
        Me.TxtDescripcion.Enabled = False
        Me.TxtDescripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.Location = New System.Drawing.Point(88, 94)
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.Size = New System.Drawing.Size(432, 21)
        Me.TxtDescripcion.TabIndex = 37
        '
        'DpFecha
        '
        Me.DpFecha.Enabled = False
        Me.DpFecha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(579, 41)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(110, 21)
        Me.DpFecha.TabIndex = 34
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(5, 97)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(80, 13)
        Me.Label45.TabIndex = 372
        Me.Label45.Text = "Descripcion     :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(524, 45)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 13)
        Me.Label26.TabIndex = 371
        Me.Label26.Text = "Fecha  :"
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(436, 201)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(355, 10)
        Me.Barra.Step = 1
        Me.Barra.TabIndex = 0
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabIndice)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1060, 325)
        Me.SSTab.TabIndex = 107
        '
        'FrmBitacora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 392)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Controls.Add(Me.SSTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmBitacora"
        Me.Text = "Bitacora de Actividades de Mecanicos"
        Me.FrameOpciones.ResumeLayout(False)
        Me.TabIndice.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmConsultas.ResumeLayout(False)
        Me.FrmConsultas.PerformLayout()
        Me.FrmDatos.ResumeLayout(False)
        Me.FrmDatos.PerformLayout()
        Me.SSTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Private WithEvents CmdConsultar As System.Windows.Forms.Button
    Private WithEvents CmdCancela As System.Windows.Forms.Button
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents CmdEliminar As System.Windows.Forms.Button
    Private WithEvents CmdNuevo As System.Windows.Forms.Button
    Friend WithEvents FrameOpciones As System.Windows.Forms.GroupBox
    Private WithEvents CmdModificar As System.Windows.Forms.Button
    Friend WithEvents TabIndice As System.Windows.Forms.TabPage
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents FrmConsultas As System.Windows.Forms.GroupBox
    Friend WithEvents dpFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dpInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CboEmpresa As System.Windows.Forms.ComboBox
    Private WithEvents CmdRefrescar As System.Windows.Forms.Button
    Private WithEvents CmdReporte As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdBuscaEmpleadoFiltro As System.Windows.Forms.Button
    Friend WithEvents txtEmpleadoFiltro As System.Windows.Forms.TextBox
    Friend WithEvents txtId_EmpleadoFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CboClasificacionFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents FrmDatos As System.Windows.Forms.GroupBox
    Friend WithEvents LblTaller As System.Windows.Forms.Label
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscaEmpleado As System.Windows.Forms.Button
    Friend WithEvents TxtId_Empleado As System.Windows.Forms.TextBox
    Friend WithEvents TxtNomEmpleado As System.Windows.Forms.TextBox
    Friend WithEvents TxtFin As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtInicio As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CboClasificacion As System.Windows.Forms.ComboBox
    Friend WithEvents TxtId_Registro As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents BtnAgregar As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscaServicioTaller As System.Windows.Forms.Button
    Friend WithEvents TxtServicio As System.Windows.Forms.TextBox
    Friend WithEvents TxtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents DpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtDescripcionServicio As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CboTipoServicio As System.Windows.Forms.ComboBox
    Private WithEvents BtnExportarAExcel As System.Windows.Forms.Button
    Friend WithEvents LblPermisos As System.Windows.Forms.Label
    Friend WithEvents CmbPermisos As System.Windows.Forms.ComboBox
    Friend WithEvents ColId_Registro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEmpleado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColClasificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSubClasificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Taller As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoServicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColServicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCotizacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtMovFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label

End Class
