<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModelos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmModelos))
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdEliminar = New System.Windows.Forms.Button()
        Me.CmdConsultar = New System.Windows.Forms.Button()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.CmdModificar = New System.Windows.Forms.Button()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.CmdReporte = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtFiltro = New System.Windows.Forms.TextBox()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.CboMarcaFiltro = New System.Windows.Forms.ComboBox()
        Me.CboTipoMaquinariaFiltro = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Col_Id_ModeloMaquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_TipoMaquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_ModeloMaquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamiliaN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamiliaU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Fum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtModelo = New System.Windows.Forms.TextBox()
        Me.Txt_Id = New System.Windows.Forms.TextBox()
        Me.TxtFum = New System.Windows.Forms.TextBox()
        Me.TxtUsuario = New System.Windows.Forms.TextBox()
        Me.FrmDatos = New System.Windows.Forms.GroupBox()
        Me.TView_1 = New System.Windows.Forms.TreeView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnMusada = New System.Windows.Forms.Button()
        Me.btnMnueva = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFamiliaMnueva = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtDeptoMnueva = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDivisionMnueva = New System.Windows.Forms.TextBox()
        Me.txtFamiliaMusada = New System.Windows.Forms.TextBox()
        Me.txtDeptoMusada = New System.Windows.Forms.TextBox()
        Me.txtDivisionMusada = New System.Windows.Forms.TextBox()
        Me.CboMarca = New System.Windows.Forms.ComboBox()
        Me.Cbo_TipoMaquinaria = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtId_Usuario = New System.Windows.Forms.TextBox()
        Me.TabConsulta = New System.Windows.Forms.TabPage()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.FrameAcciones.SuspendLayout()
        Me.FrameConsultas.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmDatos.SuspendLayout()
        Me.TabConsulta.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrameAcciones
        '
        Me.FrameAcciones.Controls.Add(Me.CmdCancela)
        Me.FrameAcciones.Controls.Add(Me.CmdSalir)
        Me.FrameAcciones.Controls.Add(Me.CmdAceptar)
        Me.FrameAcciones.Controls.Add(Me.CmdEliminar)
        Me.FrameAcciones.Controls.Add(Me.CmdConsultar)
        Me.FrameAcciones.Controls.Add(Me.cmdNuevo)
        Me.FrameAcciones.Controls.Add(Me.CmdModificar)
        Me.FrameAcciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameAcciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameAcciones.Location = New System.Drawing.Point(0, 322)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(784, 70)
        Me.FrameAcciones.TabIndex = 280
        Me.FrameAcciones.TabStop = False
        Me.FrameAcciones.Text = "Acciones"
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
        Me.CmdCancela.Location = New System.Drawing.Point(595, 19)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(85, 43)
        Me.CmdCancela.TabIndex = 27
        Me.CmdCancela.Text = "Cancelar"
        Me.CmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdCancela.UseVisualStyleBackColor = False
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
        Me.CmdSalir.Location = New System.Drawing.Point(682, 19)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(85, 43)
        Me.CmdSalir.TabIndex = 28
        Me.CmdSalir.Text = "Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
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
        Me.CmdAceptar.Location = New System.Drawing.Point(508, 19)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(85, 43)
        Me.CmdAceptar.TabIndex = 26
        Me.CmdAceptar.Text = "Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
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
        Me.CmdEliminar.Location = New System.Drawing.Point(275, 19)
        Me.CmdEliminar.Name = "CmdEliminar"
        Me.CmdEliminar.Size = New System.Drawing.Size(85, 43)
        Me.CmdEliminar.TabIndex = 25
        Me.CmdEliminar.Text = "&Eliminar"
        Me.CmdEliminar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdEliminar.UseVisualStyleBackColor = False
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
        Me.CmdConsultar.Location = New System.Drawing.Point(188, 19)
        Me.CmdConsultar.Name = "CmdConsultar"
        Me.CmdConsultar.Size = New System.Drawing.Size(85, 43)
        Me.CmdConsultar.TabIndex = 24
        Me.CmdConsultar.Text = "&Consultar"
        Me.CmdConsultar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdConsultar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdConsultar.UseVisualStyleBackColor = False
        '
        'cmdNuevo
        '
        Me.cmdNuevo.BackColor = System.Drawing.Color.White
        Me.cmdNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevo.Image = CType(resources.GetObject("cmdNuevo.Image"), System.Drawing.Image)
        Me.cmdNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdNuevo.Location = New System.Drawing.Point(14, 19)
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.Size = New System.Drawing.Size(85, 43)
        Me.cmdNuevo.TabIndex = 22
        Me.cmdNuevo.Text = "&Nuevo"
        Me.cmdNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNuevo.UseVisualStyleBackColor = False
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
        Me.CmdModificar.Location = New System.Drawing.Point(101, 19)
        Me.CmdModificar.Name = "CmdModificar"
        Me.CmdModificar.Size = New System.Drawing.Size(85, 43)
        Me.CmdModificar.TabIndex = 23
        Me.CmdModificar.Text = "&Modificar"
        Me.CmdModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdModificar.UseVisualStyleBackColor = False
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.BackColor = System.Drawing.Color.White
        Me.CmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRefrescar.Image = CType(resources.GetObject("CmdRefrescar.Image"), System.Drawing.Image)
        Me.CmdRefrescar.Location = New System.Drawing.Point(588, 12)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(85, 40)
        Me.CmdRefrescar.TabIndex = 20
        Me.CmdRefrescar.Text = "&Refrescar"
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
        Me.CmdReporte.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdReporte.Location = New System.Drawing.Point(675, 12)
        Me.CmdReporte.Name = "CmdReporte"
        Me.CmdReporte.Size = New System.Drawing.Size(85, 40)
        Me.CmdReporte.TabIndex = 21
        Me.CmdReporte.Text = "&Reporte"
        Me.CmdReporte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdReporte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdReporte.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(354, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "Modelo"
        '
        'TxtFiltro
        '
        Me.TxtFiltro.AcceptsReturn = True
        Me.TxtFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFiltro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFiltro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFiltro.Location = New System.Drawing.Point(357, 31)
        Me.TxtFiltro.MaxLength = 100
        Me.TxtFiltro.Name = "TxtFiltro"
        Me.TxtFiltro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFiltro.Size = New System.Drawing.Size(105, 21)
        Me.TxtFiltro.TabIndex = 19
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Controls.Add(Me.CboMarcaFiltro)
        Me.FrameConsultas.Controls.Add(Me.CboTipoMaquinariaFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.Label3)
        Me.FrameConsultas.Controls.Add(Me.CmdRefrescar)
        Me.FrameConsultas.Controls.Add(Me.CmdReporte)
        Me.FrameConsultas.Controls.Add(Me.Label10)
        Me.FrameConsultas.Controls.Add(Me.TxtFiltro)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 230)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameConsultas.Size = New System.Drawing.Size(770, 60)
        Me.FrameConsultas.TabIndex = 16
        Me.FrameConsultas.TabStop = False
        '
        'CboMarcaFiltro
        '
        Me.CboMarcaFiltro.FormattingEnabled = True
        Me.CboMarcaFiltro.Location = New System.Drawing.Point(181, 31)
        Me.CboMarcaFiltro.Name = "CboMarcaFiltro"
        Me.CboMarcaFiltro.Size = New System.Drawing.Size(172, 21)
        Me.CboMarcaFiltro.TabIndex = 18
        '
        'CboTipoMaquinariaFiltro
        '
        Me.CboTipoMaquinariaFiltro.FormattingEnabled = True
        Me.CboTipoMaquinariaFiltro.Location = New System.Drawing.Point(7, 31)
        Me.CboTipoMaquinariaFiltro.Name = "CboTipoMaquinariaFiltro"
        Me.CboTipoMaquinariaFiltro.Size = New System.Drawing.Size(172, 21)
        Me.CboTipoMaquinariaFiltro.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(178, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "Marca :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(6, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 82
        Me.Label3.Text = "Tipo Maquinaria :"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Id_ModeloMaquinaria, Me.Col_TipoMaquinaria, Me.Col_Marca, Me.Col_ModeloMaquinaria, Me.FamiliaN, Me.FamiliaU, Me.Col_Fum, Me.Col_Usuario})
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(463, 224)
        Me.Grid.TabIndex = 1
        '
        'Col_Id_ModeloMaquinaria
        '
        Me.Col_Id_ModeloMaquinaria.HeaderText = "Id"
        Me.Col_Id_ModeloMaquinaria.Name = "Col_Id_ModeloMaquinaria"
        Me.Col_Id_ModeloMaquinaria.Width = 30
        '
        'Col_TipoMaquinaria
        '
        Me.Col_TipoMaquinaria.HeaderText = "Tipo "
        Me.Col_TipoMaquinaria.Name = "Col_TipoMaquinaria"
        Me.Col_TipoMaquinaria.Width = 120
        '
        'Col_Marca
        '
        Me.Col_Marca.HeaderText = "Marca"
        Me.Col_Marca.Name = "Col_Marca"
        Me.Col_Marca.Width = 115
        '
        'Col_ModeloMaquinaria
        '
        Me.Col_ModeloMaquinaria.HeaderText = "Modelo"
        Me.Col_ModeloMaquinaria.Name = "Col_ModeloMaquinaria"
        Me.Col_ModeloMaquinaria.Width = 140
        '
        'FamiliaN
        '
        Me.FamiliaN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FamiliaN.HeaderText = "Familia_Nueva_Maq"
        Me.FamiliaN.Name = "FamiliaN"
        Me.FamiliaN.Width = 129
        '
        'FamiliaU
        '
        Me.FamiliaU.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FamiliaU.HeaderText = "Familia_Usada_Maq"
        Me.FamiliaU.Name = "FamiliaU"
        Me.FamiliaU.Width = 128
        '
        'Col_Fum
        '
        Me.Col_Fum.HeaderText = "Fum"
        Me.Col_Fum.Name = "Col_Fum"
        Me.Col_Fum.Width = 105
        '
        'Col_Usuario
        '
        Me.Col_Usuario.HeaderText = "Usuario"
        Me.Col_Usuario.Name = "Col_Usuario"
        Me.Col_Usuario.Width = 105
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 298
        Me.Label7.Text = "Modelo   :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 297
        Me.Label6.Text = "Id         :"
        '
        'TxtModelo
        '
        Me.TxtModelo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtModelo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtModelo.Enabled = False
        Me.TxtModelo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModelo.Location = New System.Drawing.Point(65, 92)
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.Size = New System.Drawing.Size(172, 21)
        Me.TxtModelo.TabIndex = 7
        '
        'Txt_Id
        '
        Me.Txt_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Id.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Id.Enabled = False
        Me.Txt_Id.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id.Location = New System.Drawing.Point(65, 19)
        Me.Txt_Id.Name = "Txt_Id"
        Me.Txt_Id.Size = New System.Drawing.Size(50, 21)
        Me.Txt_Id.TabIndex = 3
        '
        'TxtFum
        '
        Me.TxtFum.BackColor = System.Drawing.Color.White
        Me.TxtFum.Enabled = False
        Me.TxtFum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFum.Location = New System.Drawing.Point(239, 92)
        Me.TxtFum.Name = "TxtFum"
        Me.TxtFum.Size = New System.Drawing.Size(55, 21)
        Me.TxtFum.TabIndex = 294
        Me.TxtFum.Visible = False
        '
        'TxtUsuario
        '
        Me.TxtUsuario.BackColor = System.Drawing.Color.White
        Me.TxtUsuario.Enabled = False
        Me.TxtUsuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUsuario.Location = New System.Drawing.Point(239, 68)
        Me.TxtUsuario.Name = "TxtUsuario"
        Me.TxtUsuario.Size = New System.Drawing.Size(55, 21)
        Me.TxtUsuario.TabIndex = 291
        Me.TxtUsuario.Visible = False
        '
        'FrmDatos
        '
        Me.FrmDatos.BackColor = System.Drawing.Color.LightGray
        Me.FrmDatos.Controls.Add(Me.TView_1)
        Me.FrmDatos.Controls.Add(Me.Label5)
        Me.FrmDatos.Controls.Add(Me.Label8)
        Me.FrmDatos.Controls.Add(Me.Label9)
        Me.FrmDatos.Controls.Add(Me.btnMusada)
        Me.FrmDatos.Controls.Add(Me.btnMnueva)
        Me.FrmDatos.Controls.Add(Me.Label13)
        Me.FrmDatos.Controls.Add(Me.txtFamiliaMnueva)
        Me.FrmDatos.Controls.Add(Me.Label14)
        Me.FrmDatos.Controls.Add(Me.txtDeptoMnueva)
        Me.FrmDatos.Controls.Add(Me.Label15)
        Me.FrmDatos.Controls.Add(Me.txtDivisionMnueva)
        Me.FrmDatos.Controls.Add(Me.txtFamiliaMusada)
        Me.FrmDatos.Controls.Add(Me.txtDeptoMusada)
        Me.FrmDatos.Controls.Add(Me.txtDivisionMusada)
        Me.FrmDatos.Controls.Add(Me.CboMarca)
        Me.FrmDatos.Controls.Add(Me.Cbo_TipoMaquinaria)
        Me.FrmDatos.Controls.Add(Me.Label2)
        Me.FrmDatos.Controls.Add(Me.Label1)
        Me.FrmDatos.Controls.Add(Me.txtId_Usuario)
        Me.FrmDatos.Controls.Add(Me.Label7)
        Me.FrmDatos.Controls.Add(Me.TxtFum)
        Me.FrmDatos.Controls.Add(Me.Label6)
        Me.FrmDatos.Controls.Add(Me.TxtModelo)
        Me.FrmDatos.Controls.Add(Me.Txt_Id)
        Me.FrmDatos.Controls.Add(Me.TxtUsuario)
        Me.FrmDatos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmDatos.Location = New System.Drawing.Point(469, 1)
        Me.FrmDatos.Name = "FrmDatos"
        Me.FrmDatos.Size = New System.Drawing.Size(302, 227)
        Me.FrmDatos.TabIndex = 2
        Me.FrmDatos.TabStop = False
        Me.FrmDatos.Text = "Datos de la Operacion"
        '
        'TView_1
        '
        Me.TView_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TView_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TView_1.Location = New System.Drawing.Point(129, 141)
        Me.TView_1.Name = "TView_1"
        Me.TView_1.Size = New System.Drawing.Size(172, 80)
        Me.TView_1.TabIndex = 4
        Me.TView_1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(185, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 322
        Me.Label5.Text = "Familia  :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(185, 178)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 321
        Me.Label8.Text = "Depto   :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(185, 151)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 320
        Me.Label9.Text = "Division :"
        '
        'btnMusada
        '
        Me.btnMusada.Enabled = False
        Me.btnMusada.Location = New System.Drawing.Point(152, 116)
        Me.btnMusada.Name = "btnMusada"
        Me.btnMusada.Size = New System.Drawing.Size(145, 23)
        Me.btnMusada.TabIndex = 9
        Me.btnMusada.Text = "Maquinaria Usada"
        Me.btnMusada.UseVisualStyleBackColor = True
        '
        'btnMnueva
        '
        Me.btnMnueva.Enabled = False
        Me.btnMnueva.Location = New System.Drawing.Point(8, 116)
        Me.btnMnueva.Name = "btnMnueva"
        Me.btnMnueva.Size = New System.Drawing.Size(140, 23)
        Me.btnMnueva.TabIndex = 8
        Me.btnMnueva.Text = "Maquinaria Nueva"
        Me.btnMnueva.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 204)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 317
        Me.Label13.Text = "Familia   :"
        '
        'txtFamiliaMnueva
        '
        Me.txtFamiliaMnueva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtFamiliaMnueva.Enabled = False
        Me.txtFamiliaMnueva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamiliaMnueva.Location = New System.Drawing.Point(65, 200)
        Me.txtFamiliaMnueva.Name = "txtFamiliaMnueva"
        Me.txtFamiliaMnueva.Size = New System.Drawing.Size(55, 21)
        Me.txtFamiliaMnueva.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 177)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 315
        Me.Label14.Text = "Depto    :"
        '
        'txtDeptoMnueva
        '
        Me.txtDeptoMnueva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDeptoMnueva.Enabled = False
        Me.txtDeptoMnueva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeptoMnueva.Location = New System.Drawing.Point(65, 173)
        Me.txtDeptoMnueva.Name = "txtDeptoMnueva"
        Me.txtDeptoMnueva.Size = New System.Drawing.Size(55, 21)
        Me.txtDeptoMnueva.TabIndex = 11
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 149)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 313
        Me.Label15.Text = "Division :"
        '
        'txtDivisionMnueva
        '
        Me.txtDivisionMnueva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDivisionMnueva.Enabled = False
        Me.txtDivisionMnueva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDivisionMnueva.Location = New System.Drawing.Point(65, 146)
        Me.txtDivisionMnueva.Name = "txtDivisionMnueva"
        Me.txtDivisionMnueva.Size = New System.Drawing.Size(55, 21)
        Me.txtDivisionMnueva.TabIndex = 10
        '
        'txtFamiliaMusada
        '
        Me.txtFamiliaMusada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtFamiliaMusada.Enabled = False
        Me.txtFamiliaMusada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamiliaMusada.Location = New System.Drawing.Point(239, 200)
        Me.txtFamiliaMusada.Name = "txtFamiliaMusada"
        Me.txtFamiliaMusada.Size = New System.Drawing.Size(55, 21)
        Me.txtFamiliaMusada.TabIndex = 15
        '
        'txtDeptoMusada
        '
        Me.txtDeptoMusada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDeptoMusada.Enabled = False
        Me.txtDeptoMusada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeptoMusada.Location = New System.Drawing.Point(239, 173)
        Me.txtDeptoMusada.Name = "txtDeptoMusada"
        Me.txtDeptoMusada.Size = New System.Drawing.Size(55, 21)
        Me.txtDeptoMusada.TabIndex = 14
        '
        'txtDivisionMusada
        '
        Me.txtDivisionMusada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDivisionMusada.Enabled = False
        Me.txtDivisionMusada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDivisionMusada.Location = New System.Drawing.Point(239, 146)
        Me.txtDivisionMusada.Name = "txtDivisionMusada"
        Me.txtDivisionMusada.Size = New System.Drawing.Size(55, 21)
        Me.txtDivisionMusada.TabIndex = 13
        '
        'CboMarca
        '
        Me.CboMarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMarca.Enabled = False
        Me.CboMarca.FormattingEnabled = True
        Me.CboMarca.Location = New System.Drawing.Point(65, 68)
        Me.CboMarca.Name = "CboMarca"
        Me.CboMarca.Size = New System.Drawing.Size(172, 21)
        Me.CboMarca.TabIndex = 6
        '
        'Cbo_TipoMaquinaria
        '
        Me.Cbo_TipoMaquinaria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoMaquinaria.Enabled = False
        Me.Cbo_TipoMaquinaria.FormattingEnabled = True
        Me.Cbo_TipoMaquinaria.Location = New System.Drawing.Point(65, 44)
        Me.Cbo_TipoMaquinaria.Name = "Cbo_TipoMaquinaria"
        Me.Cbo_TipoMaquinaria.Size = New System.Drawing.Size(172, 21)
        Me.Cbo_TipoMaquinaria.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 301
        Me.Label2.Text = "Tipo      :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 300
        Me.Label1.Text = "Marca    :"
        '
        'txtId_Usuario
        '
        Me.txtId_Usuario.BackColor = System.Drawing.Color.White
        Me.txtId_Usuario.Enabled = False
        Me.txtId_Usuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_Usuario.Location = New System.Drawing.Point(239, 44)
        Me.txtId_Usuario.Name = "txtId_Usuario"
        Me.txtId_Usuario.Size = New System.Drawing.Size(55, 21)
        Me.txtId_Usuario.TabIndex = 299
        Me.txtId_Usuario.Visible = False
        '
        'TabConsulta
        '
        Me.TabConsulta.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabConsulta.Controls.Add(Me.FrmDatos)
        Me.TabConsulta.Controls.Add(Me.FrameConsultas)
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Location = New System.Drawing.Point(4, 22)
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConsulta.Size = New System.Drawing.Size(776, 293)
        Me.TabConsulta.TabIndex = 0
        Me.TabConsulta.Text = "Consulta de Informacion"
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(784, 319)
        Me.SSTab.TabIndex = 0
        '
        'FrmModelos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 392)
        Me.Controls.Add(Me.FrameAcciones)
        Me.Controls.Add(Me.SSTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmModelos"
        Me.Text = "Catalogo de Modelos de Maquinaria"
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmDatos.ResumeLayout(False)
        Me.FrmDatos.PerformLayout()
        Me.TabConsulta.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FrameAcciones As System.Windows.Forms.GroupBox
    Private WithEvents CmdCancela As System.Windows.Forms.Button
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Private WithEvents CmdEliminar As System.Windows.Forms.Button
    Private WithEvents CmdConsultar As System.Windows.Forms.Button
    Private WithEvents cmdNuevo As System.Windows.Forms.Button
    Private WithEvents CmdModificar As System.Windows.Forms.Button
    Private WithEvents CmdRefrescar As System.Windows.Forms.Button
    Private WithEvents CmdReporte As System.Windows.Forms.Button
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents TxtFiltro As System.Windows.Forms.TextBox
    Friend WithEvents FrameConsultas As System.Windows.Forms.GroupBox
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtModelo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id As System.Windows.Forms.TextBox
    Friend WithEvents TxtFum As System.Windows.Forms.TextBox
    Friend WithEvents TxtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents FrmDatos As System.Windows.Forms.GroupBox
    Friend WithEvents txtId_Usuario As System.Windows.Forms.TextBox
    Friend WithEvents TabConsulta As System.Windows.Forms.TabPage
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents CboMarca As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_TipoMaquinaria As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboMarcaFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents CboTipoMaquinariaFiltro As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TView_1 As System.Windows.Forms.TreeView
    Friend WithEvents txtFamiliaMusada As System.Windows.Forms.TextBox
    Friend WithEvents txtDeptoMusada As System.Windows.Forms.TextBox
    Friend WithEvents txtDivisionMusada As System.Windows.Forms.TextBox
    Friend WithEvents btnMusada As System.Windows.Forms.Button
    Friend WithEvents btnMnueva As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtFamiliaMnueva As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtDeptoMnueva As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtDivisionMnueva As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Col_Id_ModeloMaquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TipoMaquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Marca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ModeloMaquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FamiliaN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FamiliaU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Fum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Usuario As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
