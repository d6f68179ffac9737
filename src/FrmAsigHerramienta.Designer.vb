Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAsigHerramienta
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAsigHerramienta))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.CmdConsultar = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdEliminar = New System.Windows.Forms.Button()
        Me.CmdNuevo = New System.Windows.Forms.Button()
        Me.CmdModificar = New System.Windows.Forms.Button()
        Me.TabIndice = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColId_Registro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEmpleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FUM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comentarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrmConsultas = New System.Windows.Forms.GroupBox()
        Me.txtFiltroDescripcion = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnExportarAExcel = New System.Windows.Forms.Button()
        Me.BtnFiltroArticulo = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtFiltroArticulo = New System.Windows.Forms.TextBox()
        Me.CboTipoServicio = New System.Windows.Forms.ComboBox()
        Me.dpFin = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dpInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CboEmpresa = New System.Windows.Forms.ComboBox()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.CmdReporte = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdBuscaEmpleadoFiltro = New System.Windows.Forms.Button()
        Me.txtEmpleadoFiltro = New System.Windows.Forms.TextBox()
        Me.txtId_EmpleadoFiltro = New System.Windows.Forms.TextBox()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboClasificacionFiltro = New System.Windows.Forms.ComboBox()
        Me.FrmDatos = New System.Windows.Forms.GroupBox()
        Me.txtComentarios = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtExistencia = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCantidad = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_Id_Sucursal = New System.Windows.Forms.TextBox()
        Me.txtNomArticulo = New System.Windows.Forms.TextBox()
        Me.LblTaller = New System.Windows.Forms.Label()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.BtnBuscaEmpleado = New System.Windows.Forms.Button()
        Me.TxtId_Empleado = New System.Windows.Forms.TextBox()
        Me.TxtNomEmpleado = New System.Windows.Forms.TextBox()
        Me.TxtId_Registro = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.BtnBuscaServicioTaller = New System.Windows.Forms.Button()
        Me.TxtArticulo = New System.Windows.Forms.TextBox()
        Me.txtDisponible = New System.Windows.Forms.TextBox()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.SSTab = New System.Windows.Forms.TabControl()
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
        Me.FrameOpciones.Location = New System.Drawing.Point(0, 334)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(1065, 65)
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
        Me.TabIndice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabIndice.Location = New System.Drawing.Point(4, 22)
        Me.TabIndice.Name = "TabIndice"
        Me.TabIndice.Padding = New System.Windows.Forms.Padding(3)
        Me.TabIndice.Size = New System.Drawing.Size(1057, 299)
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
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId_Registro, Me.Id_Empleado, Me.ColEmpleado, Me.Id_Articulo, Me.Descripcion, Me.Cantidad, Me.FUM, Me.Comentarios, Me.Usuario})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 118)
        Me.Grid.Name = "Grid"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.Size = New System.Drawing.Size(1051, 83)
        Me.Grid.TabIndex = 241
        '
        'ColId_Registro
        '
        Me.ColId_Registro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_Registro.Frozen = True
        Me.ColId_Registro.HeaderText = "ID"
        Me.ColId_Registro.Name = "ColId_Registro"
        Me.ColId_Registro.Width = 43
        '
        'Id_Empleado
        '
        Me.Id_Empleado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Id_Empleado.Frozen = True
        Me.Id_Empleado.HeaderText = "ID Empleado"
        Me.Id_Empleado.Name = "Id_Empleado"
        Me.Id_Empleado.Width = 92
        '
        'ColEmpleado
        '
        Me.ColEmpleado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Navy
        Me.ColEmpleado.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColEmpleado.FillWeight = 200.0!
        Me.ColEmpleado.Frozen = True
        Me.ColEmpleado.HeaderText = "Empleado"
        Me.ColEmpleado.MinimumWidth = 200
        Me.ColEmpleado.Name = "ColEmpleado"
        Me.ColEmpleado.Width = 200
        '
        'Id_Articulo
        '
        Me.Id_Articulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.Id_Articulo.DefaultCellStyle = DataGridViewCellStyle4
        Me.Id_Articulo.HeaderText = "ID Articulo"
        Me.Id_Articulo.Name = "Id_Articulo"
        Me.Id_Articulo.Width = 82
        '
        'Descripcion
        '
        Me.Descripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Descripcion.DefaultCellStyle = DataGridViewCellStyle5
        Me.Descripcion.FillWeight = 200.0!
        Me.Descripcion.HeaderText = "Descripcion"
        Me.Descripcion.MinimumWidth = 200
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Width = 200
        '
        'Cantidad
        '
        Me.Cantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Width = 75
        '
        'FUM
        '
        Me.FUM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FUM.FillWeight = 200.0!
        Me.FUM.HeaderText = "Fecha"
        Me.FUM.Name = "FUM"
        Me.FUM.Width = 61
        '
        'Comentarios
        '
        Me.Comentarios.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Comentarios.HeaderText = "Comentarios"
        Me.Comentarios.MinimumWidth = 200
        Me.Comentarios.Name = "Comentarios"
        Me.Comentarios.Width = 200
        '
        'Usuario
        '
        Me.Usuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Usuario.HeaderText = "Usuario"
        Me.Usuario.Name = "Usuario"
        Me.Usuario.Width = 68
        '
        'FrmConsultas
        '
        Me.FrmConsultas.BackColor = System.Drawing.Color.White
        Me.FrmConsultas.Controls.Add(Me.txtFiltroDescripcion)
        Me.FrmConsultas.Controls.Add(Me.Label6)
        Me.FrmConsultas.Controls.Add(Me.BtnExportarAExcel)
        Me.FrmConsultas.Controls.Add(Me.BtnFiltroArticulo)
        Me.FrmConsultas.Controls.Add(Me.Label18)
        Me.FrmConsultas.Controls.Add(Me.txtFiltroArticulo)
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
        Me.FrmConsultas.Controls.Add(Me.Barra)
        Me.FrmConsultas.Controls.Add(Me.Label7)
        Me.FrmConsultas.Controls.Add(Me.CboClasificacionFiltro)
        Me.FrmConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrmConsultas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmConsultas.Location = New System.Drawing.Point(3, 201)
        Me.FrmConsultas.Name = "FrmConsultas"
        Me.FrmConsultas.Size = New System.Drawing.Size(1051, 95)
        Me.FrmConsultas.TabIndex = 240
        Me.FrmConsultas.TabStop = False
        '
        'txtFiltroDescripcion
        '
        Me.txtFiltroDescripcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFiltroDescripcion.Enabled = False
        Me.txtFiltroDescripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltroDescripcion.Location = New System.Drawing.Point(202, 20)
        Me.txtFiltroDescripcion.Name = "txtFiltroDescripcion"
        Me.txtFiltroDescripcion.Size = New System.Drawing.Size(308, 21)
        Me.txtFiltroDescripcion.TabIndex = 402
        Me.txtFiltroDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(35, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 401
        Me.Label6.Text = "Articulo:"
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
        Me.BtnExportarAExcel.Location = New System.Drawing.Point(598, 21)
        Me.BtnExportarAExcel.Name = "BtnExportarAExcel"
        Me.BtnExportarAExcel.Size = New System.Drawing.Size(85, 47)
        Me.BtnExportarAExcel.TabIndex = 42
        Me.BtnExportarAExcel.Text = "&Exportar Excel"
        Me.BtnExportarAExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExportarAExcel.UseVisualStyleBackColor = False
        '
        'BtnFiltroArticulo
        '
        Me.BtnFiltroArticulo.Image = CType(resources.GetObject("BtnFiltroArticulo.Image"), System.Drawing.Image)
        Me.BtnFiltroArticulo.Location = New System.Drawing.Point(176, 19)
        Me.BtnFiltroArticulo.Name = "BtnFiltroArticulo"
        Me.BtnFiltroArticulo.Size = New System.Drawing.Size(21, 23)
        Me.BtnFiltroArticulo.TabIndex = 400
        Me.BtnFiltroArticulo.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(407, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 380
        Me.Label18.Text = "Tipo:"
        '
        'txtFiltroArticulo
        '
        Me.txtFiltroArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFiltroArticulo.Enabled = False
        Me.txtFiltroArticulo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltroArticulo.Location = New System.Drawing.Point(88, 20)
        Me.txtFiltroArticulo.Name = "txtFiltroArticulo"
        Me.txtFiltroArticulo.Size = New System.Drawing.Size(85, 21)
        Me.txtFiltroArticulo.TabIndex = 399
        Me.txtFiltroArticulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CboTipoServicio
        '
        Me.CboTipoServicio.BackColor = System.Drawing.Color.White
        Me.CboTipoServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoServicio.FormattingEnabled = True
        Me.CboTipoServicio.Items.AddRange(New Object() {"TODOS", "ACTIVOS", "INACTIVOS"})
        Me.CboTipoServicio.Location = New System.Drawing.Point(410, 47)
        Me.CboTipoServicio.Name = "CboTipoServicio"
        Me.CboTipoServicio.Size = New System.Drawing.Size(100, 21)
        Me.CboTipoServicio.TabIndex = 379
        Me.CboTipoServicio.Text = "TODOS"
        '
        'dpFin
        '
        Me.dpFin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFin.Location = New System.Drawing.Point(932, 15)
        Me.dpFin.Name = "dpFin"
        Me.dpFin.Size = New System.Drawing.Size(95, 21)
        Me.dpFin.TabIndex = 368
        Me.dpFin.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(856, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 369
        Me.Label3.Text = "Fecha Final   :"
        Me.Label3.Visible = False
        '
        'dpInicio
        '
        Me.dpInicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpInicio.Location = New System.Drawing.Point(932, 0)
        Me.dpInicio.Name = "dpInicio"
        Me.dpInicio.Size = New System.Drawing.Size(95, 21)
        Me.dpInicio.TabIndex = 366
        Me.dpInicio.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(886, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 367
        Me.Label1.Text = "Fecha:"
        Me.Label1.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(808, 76)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 365
        Me.Label15.Text = "Empresa        :"
        Me.Label15.Visible = False
        '
        'CboEmpresa
        '
        Me.CboEmpresa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboEmpresa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CboEmpresa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEmpresa.FormattingEnabled = True
        Me.CboEmpresa.Items.AddRange(New Object() {"HERRAMIENTA"})
        Me.CboEmpresa.Location = New System.Drawing.Point(890, 72)
        Me.CboEmpresa.Name = "CboEmpresa"
        Me.CboEmpresa.Size = New System.Drawing.Size(139, 21)
        Me.CboEmpresa.TabIndex = 364
        Me.CboEmpresa.Visible = False
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.BackColor = System.Drawing.Color.White
        Me.CmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRefrescar.Image = CType(resources.GetObject("CmdRefrescar.Image"), System.Drawing.Image)
        Me.CmdRefrescar.Location = New System.Drawing.Point(516, 21)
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
        Me.CmdReporte.Location = New System.Drawing.Point(685, 21)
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
        Me.Label12.Location = New System.Drawing.Point(23, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 258
        Me.Label12.Text = "Empleado:"
        '
        'cmdBuscaEmpleadoFiltro
        '
        Me.cmdBuscaEmpleadoFiltro.Image = CType(resources.GetObject("cmdBuscaEmpleadoFiltro.Image"), System.Drawing.Image)
        Me.cmdBuscaEmpleadoFiltro.Location = New System.Drawing.Point(152, 46)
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
        Me.txtEmpleadoFiltro.Location = New System.Drawing.Point(176, 47)
        Me.txtEmpleadoFiltro.Name = "txtEmpleadoFiltro"
        Me.txtEmpleadoFiltro.Size = New System.Drawing.Size(230, 21)
        Me.txtEmpleadoFiltro.TabIndex = 256
        '
        'txtId_EmpleadoFiltro
        '
        Me.txtId_EmpleadoFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtId_EmpleadoFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_EmpleadoFiltro.Location = New System.Drawing.Point(88, 47)
        Me.txtId_EmpleadoFiltro.MaxLength = 6
        Me.txtId_EmpleadoFiltro.Name = "txtId_EmpleadoFiltro"
        Me.txtId_EmpleadoFiltro.Size = New System.Drawing.Size(60, 21)
        Me.txtId_EmpleadoFiltro.TabIndex = 8
        Me.txtId_EmpleadoFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(410, 14)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(355, 21)
        Me.Barra.Step = 1
        Me.Barra.TabIndex = 0
        Me.Barra.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(804, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 244
        Me.Label7.Text = "Clasificacion   :"
        Me.Label7.Visible = False
        '
        'CboClasificacionFiltro
        '
        Me.CboClasificacionFiltro.BackColor = System.Drawing.Color.White
        Me.CboClasificacionFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClasificacionFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClasificacionFiltro.FormattingEnabled = True
        Me.CboClasificacionFiltro.Location = New System.Drawing.Point(889, 45)
        Me.CboClasificacionFiltro.Name = "CboClasificacionFiltro"
        Me.CboClasificacionFiltro.Size = New System.Drawing.Size(140, 21)
        Me.CboClasificacionFiltro.TabIndex = 3
        Me.CboClasificacionFiltro.Visible = False
        '
        'FrmDatos
        '
        Me.FrmDatos.BackColor = System.Drawing.Color.Beige
        Me.FrmDatos.Controls.Add(Me.txtComentarios)
        Me.FrmDatos.Controls.Add(Me.Label8)
        Me.FrmDatos.Controls.Add(Me.txtExistencia)
        Me.FrmDatos.Controls.Add(Me.Label5)
        Me.FrmDatos.Controls.Add(Me.txtCantidad)
        Me.FrmDatos.Controls.Add(Me.Label4)
        Me.FrmDatos.Controls.Add(Me.txt_Id_Sucursal)
        Me.FrmDatos.Controls.Add(Me.txtNomArticulo)
        Me.FrmDatos.Controls.Add(Me.LblTaller)
        Me.FrmDatos.Controls.Add(Me.TxtCodigo)
        Me.FrmDatos.Controls.Add(Me.Label34)
        Me.FrmDatos.Controls.Add(Me.BtnBuscaEmpleado)
        Me.FrmDatos.Controls.Add(Me.TxtId_Empleado)
        Me.FrmDatos.Controls.Add(Me.TxtNomEmpleado)
        Me.FrmDatos.Controls.Add(Me.TxtId_Registro)
        Me.FrmDatos.Controls.Add(Me.Label2)
        Me.FrmDatos.Controls.Add(Me.BtnAgregar)
        Me.FrmDatos.Controls.Add(Me.BtnBuscaServicioTaller)
        Me.FrmDatos.Controls.Add(Me.TxtArticulo)
        Me.FrmDatos.Controls.Add(Me.txtDisponible)
        Me.FrmDatos.Controls.Add(Me.DpFecha)
        Me.FrmDatos.Controls.Add(Me.Label45)
        Me.FrmDatos.Controls.Add(Me.Label26)
        Me.FrmDatos.Dock = System.Windows.Forms.DockStyle.Top
        Me.FrmDatos.Location = New System.Drawing.Point(3, 3)
        Me.FrmDatos.MinimumSize = New System.Drawing.Size(0, 100)
        Me.FrmDatos.Name = "FrmDatos"
        Me.FrmDatos.Size = New System.Drawing.Size(1051, 115)
        Me.FrmDatos.TabIndex = 372
        Me.FrmDatos.TabStop = False
        Me.FrmDatos.Visible = False
        '
        'txtComentarios
        '
        Me.txtComentarios.BackColor = System.Drawing.Color.White
        Me.txtComentarios.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComentarios.Location = New System.Drawing.Point(743, 70)
        Me.txtComentarios.Multiline = True
        Me.txtComentarios.Name = "txtComentarios"
        Me.txtComentarios.Size = New System.Drawing.Size(296, 21)
        Me.txtComentarios.TabIndex = 399
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(666, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 400
        Me.Label8.Text = "Comentarios:"
        '
        'txtExistencia
        '
        Me.txtExistencia.BackColor = System.Drawing.Color.White
        Me.txtExistencia.Enabled = False
        Me.txtExistencia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExistencia.Location = New System.Drawing.Point(88, 70)
        Me.txtExistencia.Multiline = True
        Me.txtExistencia.Name = "txtExistencia"
        Me.txtExistencia.Size = New System.Drawing.Size(78, 21)
        Me.txtExistencia.TabIndex = 397
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(23, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 398
        Me.Label5.Text = "Existencia:"
        '
        'txtCantidad
        '
        Me.txtCantidad.BackColor = System.Drawing.Color.White
        Me.txtCantidad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Location = New System.Drawing.Point(384, 69)
        Me.txtCantidad.Multiline = True
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(78, 21)
        Me.txtCantidad.TabIndex = 395
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(321, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 396
        Me.Label4.Text = "Cantidad:"
        '
        'txt_Id_Sucursal
        '
        Me.txt_Id_Sucursal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_Id_Sucursal.Enabled = False
        Me.txt_Id_Sucursal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Id_Sucursal.Location = New System.Drawing.Point(531, 15)
        Me.txt_Id_Sucursal.Name = "txt_Id_Sucursal"
        Me.txt_Id_Sucursal.Size = New System.Drawing.Size(106, 21)
        Me.txt_Id_Sucursal.TabIndex = 394
        Me.txt_Id_Sucursal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNomArticulo
        '
        Me.txtNomArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomArticulo.Enabled = False
        Me.txtNomArticulo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomArticulo.Location = New System.Drawing.Point(186, 42)
        Me.txtNomArticulo.Name = "txtNomArticulo"
        Me.txtNomArticulo.Size = New System.Drawing.Size(339, 21)
        Me.txtNomArticulo.TabIndex = 392
        Me.txtNomArticulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTaller
        '
        Me.LblTaller.AutoSize = True
        Me.LblTaller.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTaller.ForeColor = System.Drawing.Color.Black
        Me.LblTaller.Location = New System.Drawing.Point(34, 46)
        Me.LblTaller.Name = "LblTaller"
        Me.LblTaller.Size = New System.Drawing.Size(47, 13)
        Me.LblTaller.TabIndex = 391
        Me.LblTaller.Text = "Articulo:"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCodigo.Enabled = False
        Me.TxtCodigo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(909, 17)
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
        Me.Label34.Location = New System.Drawing.Point(23, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(57, 13)
        Me.Label34.TabIndex = 389
        Me.Label34.Text = "Empleado:"
        '
        'BtnBuscaEmpleado
        '
        Me.BtnBuscaEmpleado.Enabled = False
        Me.BtnBuscaEmpleado.Image = CType(resources.GetObject("BtnBuscaEmpleado.Image"), System.Drawing.Image)
        Me.BtnBuscaEmpleado.Location = New System.Drawing.Point(161, 13)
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
        Me.TxtId_Empleado.Size = New System.Drawing.Size(70, 21)
        Me.TxtId_Empleado.TabIndex = 386
        Me.TxtId_Empleado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtNomEmpleado
        '
        Me.TxtNomEmpleado.BackColor = System.Drawing.Color.White
        Me.TxtNomEmpleado.Enabled = False
        Me.TxtNomEmpleado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomEmpleado.Location = New System.Drawing.Point(186, 15)
        Me.TxtNomEmpleado.Name = "TxtNomEmpleado"
        Me.TxtNomEmpleado.Size = New System.Drawing.Size(339, 21)
        Me.TxtNomEmpleado.TabIndex = 388
        '
        'TxtId_Registro
        '
        Me.TxtId_Registro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtId_Registro.Enabled = False
        Me.TxtId_Registro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Registro.Location = New System.Drawing.Point(859, 17)
        Me.TxtId_Registro.Name = "TxtId_Registro"
        Me.TxtId_Registro.Size = New System.Drawing.Size(40, 21)
        Me.TxtId_Registro.TabIndex = 30
        Me.TxtId_Registro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtId_Registro.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(804, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 382
        Me.Label2.Text = "Id        :"
        Me.Label2.Visible = False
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
        Me.BtnAgregar.Location = New System.Drawing.Point(690, 13)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(75, 45)
        Me.BtnAgregar.TabIndex = 38
        Me.BtnAgregar.Text = "A&gregar"
        Me.BtnAgregar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnAgregar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnAgregar.UseVisualStyleBackColor = False
        '
        'BtnBuscaServicioTaller
        '
        Me.BtnBuscaServicioTaller.Enabled = False
        Me.BtnBuscaServicioTaller.Image = CType(resources.GetObject("BtnBuscaServicioTaller.Image"), System.Drawing.Image)
        Me.BtnBuscaServicioTaller.Location = New System.Drawing.Point(161, 41)
        Me.BtnBuscaServicioTaller.Name = "BtnBuscaServicioTaller"
        Me.BtnBuscaServicioTaller.Size = New System.Drawing.Size(21, 23)
        Me.BtnBuscaServicioTaller.TabIndex = 33
        Me.BtnBuscaServicioTaller.UseVisualStyleBackColor = True
        '
        'TxtArticulo
        '
        Me.TxtArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtArticulo.Enabled = False
        Me.TxtArticulo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArticulo.Location = New System.Drawing.Point(88, 42)
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.Size = New System.Drawing.Size(70, 21)
        Me.TxtArticulo.TabIndex = 32
        Me.TxtArticulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDisponible
        '
        Me.txtDisponible.BackColor = System.Drawing.Color.White
        Me.txtDisponible.Enabled = False
        Me.txtDisponible.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisponible.Location = New System.Drawing.Point(237, 70)
        Me.txtDisponible.Multiline = True
        Me.txtDisponible.Name = "txtDisponible"
        Me.txtDisponible.Size = New System.Drawing.Size(78, 21)
        Me.txtDisponible.TabIndex = 37
        '
        'DpFecha
        '
        Me.DpFecha.Enabled = False
        Me.DpFecha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(531, 70)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(110, 21)
        Me.DpFecha.TabIndex = 34
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(172, 73)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(59, 13)
        Me.Label45.TabIndex = 372
        Me.Label45.Text = "Disponible:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(476, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 13)
        Me.Label26.TabIndex = 371
        Me.Label26.Text = "Fecha  :"
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabIndice)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1065, 325)
        Me.SSTab.TabIndex = 107
        '
        'FrmAsigHerramienta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1065, 399)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Controls.Add(Me.SSTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAsigHerramienta"
        Me.Text = "Asignacion de herramienta"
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
    Friend WithEvents TxtId_Registro As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents BtnAgregar As System.Windows.Forms.Button
    Friend WithEvents BtnBuscaServicioTaller As System.Windows.Forms.Button
    Friend WithEvents TxtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents txtDisponible As System.Windows.Forms.TextBox
    Friend WithEvents DpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtNomArticulo As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CboTipoServicio As System.Windows.Forms.ComboBox
    Private WithEvents BtnExportarAExcel As System.Windows.Forms.Button
    Friend WithEvents txtExistencia As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Id_Sucursal As System.Windows.Forms.TextBox
    Friend WithEvents ColId_Registro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id_Empleado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEmpleado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id_Articulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Comentarios As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Usuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtFiltroDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnFiltroArticulo As System.Windows.Forms.Button
    Friend WithEvents txtFiltroArticulo As System.Windows.Forms.TextBox
    Friend WithEvents txtComentarios As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
