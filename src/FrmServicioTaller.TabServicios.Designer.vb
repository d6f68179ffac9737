Partial Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServicioTaller))
        Me.CmdEliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEliminar.Image = CType(resources.GetObject("CmdEliminar.Image"), System.Drawing.Image)
        Me.CmdEliminar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdEliminar.Location = New System.Drawing.Point(392, 75)
        Me.CmdEliminar.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdEliminar.Name = "CmdEliminar"
        Me.CmdEliminar.Size = New System.Drawing.Size(165, 49)
        Me.CmdEliminar.TabIndex = 33
        Me.CmdEliminar.Text = "&Eliminar"
        Me.CmdEliminar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdEliminar.UseVisualStyleBackColor = False
        Me.CmdEliminar.Visible = False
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
        Me.CmdNuevo.Location = New System.Drawing.Point(9, 75)
        Me.CmdNuevo.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdNuevo.Name = "CmdNuevo"
        Me.CmdNuevo.Size = New System.Drawing.Size(120, 49)
        Me.CmdNuevo.TabIndex = 30
        Me.CmdNuevo.Text = "&Nuevo"
        Me.CmdNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdNuevo.UseVisualStyleBackColor = False
        '
        'CmdActualizar
        '
        Me.CmdActualizar.BackColor = System.Drawing.Color.White
        Me.CmdActualizar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdActualizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdActualizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdActualizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdActualizar.Image = CType(resources.GetObject("CmdActualizar.Image"), System.Drawing.Image)
        Me.CmdActualizar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdActualizar.Location = New System.Drawing.Point(568, 17)
        Me.CmdActualizar.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdActualizar.Name = "CmdActualizar"
        Me.CmdActualizar.Size = New System.Drawing.Size(113, 49)
        Me.CmdActualizar.TabIndex = 26
        Me.CmdActualizar.Text = "Actualizar"
        Me.CmdActualizar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdActualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdActualizar.UseVisualStyleBackColor = False
        Me.CmdActualizar.Visible = False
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
        Me.CmdModificar.Location = New System.Drawing.Point(132, 75)
        Me.CmdModificar.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdModificar.Name = "CmdModificar"
        Me.CmdModificar.Size = New System.Drawing.Size(127, 49)
        Me.CmdModificar.TabIndex = 31
        Me.CmdModificar.Text = "&Modificar"
        Me.CmdModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdModificar.UseVisualStyleBackColor = False
        '
        'CmdCancelar
        '
        Me.CmdCancelar.BackColor = System.Drawing.Color.White
        Me.CmdCancelar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancelar.Image = CType(resources.GetObject("CmdCancelar.Image"), System.Drawing.Image)
        Me.CmdCancelar.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancelar.Location = New System.Drawing.Point(132, 17)
        Me.CmdCancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(127, 49)
        Me.CmdCancelar.TabIndex = 23
        Me.CmdCancelar.Text = "Cancelar Pedido"
        Me.CmdCancelar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdCancelar.UseVisualStyleBackColor = False
        '
        'CmdRegresar
        '
        Me.CmdRegresar.BackColor = System.Drawing.Color.White
        Me.CmdRegresar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRegresar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRegresar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRegresar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRegresar.Image = CType(resources.GetObject("CmdRegresar.Image"), System.Drawing.Image)
        Me.CmdRegresar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdRegresar.Location = New System.Drawing.Point(928, 71)
        Me.CmdRegresar.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdRegresar.Name = "CmdRegresar"
        Me.CmdRegresar.Size = New System.Drawing.Size(107, 49)
        Me.CmdRegresar.TabIndex = 36
        Me.CmdRegresar.Text = "&Regresar"
        Me.CmdRegresar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdRegresar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdRegresar.UseVisualStyleBackColor = False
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
        Me.CmdSalir.Location = New System.Drawing.Point(928, 17)
        Me.CmdSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(107, 49)
        Me.CmdSalir.TabIndex = 29
        Me.CmdSalir.Text = "&Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'CmdNuevoPedido
        '
        Me.CmdNuevoPedido.BackColor = System.Drawing.Color.White
        Me.CmdNuevoPedido.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdNuevoPedido.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdNuevoPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdNuevoPedido.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNuevoPedido.Image = CType(resources.GetObject("CmdNuevoPedido.Image"), System.Drawing.Image)
        Me.CmdNuevoPedido.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdNuevoPedido.Location = New System.Drawing.Point(9, 17)
        Me.CmdNuevoPedido.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdNuevoPedido.Name = "CmdNuevoPedido"
        Me.CmdNuevoPedido.Size = New System.Drawing.Size(120, 49)
        Me.CmdNuevoPedido.TabIndex = 22
        Me.CmdNuevoPedido.Text = "&Refacciones"
        Me.CmdNuevoPedido.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdNuevoPedido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdNuevoPedido.UseVisualStyleBackColor = False
        '
        'TabArticulos
        '
        Me.TabArticulos.Controls.Add(Me.GroupBox3)
        Me.TabArticulos.Location = New System.Drawing.Point(4, 26)
        Me.TabArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.TabArticulos.Name = "TabArticulos"
        Me.TabArticulos.Size = New System.Drawing.Size(1159, 438)
        Me.TabArticulos.TabIndex = 4
        Me.TabArticulos.Text = "Articulos"
        Me.TabArticulos.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox3.Controls.Add(Me.FrameAccionesArticulos)
        Me.GroupBox3.Controls.Add(Me.GridArti)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(1159, 438)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'FrameAccionesArticulos
        '
        Me.FrameAccionesArticulos.Controls.Add(Me.chk_EsPropia2)
        Me.FrameAccionesArticulos.Controls.Add(Me.CmdConsultaArticulos)
        Me.FrameAccionesArticulos.Controls.Add(Me.CmdModificaArticulos)
        Me.FrameAccionesArticulos.Controls.Add(Me.CmdAgregaArticulos)
        Me.FrameAccionesArticulos.Controls.Add(Me.CmdQuitaArticulos)
        Me.FrameAccionesArticulos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameAccionesArticulos.Location = New System.Drawing.Point(4, 359)
        Me.FrameAccionesArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.FrameAccionesArticulos.Name = "FrameAccionesArticulos"
        Me.FrameAccionesArticulos.Padding = New System.Windows.Forms.Padding(4)
        Me.FrameAccionesArticulos.Size = New System.Drawing.Size(1151, 75)
        Me.FrameAccionesArticulos.TabIndex = 178
        Me.FrameAccionesArticulos.TabStop = False
        Me.FrameAccionesArticulos.Text = "Acciones Articulos"
        '
        'chk_EsPropia2
        '
        Me.chk_EsPropia2.AutoSize = True
        Me.chk_EsPropia2.Enabled = False
        Me.chk_EsPropia2.Location = New System.Drawing.Point(421, 38)
        Me.chk_EsPropia2.Margin = New System.Windows.Forms.Padding(4)
        Me.chk_EsPropia2.Name = "chk_EsPropia2"
        Me.chk_EsPropia2.Size = New System.Drawing.Size(18, 17)
        Me.chk_EsPropia2.TabIndex = 398
        Me.chk_EsPropia2.UseVisualStyleBackColor = True
        '
        'CmdConsultaArticulos
        '
        Me.CmdConsultaArticulos.BackColor = System.Drawing.Color.White
        Me.CmdConsultaArticulos.Enabled = False
        Me.CmdConsultaArticulos.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdConsultaArticulos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdConsultaArticulos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdConsultaArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdConsultaArticulos.Image = CType(resources.GetObject("CmdConsultaArticulos.Image"), System.Drawing.Image)
        Me.CmdConsultaArticulos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdConsultaArticulos.Location = New System.Drawing.Point(801, 22)
        Me.CmdConsultaArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdConsultaArticulos.Name = "CmdConsultaArticulos"
        Me.CmdConsultaArticulos.Size = New System.Drawing.Size(113, 49)
        Me.CmdConsultaArticulos.TabIndex = 55
        Me.CmdConsultaArticulos.Text = "Consultar"
        Me.CmdConsultaArticulos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdConsultaArticulos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdConsultaArticulos.UseVisualStyleBackColor = False
        '
        'CmdModificaArticulos
        '
        Me.CmdModificaArticulos.BackColor = System.Drawing.Color.White
        Me.CmdModificaArticulos.Enabled = False
        Me.CmdModificaArticulos.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdModificaArticulos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdModificaArticulos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdModificaArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdModificaArticulos.Image = CType(resources.GetObject("CmdModificaArticulos.Image"), System.Drawing.Image)
        Me.CmdModificaArticulos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdModificaArticulos.Location = New System.Drawing.Point(684, 22)
        Me.CmdModificaArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdModificaArticulos.Name = "CmdModificaArticulos"
        Me.CmdModificaArticulos.Size = New System.Drawing.Size(113, 49)
        Me.CmdModificaArticulos.TabIndex = 54
        Me.CmdModificaArticulos.Text = "Modificar"
        Me.CmdModificaArticulos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdModificaArticulos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdModificaArticulos.UseVisualStyleBackColor = False
        '
        'CmdAgregaArticulos
        '
        Me.CmdAgregaArticulos.BackColor = System.Drawing.Color.White
        Me.CmdAgregaArticulos.Enabled = False
        Me.CmdAgregaArticulos.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdAgregaArticulos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdAgregaArticulos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAgregaArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAgregaArticulos.Image = CType(resources.GetObject("CmdAgregaArticulos.Image"), System.Drawing.Image)
        Me.CmdAgregaArticulos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdAgregaArticulos.Location = New System.Drawing.Point(567, 22)
        Me.CmdAgregaArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdAgregaArticulos.Name = "CmdAgregaArticulos"
        Me.CmdAgregaArticulos.Size = New System.Drawing.Size(113, 49)
        Me.CmdAgregaArticulos.TabIndex = 53
        Me.CmdAgregaArticulos.Text = "Agregar"
        Me.CmdAgregaArticulos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAgregaArticulos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAgregaArticulos.UseVisualStyleBackColor = False
        '
        'CmdQuitaArticulos
        '
        Me.CmdQuitaArticulos.BackColor = System.Drawing.Color.White
        Me.CmdQuitaArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CmdQuitaArticulos.Enabled = False
        Me.CmdQuitaArticulos.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdQuitaArticulos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdQuitaArticulos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdQuitaArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdQuitaArticulos.Image = CType(resources.GetObject("CmdQuitaArticulos.Image"), System.Drawing.Image)
        Me.CmdQuitaArticulos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdQuitaArticulos.Location = New System.Drawing.Point(917, 22)
        Me.CmdQuitaArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdQuitaArticulos.Name = "CmdQuitaArticulos"
        Me.CmdQuitaArticulos.Size = New System.Drawing.Size(107, 49)
        Me.CmdQuitaArticulos.TabIndex = 56
        Me.CmdQuitaArticulos.Text = "Quitar"
        Me.CmdQuitaArticulos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdQuitaArticulos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdQuitaArticulos.UseVisualStyleBackColor = False
        '
        'GridArti
        '
        Me.GridArti.AllowUserToAddRows = False
        Me.GridArti.AllowUserToDeleteRows = False
        Me.GridArti.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.GridArti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridArti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ren, Me.Factura, Me.ColCotizacion, Me.Articulo, Me.Descripcion, Me.Ped, Me.ColCosto, Me.ColPrecioVta, Me.ColImporteCosto, Me.ColImportePrecioVenta, Me.ColIva1, Me.ColImpuestoCosto, Me.ColImpuestoPrecioVenta, Me.ColSubtotalCosto, Me.ColSubtotalPrecioVenta, Me.Rec, Me.Pen, Me.ColDevuelta})
        Me.GridArti.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridArti.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridArti.Location = New System.Drawing.Point(4, 20)
        Me.GridArti.Margin = New System.Windows.Forms.Padding(4)
        Me.GridArti.Name = "GridArti"
        Me.GridArti.Size = New System.Drawing.Size(1151, 319)
        Me.GridArti.TabIndex = 52
        '
        'Ren
        '
        Me.Ren.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Ren.HeaderText = "Ren"
        Me.Ren.Name = "Ren"
        Me.Ren.Width = 5
        '
        'Factura
        '
        Me.Factura.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Factura.HeaderText = "ColFactura"
        Me.Factura.Name = "Factura"
        Me.Factura.Width = 105
        '
        'ColCotizacion
        '
        Me.ColCotizacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCotizacion.HeaderText = "Cotizacion"
        Me.ColCotizacion.Name = "ColCotizacion"
        Me.ColCotizacion.Width = 102
        '
        'Articulo
        '
        Me.Articulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Articulo.HeaderText = "Articulo"
        Me.Articulo.Name = "Articulo"
        Me.Articulo.Width = 84
        '
        'Descripcion
        '
        Me.Descripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Descripcion.HeaderText = "Descripcion"
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Width = 111
        '
        'Ped
        '
        Me.Ped.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Ped.HeaderText = "Cantidad"
        Me.Ped.Name = "Ped"
        Me.Ped.Width = 93
        '
        'ColCosto
        '
        Me.ColCosto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCosto.HeaderText = "Costo"
        Me.ColCosto.Name = "ColCosto"
        Me.ColCosto.Width = 73
        '
        'ColPrecioVta
        '
        Me.ColPrecioVta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPrecioVta.HeaderText = "Precio Venta"
        Me.ColPrecioVta.Name = "ColPrecioVta"
        Me.ColPrecioVta.Width = 109
        '
        'ColImporteCosto
        '
        Me.ColImporteCosto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColImporteCosto.HeaderText = "Importe Costo"
        Me.ColImporteCosto.Name = "ColImporteCosto"
        Me.ColImporteCosto.Width = 114
        '
        'ColImportePrecioVenta
        '
        Me.ColImportePrecioVenta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColImportePrecioVenta.HeaderText = "Importe Precio Venta"
        Me.ColImportePrecioVenta.Name = "ColImportePrecioVenta"
        Me.ColImportePrecioVenta.Width = 121
        '
        'ColIva1
        '
        Me.ColIva1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColIva1.HeaderText = "Iva"
        Me.ColIva1.Name = "ColIva1"
        Me.ColIva1.Width = 55
        '
        'ColImpuestoCosto
        '
        Me.ColImpuestoCosto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColImpuestoCosto.HeaderText = "Impuesto Costo"
        Me.ColImpuestoCosto.Name = "ColImpuestoCosto"
        Me.ColImpuestoCosto.Width = 123
        '
        'ColImpuestoPrecioVenta
        '
        Me.ColImpuestoPrecioVenta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColImpuestoPrecioVenta.HeaderText = "Impuesto Precio Venta"
        Me.ColImpuestoPrecioVenta.Name = "ColImpuestoPrecioVenta"
        Me.ColImpuestoPrecioVenta.Width = 130
        '
        'ColSubtotalCosto
        '
        Me.ColSubtotalCosto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSubtotalCosto.HeaderText = "Subtotal Costo"
        Me.ColSubtotalCosto.Name = "ColSubtotalCosto"
        Me.ColSubtotalCosto.Width = 118
        '
        'ColSubtotalPrecioVenta
        '
        Me.ColSubtotalPrecioVenta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSubtotalPrecioVenta.HeaderText = "Subtotal Precio Venta"
        Me.ColSubtotalPrecioVenta.Name = "ColSubtotalPrecioVenta"
        Me.ColSubtotalPrecioVenta.Width = 126
        '
        'Rec
        '
        Me.Rec.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Rec.HeaderText = "Rec"
        Me.Rec.Name = "Rec"
        Me.Rec.Width = 62
        '
        'Pen
        '
        Me.Pen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Pen.HeaderText = "Pen"
        Me.Pen.Name = "Pen"
        Me.Pen.Width = 62
        '
        'ColDevuelta
        '
        Me.ColDevuelta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDevuelta.HeaderText = "Dev"
        Me.ColDevuelta.Name = "ColDevuelta"
        Me.ColDevuelta.Width = 62
        '
        'chk_SePropio
        '
        Me.chk_SePropio.BackColor = System.Drawing.Color.Yellow
        Me.chk_SePropio.Checked = True
        Me.chk_SePropio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SePropio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SePropio.Location = New System.Drawing.Point(864, 108)
        Me.chk_SePropio.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chk_SePropio.Name = "chk_SePropio"
        Me.chk_SePropio.Size = New System.Drawing.Size(144, 20)
        Me.chk_SePropio.TabIndex = 18
        Me.chk_SePropio.Text = "Propio"
        Me.chk_SePropio.UseVisualStyleBackColor = False
        '
        'FrameConsultas
        '
        Me.FrameConsultas.BackColor = System.Drawing.Color.White
        Me.FrameConsultas.Controls.Add(Me.chk_SeLevantamiento)
        Me.FrameConsultas.Controls.Add(Me.chk_VtaAnticipada)
        Me.FrameConsultas.Controls.Add(Me.chk_SePDI)
        Me.FrameConsultas.Controls.Add(Me.chk_SeConcesion)
        Me.FrameConsultas.Controls.Add(Me.chk_SeReproceso)
        Me.FrameConsultas.Controls.Add(Me.Label60)
        Me.FrameConsultas.Controls.Add(Me.Label59)
        Me.FrameConsultas.Controls.Add(Me.Label58)
        Me.FrameConsultas.Controls.Add(Me.txtMovFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label47)
        Me.FrameConsultas.Controls.Add(Me.btnHojaTrabajo)
        Me.FrameConsultas.Controls.Add(Me.CboMecanico)
        Me.FrameConsultas.Controls.Add(Me.Label14)
        Me.FrameConsultas.Controls.Add(Me.chk_SePropio)
        Me.FrameConsultas.Controls.Add(Me.chk_SeGarantia)
        Me.FrameConsultas.Controls.Add(Me.chk_SeFacturable)
        Me.FrameConsultas.Controls.Add(Me.Label13)
        Me.FrameConsultas.Controls.Add(Me.chk_EsPropiaFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label48)
        Me.FrameConsultas.Controls.Add(Me.CboEmpresa)
        Me.FrameConsultas.Controls.Add(Me.CboEstatus)
        Me.FrameConsultas.Controls.Add(Me.CboTallerFiltro)
        Me.FrameConsultas.Controls.Add(Me.TxtSerieFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label52)
        Me.FrameConsultas.Controls.Add(Me.cmdBuscaClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtId_ClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.ProgressBar1)
        Me.FrameConsultas.Controls.Add(Me.Label53)
        Me.FrameConsultas.Controls.Add(Me.CboModeloFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label54)
        Me.FrameConsultas.Controls.Add(Me.Label55)
        Me.FrameConsultas.Controls.Add(Me.CboTipoFiltro)
        Me.FrameConsultas.Controls.Add(Me.CboMarcaFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label49)
        Me.FrameConsultas.Controls.Add(Me.Label50)
        Me.FrameConsultas.Controls.Add(Me.Label51)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameConsultas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FrameConsultas.Location = New System.Drawing.Point(4, 273)
        Me.FrameConsultas.Margin = New System.Windows.Forms.Padding(4)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Padding = New System.Windows.Forms.Padding(4)
        Me.FrameConsultas.Size = New System.Drawing.Size(1151, 161)
        Me.FrameConsultas.TabIndex = 2
        Me.FrameConsultas.TabStop = False
        '
        'chk_VtaAnticipada
        '
        Me.chk_VtaAnticipada.BackColor = System.Drawing.Color.PaleTurquoise
        Me.chk_VtaAnticipada.Checked = True
        Me.chk_VtaAnticipada.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_VtaAnticipada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_VtaAnticipada.ForeColor = System.Drawing.Color.Maroon
        Me.chk_VtaAnticipada.Location = New System.Drawing.Point(1013, 60)
        Me.chk_VtaAnticipada.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chk_VtaAnticipada.Name = "chk_VtaAnticipada"
        Me.chk_VtaAnticipada.Size = New System.Drawing.Size(144, 20)
        Me.chk_VtaAnticipada.TabIndex = 406
        Me.chk_VtaAnticipada.Text = "Vta_Anticipada"
        Me.chk_VtaAnticipada.UseVisualStyleBackColor = False
        '
        'chk_SePDI
        '
        Me.chk_SePDI.BackColor = System.Drawing.Color.Brown
        Me.chk_SePDI.Checked = True
        Me.chk_SePDI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SePDI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SePDI.ForeColor = System.Drawing.Color.White
        Me.chk_SePDI.Location = New System.Drawing.Point(1012, 107)
        Me.chk_SePDI.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chk_SePDI.Name = "chk_SePDI"
        Me.chk_SePDI.Size = New System.Drawing.Size(144, 20)
        Me.chk_SePDI.TabIndex = 405
        Me.chk_SePDI.Text = "PDI"
        Me.chk_SePDI.UseVisualStyleBackColor = False
        '
        'chk_SeConcesion
        '
        Me.chk_SeConcesion.BackColor = System.Drawing.Color.Coral
        Me.chk_SeConcesion.Checked = True
        Me.chk_SeConcesion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SeConcesion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SeConcesion.ForeColor = System.Drawing.Color.White
        Me.chk_SeConcesion.Location = New System.Drawing.Point(1012, 82)
        Me.chk_SeConcesion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chk_SeConcesion.Name = "chk_SeConcesion"
        Me.chk_SeConcesion.Size = New System.Drawing.Size(144, 20)
        Me.chk_SeConcesion.TabIndex = 404
        Me.chk_SeConcesion.Text = "Concesion"
        Me.chk_SeConcesion.UseVisualStyleBackColor = False
        '
        'chk_SeReproceso
        '
        Me.chk_SeReproceso.BackColor = System.Drawing.Color.LightSeaGreen
        Me.chk_SeReproceso.Checked = True
        Me.chk_SeReproceso.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SeReproceso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SeReproceso.ForeColor = System.Drawing.Color.White
        Me.chk_SeReproceso.Location = New System.Drawing.Point(864, 129)
        Me.chk_SeReproceso.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chk_SeReproceso.Name = "chk_SeReproceso"
        Me.chk_SeReproceso.Size = New System.Drawing.Size(144, 20)
        Me.chk_SeReproceso.TabIndex = 403
        Me.chk_SeReproceso.Text = "Reproceso"
        Me.chk_SeReproceso.UseVisualStyleBackColor = False
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.LightYellow
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(431, 0)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(204, 16)
        Me.Label60.TabIndex = 402
        Me.Label60.Text = "Sin Facturar"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Orange
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(219, 0)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(204, 16)
        Me.Label59.TabIndex = 401
        Me.Label59.Text = "Facturado Parcialmente"
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.LimeGreen
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(4, 0)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(205, 16)
        Me.Label58.TabIndex = 400
        Me.Label58.Text = "Facturado en su Totalidad"
        '
        'txtMovFiltro
        '
        Me.txtMovFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMovFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovFiltro.Location = New System.Drawing.Point(684, 116)
        Me.txtMovFiltro.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMovFiltro.Name = "txtMovFiltro"
        Me.txtMovFiltro.Size = New System.Drawing.Size(129, 24)
        Me.txtMovFiltro.TabIndex = 398
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(556, 118)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(87, 17)
        Me.Label47.TabIndex = 399
        Me.Label47.Text = "Movimiento :"
        '
        'btnHojaTrabajo
        '
        Me.btnHojaTrabajo.BackColor = System.Drawing.Color.White
        Me.btnHojaTrabajo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnHojaTrabajo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnHojaTrabajo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHojaTrabajo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHojaTrabajo.Image = CType(resources.GetObject("btnHojaTrabajo.Image"), System.Drawing.Image)
        Me.btnHojaTrabajo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHojaTrabajo.Location = New System.Drawing.Point(948, 9)
        Me.btnHojaTrabajo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnHojaTrabajo.Name = "btnHojaTrabajo"
        Me.btnHojaTrabajo.Size = New System.Drawing.Size(200, 38)
        Me.btnHojaTrabajo.TabIndex = 38
        Me.btnHojaTrabajo.Text = "Hoja Trabajo"
        Me.btnHojaTrabajo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHojaTrabajo.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnHojaTrabajo.UseVisualStyleBackColor = False
        '
        'CboMecanico
        '
        Me.CboMecanico.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboMecanico.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboMecanico.BackColor = System.Drawing.Color.White
        Me.CboMecanico.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMecanico.FormattingEnabled = True
        Me.CboMecanico.Location = New System.Drawing.Point(252, 119)
        Me.CboMecanico.Margin = New System.Windows.Forms.Padding(4)
        Me.CboMecanico.Name = "CboMecanico"
        Me.CboMecanico.Size = New System.Drawing.Size(295, 25)
        Me.CboMecanico.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(125, 123)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 17)
        Me.Label14.TabIndex = 397
        Me.Label14.Text = "Mecanico     :"
        '
        'chk_SeGarantia
        '
        Me.chk_SeGarantia.BackColor = System.Drawing.Color.DarkSlateGray
        Me.chk_SeGarantia.Checked = True
        Me.chk_SeGarantia.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SeGarantia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SeGarantia.ForeColor = System.Drawing.Color.White
        Me.chk_SeGarantia.Location = New System.Drawing.Point(864, 84)
        Me.chk_SeGarantia.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chk_SeGarantia.Name = "chk_SeGarantia"
        Me.chk_SeGarantia.Size = New System.Drawing.Size(144, 20)
        Me.chk_SeGarantia.TabIndex = 17
        Me.chk_SeGarantia.Text = "Garantia"
        Me.chk_SeGarantia.UseVisualStyleBackColor = False
        '
        'chk_SeFacturable
        '
        Me.chk_SeFacturable.BackColor = System.Drawing.Color.SaddleBrown
        Me.chk_SeFacturable.Checked = True
        Me.chk_SeFacturable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SeFacturable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SeFacturable.ForeColor = System.Drawing.Color.White
        Me.chk_SeFacturable.Location = New System.Drawing.Point(864, 63)
        Me.chk_SeFacturable.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chk_SeFacturable.Name = "chk_SeFacturable"
        Me.chk_SeFacturable.Size = New System.Drawing.Size(144, 20)
        Me.chk_SeFacturable.TabIndex = 16
        Me.chk_SeFacturable.Text = "Facturable"
        Me.chk_SeFacturable.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(823, 26)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 27)
        Me.Label13.TabIndex = 393
        Me.Label13.Text = "Tipo Servicio :"
        '
        'chk_EsPropiaFiltro
        '
        Me.chk_EsPropiaFiltro.AutoSize = True
        Me.chk_EsPropiaFiltro.BackColor = System.Drawing.Color.White
        Me.chk_EsPropiaFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_EsPropiaFiltro.ForeColor = System.Drawing.Color.Black
        Me.chk_EsPropiaFiltro.Location = New System.Drawing.Point(8, 122)
        Me.chk_EsPropiaFiltro.Margin = New System.Windows.Forms.Padding(4)
        Me.chk_EsPropiaFiltro.Name = "chk_EsPropiaFiltro"
        Me.chk_EsPropiaFiltro.Size = New System.Drawing.Size(107, 21)
        Me.chk_EsPropiaFiltro.TabIndex = 9
        Me.chk_EsPropiaFiltro.Text = "Maq Propia"
        Me.chk_EsPropiaFiltro.UseVisualStyleBackColor = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(5, 26)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(82, 17)
        Me.Label48.TabIndex = 365
        Me.Label48.Text = "Empresa    :"
        '
        'CboEmpresa
        '
        Me.CboEmpresa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboEmpresa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CboEmpresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEmpresa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEmpresa.FormattingEnabled = True
        Me.CboEmpresa.Location = New System.Drawing.Point(96, 21)
        Me.CboEmpresa.Margin = New System.Windows.Forms.Padding(4)
        Me.CboEmpresa.Name = "CboEmpresa"
        Me.CboEmpresa.Size = New System.Drawing.Size(185, 25)
        Me.CboEmpresa.TabIndex = 4
        '
        'CboEstatus
        '
        Me.CboEstatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboEstatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboEstatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboEstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboEstatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEstatus.ForeColor = System.Drawing.Color.Maroon
        Me.CboEstatus.FormattingEnabled = True
        Me.CboEstatus.Items.AddRange(New Object() {"TODOS", "SERVICIO", "CANCELADO", "PINTURA", "DETENIDO", "TERMINADO"})
        Me.CboEstatus.Location = New System.Drawing.Point(628, 52)
        Me.CboEstatus.Margin = New System.Windows.Forms.Padding(4)
        Me.CboEstatus.Name = "CboEstatus"
        Me.CboEstatus.Size = New System.Drawing.Size(185, 25)
        Me.CboEstatus.TabIndex = 14
        '
        'CboTallerFiltro
        '
        Me.CboTallerFiltro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboTallerFiltro.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboTallerFiltro.BackColor = System.Drawing.Color.White
        Me.CboTallerFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTallerFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTallerFiltro.FormattingEnabled = True
        Me.CboTallerFiltro.Location = New System.Drawing.Point(628, 20)
        Me.CboTallerFiltro.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTallerFiltro.Name = "CboTallerFiltro"
        Me.CboTallerFiltro.Size = New System.Drawing.Size(185, 25)
        Me.CboTallerFiltro.TabIndex = 13
        '
        'TxtSerieFiltro
        '
        Me.TxtSerieFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSerieFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieFiltro.Location = New System.Drawing.Point(684, 85)
        Me.TxtSerieFiltro.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSerieFiltro.Name = "TxtSerieFiltro"
        Me.TxtSerieFiltro.Size = New System.Drawing.Size(129, 24)
        Me.TxtSerieFiltro.TabIndex = 15
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(5, 89)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(81, 17)
        Me.Label52.TabIndex = 258
        Me.Label52.Text = "Cliente       :"
        '
        'cmdBuscaClienteFiltro
        '
        Me.cmdBuscaClienteFiltro.Image = CType(resources.GetObject("cmdBuscaClienteFiltro.Image"), System.Drawing.Image)
        Me.cmdBuscaClienteFiltro.Location = New System.Drawing.Point(172, 84)
        Me.cmdBuscaClienteFiltro.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdBuscaClienteFiltro.Name = "cmdBuscaClienteFiltro"
        Me.cmdBuscaClienteFiltro.Size = New System.Drawing.Size(28, 28)
        Me.cmdBuscaClienteFiltro.TabIndex = 7
        Me.cmdBuscaClienteFiltro.UseVisualStyleBackColor = True
        '
        'txtClienteFiltro
        '
        Me.txtClienteFiltro.BackColor = System.Drawing.Color.White
        Me.txtClienteFiltro.Enabled = False
        Me.txtClienteFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClienteFiltro.Location = New System.Drawing.Point(204, 85)
        Me.txtClienteFiltro.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClienteFiltro.Name = "txtClienteFiltro"
        Me.txtClienteFiltro.Size = New System.Drawing.Size(343, 24)
        Me.txtClienteFiltro.TabIndex = 8
        '
        'txtId_ClienteFiltro
        '
        Me.txtId_ClienteFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtId_ClienteFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_ClienteFiltro.Location = New System.Drawing.Point(96, 85)
        Me.txtId_ClienteFiltro.Margin = New System.Windows.Forms.Padding(4)
        Me.txtId_ClienteFiltro.MaxLength = 6
        Me.txtId_ClienteFiltro.Name = "txtId_ClienteFiltro"
        Me.txtId_ClienteFiltro.Size = New System.Drawing.Size(72, 24)
        Me.txtId_ClienteFiltro.TabIndex = 6
        Me.txtId_ClienteFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(643, -5)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(384, 12)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 3
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(291, 58)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(72, 17)
        Me.Label53.TabIndex = 253
        Me.Label53.Text = "Modelo    :"
        '
        'CboModeloFiltro
        '
        Me.CboModeloFiltro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboModeloFiltro.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboModeloFiltro.BackColor = System.Drawing.Color.White
        Me.CboModeloFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboModeloFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboModeloFiltro.FormattingEnabled = True
        Me.CboModeloFiltro.Location = New System.Drawing.Point(372, 52)
        Me.CboModeloFiltro.Margin = New System.Windows.Forms.Padding(4)
        Me.CboModeloFiltro.Name = "CboModeloFiltro"
        Me.CboModeloFiltro.Size = New System.Drawing.Size(175, 25)
        Me.CboModeloFiltro.TabIndex = 12
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(291, 25)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(75, 17)
        Me.Label54.TabIndex = 247
        Me.Label54.Text = "Tipo         :"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(5, 55)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(81, 17)
        Me.Label55.TabIndex = 244
        Me.Label55.Text = "Marca        :"
        '
        'CboTipoFiltro
        '
        Me.CboTipoFiltro.BackColor = System.Drawing.Color.White
        Me.CboTipoFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoFiltro.FormattingEnabled = True
        Me.CboTipoFiltro.Location = New System.Drawing.Point(372, 20)
        Me.CboTipoFiltro.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTipoFiltro.Name = "CboTipoFiltro"
        Me.CboTipoFiltro.Size = New System.Drawing.Size(175, 25)
        Me.CboTipoFiltro.TabIndex = 11
        '
        'CboMarcaFiltro
        '
        Me.CboMarcaFiltro.BackColor = System.Drawing.Color.White
        Me.CboMarcaFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMarcaFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMarcaFiltro.FormattingEnabled = True
        Me.CboMarcaFiltro.Location = New System.Drawing.Point(96, 52)
        Me.CboMarcaFiltro.Margin = New System.Windows.Forms.Padding(4)
        Me.CboMarcaFiltro.Name = "CboMarcaFiltro"
        Me.CboMarcaFiltro.Size = New System.Drawing.Size(185, 25)
        Me.CboMarcaFiltro.TabIndex = 5
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(556, 57)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(62, 17)
        Me.Label49.TabIndex = 264
        Me.Label49.Text = "Estatus :"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(557, 25)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 17)
        Me.Label50.TabIndex = 262
        Me.Label50.Text = "Taller    :"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(556, 90)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(66, 17)
        Me.Label51.TabIndex = 259
        Me.Label51.Text = "Serie      :"
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabServicios)
        Me.SSTab.Controls.Add(Me.TabDatos)
        Me.SSTab.Controls.Add(Me.TabPedidos)
        Me.SSTab.Controls.Add(Me.TabArticulos)
        Me.SSTab.Controls.Add(Me.TabMO)
        Me.SSTab.Controls.Add(Me.TabGastos)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Margin = New System.Windows.Forms.Padding(4)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1167, 468)
        Me.SSTab.TabIndex = 0
        '
        'TabServicios
        '
        Me.TabServicios.Controls.Add(Me.GridServicios)
        Me.TabServicios.Controls.Add(Me.FrameConsultas)
        Me.TabServicios.Location = New System.Drawing.Point(4, 26)
        Me.TabServicios.Margin = New System.Windows.Forms.Padding(4)
        Me.TabServicios.Name = "TabServicios"
        Me.TabServicios.Padding = New System.Windows.Forms.Padding(4)
        Me.TabServicios.Size = New System.Drawing.Size(1159, 438)
        Me.TabServicios.TabIndex = 6
        Me.TabServicios.Text = "Servicios Taller"
        Me.TabServicios.UseVisualStyleBackColor = True
        '
        'GridServicios
        '
        Me.GridServicios.AllowUserToAddRows = False
        Me.GridServicios.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GridServicios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridServicios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColFolioServicio, Me.ColFacturar, Me.ColidFolioCaso, Me.ColCheckList, Me.ColTipoServicio, Me.ColMovimiento, Me.ColRecepcion2, Me.ColCompromiso2, Me.ColLlamadas, Me.ColComentarios, Me.ColIdMaquinaria2, Me.ColSerie2, Me.ColSMotor, Me.ColSTransmision, Me.ColMarca2, Me.ColTipo2, Me.ColModelo2, Me.ColIdCliente2, Me.ColNomCliente2, Me.ColConcepto2, Me.Col_Id_Empleado, Me.ColMecanico, Me.ColTaller, Me.ColBodega, Me.ColNumPedidos, Me.ColArticulos2, Me.ColHorasMoR, Me.ColHorasMoCob, Me.ColCostoTotal, Me.colPrecioVtaTotal, Me.ColEstatus2, Me.ColFum2, Me.EsPropia, Me.ColTipoCaso, Me.ColEstatusCaso})
        Me.GridServicios.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridServicios.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridServicios.Location = New System.Drawing.Point(4, 4)
        Me.GridServicios.Margin = New System.Windows.Forms.Padding(4)
        Me.GridServicios.Name = "GridServicios"
        Me.GridServicios.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.GridServicios.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridServicios.Size = New System.Drawing.Size(1151, 255)
        Me.GridServicios.TabIndex = 1
        '
        'ColFolioServicio
        '
        Me.ColFolioServicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFolioServicio.HeaderText = "Folio"
        Me.ColFolioServicio.Name = "ColFolioServicio"
        Me.ColFolioServicio.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColFolioServicio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColFolioServicio.Width = 67
        '
        'ColFacturar
        '
        Me.ColFacturar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFacturar.HeaderText = ""
        Me.ColFacturar.Name = "ColFacturar"
        Me.ColFacturar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColFacturar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColFacturar.Width = 23
        '
        'ColidFolioCaso
        '
        Me.ColidFolioCaso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColidFolioCaso.HeaderText = "Caso"
        Me.ColidFolioCaso.Name = "ColidFolioCaso"
        Me.ColidFolioCaso.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColidFolioCaso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColidFolioCaso.Width = 69
        '
        'ColCheckList
        '
        Me.ColCheckList.HeaderText = "Check List"
        Me.ColCheckList.Name = "ColCheckList"
        '
        'ColTipoServicio
        '
        Me.ColTipoServicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTipoServicio.HeaderText = "TipoServicio"
        Me.ColTipoServicio.Name = "ColTipoServicio"
        Me.ColTipoServicio.Width = 115
        '
        'ColMovimiento
        '
        Me.ColMovimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMovimiento.HeaderText = "Movimiento"
        Me.ColMovimiento.Name = "ColMovimiento"
        Me.ColMovimiento.Width = 108
        '
        'ColRecepcion2
        '
        Me.ColRecepcion2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColRecepcion2.HeaderText = "Recepcion"
        Me.ColRecepcion2.Name = "ColRecepcion2"
        Me.ColRecepcion2.Width = 104
        '
        'ColCompromiso2
        '
        Me.ColCompromiso2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCompromiso2.HeaderText = "Compromiso"
        Me.ColCompromiso2.Name = "ColCompromiso2"
        Me.ColCompromiso2.Width = 115
        '
        'ColLlamadas
        '
        Me.ColLlamadas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColLlamadas.HeaderText = "Llamadas.."
        Me.ColLlamadas.Name = "ColLlamadas"
        Me.ColLlamadas.Width = 83
        '
        'ColComentarios
        '
        Me.ColComentarios.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColComentarios.HeaderText = "Observaciones."
        Me.ColComentarios.Name = "ColComentarios"
        Me.ColComentarios.Width = 113
        '
        'ColIdMaquinaria2
        '
        Me.ColIdMaquinaria2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColIdMaquinaria2.HeaderText = "IdMaq"
        Me.ColIdMaquinaria2.Name = "ColIdMaquinaria2"
        Me.ColIdMaquinaria2.Width = 75
        '
        'ColSerie2
        '
        Me.ColSerie2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.ColSerie2.HeaderText = "Serie"
        Me.ColSerie2.Name = "ColSerie2"
        Me.ColSerie2.Width = 70
        '
        'ColSMotor
        '
        Me.ColSMotor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSMotor.HeaderText = "Serie Motor"
        Me.ColSMotor.Name = "ColSMotor"
        Me.ColSMotor.Width = 101
        '
        'ColSTransmision
        '
        Me.ColSTransmision.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSTransmision.HeaderText = "Serie Transmision"
        Me.ColSTransmision.Name = "ColSTransmision"
        Me.ColSTransmision.Width = 138
        '
        'ColMarca2
        '
        Me.ColMarca2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMarca2.HeaderText = "Marca"
        Me.ColMarca2.Name = "ColMarca2"
        Me.ColMarca2.Width = 76
        '
        'ColTipo2
        '
        Me.ColTipo2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTipo2.HeaderText = "Tipo"
        Me.ColTipo2.Name = "ColTipo2"
        Me.ColTipo2.Width = 65
        '
        'ColModelo2
        '
        Me.ColModelo2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColModelo2.HeaderText = "Modelo"
        Me.ColModelo2.Name = "ColModelo2"
        Me.ColModelo2.Width = 83
        '
        'ColIdCliente2
        '
        Me.ColIdCliente2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColIdCliente2.HeaderText = "Id_Cliente"
        Me.ColIdCliente2.Name = "ColIdCliente2"
        Me.ColIdCliente2.Width = 99
        '
        'ColNomCliente2
        '
        Me.ColNomCliente2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNomCliente2.HeaderText = "Nombre del Cliente"
        Me.ColNomCliente2.Name = "ColNomCliente2"
        Me.ColNomCliente2.Width = 105
        '
        'ColConcepto2
        '
        Me.ColConcepto2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColConcepto2.HeaderText = "Concepto"
        Me.ColConcepto2.Name = "ColConcepto2"
        Me.ColConcepto2.Width = 97
        '
        'Col_Id_Empleado
        '
        Me.Col_Id_Empleado.HeaderText = "Id_Empleado"
        Me.Col_Id_Empleado.Name = "Col_Id_Empleado"
        Me.Col_Id_Empleado.Visible = False
        '
        'ColMecanico
        '
        Me.ColMecanico.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMecanico.HeaderText = "Mecanico"
        Me.ColMecanico.Name = "ColMecanico"
        Me.ColMecanico.Width = 97
        '
        'ColTaller
        '
        Me.ColTaller.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTaller.HeaderText = "Taller"
        Me.ColTaller.Name = "ColTaller"
        Me.ColTaller.Width = 73
        '
        'ColBodega
        '
        Me.ColBodega.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColBodega.HeaderText = "Bodega"
        Me.ColBodega.Name = "ColBodega"
        Me.ColBodega.Width = 86
        '
        'ColNumPedidos
        '
        Me.ColNumPedidos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNumPedidos.HeaderText = "Pedidos"
        Me.ColNumPedidos.Name = "ColNumPedidos"
        Me.ColNumPedidos.Width = 88
        '
        'ColArticulos2
        '
        Me.ColArticulos2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColArticulos2.HeaderText = "Articulos"
    End Sub

End Class
