Partial Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServicioTaller))
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.TxtDescripcion)
        Me.GroupBox6.Controls.Add(Me.DpFecha)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.txtPedidoMO)
        Me.GroupBox6.Controls.Add(Me.TxtArticulo)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(1151, 50)
        Me.GroupBox6.TabIndex = 373
        Me.GroupBox6.TabStop = False
        '
        'CboTipoMO
        '
        Me.CboTipoMO.BackColor = System.Drawing.Color.White
        Me.CboTipoMO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoMO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoMO.FormattingEnabled = True
        Me.CboTipoMO.Location = New System.Drawing.Point(144, 116)
        Me.CboTipoMO.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTipoMO.Name = "CboTipoMO"
        Me.CboTipoMO.Size = New System.Drawing.Size(132, 25)
        Me.CboTipoMO.TabIndex = 413
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(167, 95)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(55, 17)
        Me.Label68.TabIndex = 412
        Me.Label68.Text = "Tipo    :"
        '
        'CboClasificacion
        '
        Me.CboClasificacion.BackColor = System.Drawing.Color.White
        Me.CboClasificacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClasificacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClasificacion.FormattingEnabled = True
        Me.CboClasificacion.Items.AddRange(New Object() {"PREVENTIVO", "CORRECTIVO"})
        Me.CboClasificacion.Location = New System.Drawing.Point(4, 116)
        Me.CboClasificacion.Margin = New System.Windows.Forms.Padding(4)
        Me.CboClasificacion.Name = "CboClasificacion"
        Me.CboClasificacion.Size = New System.Drawing.Size(132, 25)
        Me.CboClasificacion.TabIndex = 411
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(29, 95)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(100, 17)
        Me.Label67.TabIndex = 410
        Me.Label67.Text = "Clasificacion    :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(787, 49)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(99, 17)
        Me.Label66.TabIndex = 408
        Me.Label66.Text = "Total       :    $ "
        '
        'txtPrecioTotalHrs
        '
        Me.txtPrecioTotalHrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrecioTotalHrs.Enabled = False
        Me.txtPrecioTotalHrs.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtPrecioTotalHrs.Location = New System.Drawing.Point(775, 65)
        Me.txtPrecioTotalHrs.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPrecioTotalHrs.Name = "txtPrecioTotalHrs"
        Me.txtPrecioTotalHrs.Size = New System.Drawing.Size(119, 28)
        Me.txtPrecioTotalHrs.TabIndex = 407
        Me.txtPrecioTotalHrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpHrFin
        '
        Me.dtpHrFin.CustomFormat = "HH:mm"
        Me.dtpHrFin.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpHrFin.Location = New System.Drawing.Point(273, 68)
        Me.dtpHrFin.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpHrFin.Name = "dtpHrFin"
        Me.dtpHrFin.ShowUpDown = True
        Me.dtpHrFin.Size = New System.Drawing.Size(125, 23)
        Me.dtpHrFin.TabIndex = 406
        '
        'dtpHrInicio
        '
        Me.dtpHrInicio.CustomFormat = "HH:mm"
        Me.dtpHrInicio.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpHrInicio.Location = New System.Drawing.Point(144, 68)
        Me.dtpHrInicio.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpHrInicio.Name = "dtpHrInicio"
        Me.dtpHrInicio.ShowUpDown = True
        Me.dtpHrInicio.Size = New System.Drawing.Size(125, 23)
        Me.dtpHrInicio.TabIndex = 405
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(577, 48)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(82, 17)
        Me.Label61.TabIndex = 404
        Me.Label61.Text = "Facturables:"
        '
        'txtHrsFacturables
        '
        Me.txtHrsFacturables.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHrsFacturables.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtHrsFacturables.Location = New System.Drawing.Point(579, 65)
        Me.txtHrsFacturables.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHrsFacturables.Name = "txtHrsFacturables"
        Me.txtHrsFacturables.Size = New System.Drawing.Size(83, 32)
        Me.txtHrsFacturables.TabIndex = 403
        Me.txtHrsFacturables.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(467, 49)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(90, 17)
        Me.Label41.TabIndex = 402
        Me.Label41.Text = "Horas Reales:"
        '
        'txtTotalHoras
        '
        Me.txtTotalHoras.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotalHoras.Enabled = False
        Me.txtTotalHoras.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtTotalHoras.Location = New System.Drawing.Point(469, 65)
        Me.txtTotalHoras.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTotalHoras.Name = "txtTotalHoras"
        Me.txtTotalHoras.Size = New System.Drawing.Size(83, 32)
        Me.txtTotalHoras.TabIndex = 401
        Me.txtTotalHoras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(675, 48)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(99, 17)
        Me.Label42.TabIndex = 400
        Me.Label42.Text = "Precio $ Hora :"
        '
        'txtPrecioVta
        '
        Me.txtPrecioVta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrecioVta.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtPrecioVta.Location = New System.Drawing.Point(675, 64)
        Me.txtPrecioVta.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPrecioVta.Name = "txtPrecioVta"
        Me.txtPrecioVta.Size = New System.Drawing.Size(93, 28)
        Me.txtPrecioVta.TabIndex = 399
        Me.txtPrecioVta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(32, 36)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(989, 12)
        Me.Button2.TabIndex = 398
        Me.Button2.UseVisualStyleBackColor = False
        '
        'txtServicioMO
        '
        Me.txtServicioMO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtServicioMO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtServicioMO.Enabled = False
        Me.txtServicioMO.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtServicioMO.ForeColor = System.Drawing.Color.White
        Me.txtServicioMO.Location = New System.Drawing.Point(725, 9)
        Me.txtServicioMO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtServicioMO.Name = "txtServicioMO"
        Me.txtServicioMO.Size = New System.Drawing.Size(147, 25)
        Me.txtServicioMO.TabIndex = 395
        Me.txtServicioMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(659, 10)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 17)
        Me.Label37.TabIndex = 394
        Me.Label37.Text = "Servicio :"
        '
        'txtCasoMO
        '
        Me.txtCasoMO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCasoMO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCasoMO.Enabled = False
        Me.txtCasoMO.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtCasoMO.ForeColor = System.Drawing.Color.White
        Me.txtCasoMO.Location = New System.Drawing.Point(920, 9)
        Me.txtCasoMO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCasoMO.Name = "txtCasoMO"
        Me.txtCasoMO.Size = New System.Drawing.Size(101, 25)
        Me.txtCasoMO.TabIndex = 393
        Me.txtCasoMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(872, 10)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(47, 17)
        Me.Label35.TabIndex = 392
        Me.Label35.Text = "Caso :"
        '
        'BtnEliminarMO
        '
        Me.BtnEliminarMO.BackColor = System.Drawing.Color.White
        Me.BtnEliminarMO.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnEliminarMO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnEliminarMO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEliminarMO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEliminarMO.Image = CType(resources.GetObject("BtnEliminarMO.Image"), System.Drawing.Image)
        Me.BtnEliminarMO.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnEliminarMO.Location = New System.Drawing.Point(917, 98)
        Me.BtnEliminarMO.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnEliminarMO.Name = "BtnEliminarMO"
        Me.BtnEliminarMO.Size = New System.Drawing.Size(105, 33)
        Me.BtnEliminarMO.TabIndex = 391
        Me.BtnEliminarMO.Text = "Eliminar"
        Me.BtnEliminarMO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEliminarMO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnEliminarMO.UseVisualStyleBackColor = False
        Me.BtnEliminarMO.Visible = False
        '
        'TxtNomEmpleado
        '
        Me.TxtNomEmpleado.BackColor = System.Drawing.Color.White
        Me.TxtNomEmpleado.Enabled = False
        Me.TxtNomEmpleado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomEmpleado.Location = New System.Drawing.Point(248, 10)
        Me.TxtNomEmpleado.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNomEmpleado.Name = "TxtNomEmpleado"
        Me.TxtNomEmpleado.Size = New System.Drawing.Size(399, 24)
        Me.TxtNomEmpleado.TabIndex = 388
        '
        'TxtCodigo
        '
        Me.TxtCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCodigo.Enabled = False
        Me.TxtCodigo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(560, 5)
        Me.TxtCodigo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(79, 24)
        Me.TxtCodigo.TabIndex = 390
        Me.TxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtCodigo.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(8, 14)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(101, 17)
        Me.Label36.TabIndex = 389
        Me.Label36.Text = "Empleado       :"
        '
        'BtnBuscaEmpleado
        '
        Me.BtnBuscaEmpleado.Enabled = False
        Me.BtnBuscaEmpleado.Image = CType(resources.GetObject("BtnBuscaEmpleado.Image"), System.Drawing.Image)
        Me.BtnBuscaEmpleado.Location = New System.Drawing.Point(216, 11)
        Me.BtnBuscaEmpleado.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscaEmpleado.Name = "BtnBuscaEmpleado"
        Me.BtnBuscaEmpleado.Size = New System.Drawing.Size(28, 28)
        Me.BtnBuscaEmpleado.TabIndex = 387
        Me.BtnBuscaEmpleado.UseVisualStyleBackColor = True
        '
        'TxtId_Empleado
        '
        Me.TxtId_Empleado.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Empleado.Enabled = False
        Me.TxtId_Empleado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Empleado.Location = New System.Drawing.Point(129, 10)
        Me.TxtId_Empleado.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtId_Empleado.Name = "TxtId_Empleado"
        Me.TxtId_Empleado.Size = New System.Drawing.Size(85, 24)
        Me.TxtId_Empleado.TabIndex = 386
        Me.TxtId_Empleado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtId_Registro
        '
        Me.TxtId_Registro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtId_Registro.Enabled = False
        Me.TxtId_Registro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Registro.Location = New System.Drawing.Point(493, 5)
        Me.TxtId_Registro.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtId_Registro.Name = "TxtId_Registro"
        Me.TxtId_Registro.Size = New System.Drawing.Size(52, 24)
        Me.TxtId_Registro.TabIndex = 30
        Me.TxtId_Registro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtId_Registro.Visible = False
        '
        'BtnAgregarMO
        '
        Me.BtnAgregarMO.BackColor = System.Drawing.Color.White
        Me.BtnAgregarMO.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnAgregarMO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAgregarMO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAgregarMO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregarMO.Image = CType(resources.GetObject("BtnAgregarMO.Image"), System.Drawing.Image)
        Me.BtnAgregarMO.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAgregarMO.Location = New System.Drawing.Point(917, 65)
        Me.BtnAgregarMO.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAgregarMO.Name = "BtnAgregarMO"
        Me.BtnAgregarMO.Size = New System.Drawing.Size(105, 33)
        Me.BtnAgregarMO.TabIndex = 38
        Me.BtnAgregarMO.Text = "A&gregar"
        Me.BtnAgregarMO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAgregarMO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnAgregarMO.UseVisualStyleBackColor = False
        Me.BtnAgregarMO.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(339, 52)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(58, 17)
        Me.Label39.TabIndex = 380
        Me.Label39.Text = "Fin       :"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(212, 52)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(56, 17)
        Me.Label40.TabIndex = 378
        Me.Label40.Text = "Inicio   :"
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.Color.White
        Me.TxtDescripcion.Enabled = False
        Me.TxtDescripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.Location = New System.Drawing.Point(305, 108)
        Me.TxtDescripcion.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.Size = New System.Drawing.Size(588, 32)
        Me.TxtDescripcion.TabIndex = 37
        '
        'DpFecha
        '
        Me.DpFecha.Enabled = False
        Me.DpFecha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(12, 68)
        Me.DpFecha.Margin = New System.Windows.Forms.Padding(4)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(123, 24)
        Me.DpFecha.TabIndex = 34
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(325, 94)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(103, 17)
        Me.Label43.TabIndex = 372
        Me.Label43.Text = "Descripcion     :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(75, 48)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 17)
        Me.Label44.TabIndex = 371
        Me.Label44.Text = "Fecha  :"
        '
        'txtPedidoMO
        '
        Me.txtPedidoMO.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPedidoMO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPedidoMO.Enabled = False
        Me.txtPedidoMO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedidoMO.Location = New System.Drawing.Point(424, 7)
        Me.txtPedidoMO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPedidoMO.Multiline = True
        Me.txtPedidoMO.Name = "txtPedidoMO"
        Me.txtPedidoMO.Size = New System.Drawing.Size(119, 25)
        Me.txtPedidoMO.TabIndex = 409
        Me.txtPedidoMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPedidoMO.Visible = False
        '
        'TxtArticulo
        '
        Me.TxtArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtArticulo.Enabled = False
        Me.TxtArticulo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArticulo.Location = New System.Drawing.Point(343, 112)
        Me.TxtArticulo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArticulo.Multiline = True
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.Size = New System.Drawing.Size(119, 25)
        Me.TxtArticulo.TabIndex = 396
        Me.TxtArticulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabGastos
        '
        Me.TabGastos.Controls.Add(Me.txtMaquinariaPG)
        Me.TabGastos.Controls.Add(Me.Label79)
        Me.TabGastos.Controls.Add(Me.txtServicioPG)
        Me.TabGastos.Controls.Add(Me.Label76)
        Me.TabGastos.Controls.Add(Me.txtCasoPG)
        Me.TabGastos.Controls.Add(Me.Label77)
        Me.TabGastos.Controls.Add(Me.GroupBox8)
        Me.TabGastos.Location = New System.Drawing.Point(4, 26)
        Me.TabGastos.Margin = New System.Windows.Forms.Padding(4)
        Me.TabGastos.Name = "TabGastos"
        Me.TabGastos.Size = New System.Drawing.Size(1159, 438)
        Me.TabGastos.TabIndex = 9
        Me.TabGastos.Text = "Gastos"
        Me.TabGastos.UseVisualStyleBackColor = True
        '
        'txtMaquinariaPG
        '
        Me.txtMaquinariaPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMaquinariaPG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMaquinariaPG.Enabled = False
        Me.txtMaquinariaPG.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtMaquinariaPG.ForeColor = System.Drawing.Color.White
        Me.txtMaquinariaPG.Location = New System.Drawing.Point(123, 14)
        Me.txtMaquinariaPG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMaquinariaPG.Name = "txtMaquinariaPG"
        Me.txtMaquinariaPG.Size = New System.Drawing.Size(469, 25)
        Me.txtMaquinariaPG.TabIndex = 412
        Me.txtMaquinariaPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(20, 15)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(91, 17)
        Me.Label79.TabIndex = 411
        Me.Label79.Text = "Maquina       :"
        '
        'txtServicioPG
        '
        Me.txtServicioPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtServicioPG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtServicioPG.Enabled = False
        Me.txtServicioPG.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtServicioPG.ForeColor = System.Drawing.Color.White
        Me.txtServicioPG.Location = New System.Drawing.Point(668, 15)
        Me.txtServicioPG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtServicioPG.Name = "txtServicioPG"
        Me.txtServicioPG.Size = New System.Drawing.Size(147, 25)
        Me.txtServicioPG.TabIndex = 410
        Me.txtServicioPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(601, 16)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 17)
        Me.Label76.TabIndex = 409
        Me.Label76.Text = "Servicio :"
        '
        'txtCasoPG
        '
        Me.txtCasoPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCasoPG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCasoPG.Enabled = False
        Me.txtCasoPG.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtCasoPG.ForeColor = System.Drawing.Color.White
        Me.txtCasoPG.Location = New System.Drawing.Point(863, 15)
        Me.txtCasoPG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCasoPG.Name = "txtCasoPG"
        Me.txtCasoPG.Size = New System.Drawing.Size(101, 25)
        Me.txtCasoPG.TabIndex = 408
        Me.txtCasoPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(815, 16)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(47, 17)
        Me.Label77.TabIndex = 407
        Me.Label77.Text = "Caso :"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.Button6)
        Me.GroupBox8.Controls.Add(Me.TextBox3)
        Me.GroupBox8.Controls.Add(Me.Label78)
        Me.GroupBox8.Controls.Add(Me.txtKM)
        Me.GroupBox8.Controls.Add(Me.Label75)
        Me.GroupBox8.Controls.Add(Me.Button4)
        Me.GroupBox8.Controls.Add(Me.Button5)
        Me.GroupBox8.Controls.Add(Me.Button3)
        Me.GroupBox8.Controls.Add(Me.txt_NombreEmpleadoPG)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.btn_BuscarEmpleadoPG)
        Me.GroupBox8.Controls.Add(Me.Label73)
        Me.GroupBox8.Controls.Add(Me.txt_Id_EmpleadoPG)
        Me.GroupBox8.Controls.Add(Me.txtTotalGtosPG)
        Me.GroupBox8.Controls.Add(Me.txtOTGA)
        Me.GroupBox8.Controls.Add(Me.txtMultas)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.txtCombustible)
        Me.GroupBox8.Controls.Add(Me.Label74)
        Me.GroupBox8.Controls.Add(Me.txtTaxis)
        Me.GroupBox8.Controls.Add(Me.Label72)
        Me.GroupBox8.Controls.Add(Me.txtAutopista)
        Me.GroupBox8.Controls.Add(Me.Label57)
        Me.GroupBox8.Controls.Add(Me.txtHospedaje)
        Me.GroupBox8.Controls.Add(Me.Label71)
        Me.GroupBox8.Controls.Add(Me.txtAlimentacion)
        Me.GroupBox8.Controls.Add(Me.Label70)
        Me.GroupBox8.Controls.Add(Me.txtTransporte)
        Me.GroupBox8.Controls.Add(Me.Label69)
        Me.GroupBox8.Location = New System.Drawing.Point(11, 47)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(993, 377)
        Me.GroupBox8.TabIndex = 406
        Me.GroupBox8.TabStop = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Enabled = False
        Me.Button6.Location = New System.Drawing.Point(384, 92)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(7, 277)
        Me.Button6.TabIndex = 420
        Me.Button6.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(283, 102)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(92, 24)
        Me.TextBox3.TabIndex = 404
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(200, 105)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(68, 18)
        Me.Label78.TabIndex = 419
        Me.Label78.Text = "$ por KM"
        '
        'txtKM
        '
        Me.txtKM.BackColor = System.Drawing.Color.White
        Me.txtKM.Enabled = False
        Me.txtKM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKM.Location = New System.Drawing.Point(101, 102)
        Me.txtKM.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKM.Name = "txtKM"
        Me.txtKM.Size = New System.Drawing.Size(92, 24)
        Me.txtKM.TabIndex = 403
        Me.txtKM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(8, 107)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(68, 18)
        Me.Label75.TabIndex = 417
        Me.Label75.Text = "Total Km"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Enabled = False
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(872, 318)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(113, 49)
        Me.Button4.TabIndex = 414
        Me.Button4.Text = "&Cancelar"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Enabled = False
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.Location = New System.Drawing.Point(755, 318)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(113, 49)
        Me.Button5.TabIndex = 413
        Me.Button5.Text = "&Aceptar"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(19, 60)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(663, 6)
        Me.Button3.TabIndex = 413
        Me.Button3.UseVisualStyleBackColor = False
        '
        'txt_NombreEmpleadoPG
        '
        Me.txt_NombreEmpleadoPG.BackColor = System.Drawing.Color.White
        Me.txt_NombreEmpleadoPG.Enabled = False
        Me.txt_NombreEmpleadoPG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NombreEmpleadoPG.Location = New System.Drawing.Point(263, 25)
        Me.txt_NombreEmpleadoPG.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_NombreEmpleadoPG.Name = "txt_NombreEmpleadoPG"
        Me.txt_NombreEmpleadoPG.Size = New System.Drawing.Size(399, 24)
        Me.txt_NombreEmpleadoPG.TabIndex = 402
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(19, 27)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 17)
        Me.Label23.TabIndex = 410
        Me.Label23.Text = "Empleado       :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(708, 30)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 21)
        Me.Label25.TabIndex = 412
        Me.Label25.Text = "Total"
        '
        'btn_BuscarEmpleadoPG
        '
        Me.btn_BuscarEmpleadoPG.Enabled = False
        Me.btn_BuscarEmpleadoPG.Image = CType(resources.GetObject("btn_BuscarEmpleadoPG.Image"), System.Drawing.Image)
        Me.btn_BuscarEmpleadoPG.Location = New System.Drawing.Point(227, 25)
        Me.btn_BuscarEmpleadoPG.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_BuscarEmpleadoPG.Name = "btn_BuscarEmpleadoPG"
        Me.btn_BuscarEmpleadoPG.Size = New System.Drawing.Size(28, 28)
        Me.btn_BuscarEmpleadoPG.TabIndex = 401
        Me.btn_BuscarEmpleadoPG.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(413, 274)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(88, 18)
        Me.Label73.TabIndex = 390
        Me.Label73.Text = "Alimentacion"
        '
        'txt_Id_EmpleadoPG
        '
        Me.txt_Id_EmpleadoPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_Id_EmpleadoPG.Enabled = False
        Me.txt_Id_EmpleadoPG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Id_EmpleadoPG.Location = New System.Drawing.Point(140, 23)
        Me.txt_Id_EmpleadoPG.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_Id_EmpleadoPG.Name = "txt_Id_EmpleadoPG"
        Me.txt_Id_EmpleadoPG.Size = New System.Drawing.Size(85, 24)
        Me.txt_Id_EmpleadoPG.TabIndex = 400
        Me.txt_Id_EmpleadoPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotalGtosPG
        '
        Me.txtTotalGtosPG.BackColor = System.Drawing.Color.White
        Me.txtTotalGtosPG.Enabled = False
        Me.txtTotalGtosPG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalGtosPG.Location = New System.Drawing.Point(865, 23)
        Me.txtTotalGtosPG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTotalGtosPG.Name = "txtTotalGtosPG"
        Me.txtTotalGtosPG.Size = New System.Drawing.Size(119, 24)
        Me.txtTotalGtosPG.TabIndex = 411
        Me.txtTotalGtosPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOTGA
        '
        Me.txtOTGA.BackColor = System.Drawing.Color.White
        Me.txtOTGA.Enabled = False
        Me.txtOTGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTGA.Location = New System.Drawing.Point(523, 337)
        Me.txtOTGA.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOTGA.Name = "txtOTGA"
        Me.txtOTGA.Size = New System.Drawing.Size(92, 24)
        Me.txtOTGA.TabIndex = 412
        Me.txtOTGA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMultas
        '
        Me.txtMultas.BackColor = System.Drawing.Color.White
        Me.txtMultas.Enabled = False
        Me.txtMultas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultas.Location = New System.Drawing.Point(524, 203)
        Me.txtMultas.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMultas.Name = "txtMultas"
        Me.txtMultas.Size = New System.Drawing.Size(92, 24)
        Me.txtMultas.TabIndex = 408
        Me.txtMultas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(412, 343)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 18)
        Me.Label19.TabIndex = 405
        Me.Label19.Text = "Otros Gastos"
        '
        'txtCombustible
        '
        Me.txtCombustible.BackColor = System.Drawing.Color.White
        Me.txtCombustible.Enabled = False
        Me.txtCombustible.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCombustible.Location = New System.Drawing.Point(524, 102)
        Me.txtCombustible.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCombustible.Name = "txtCombustible"
        Me.txtCombustible.Size = New System.Drawing.Size(92, 24)
        Me.txtCombustible.TabIndex = 405
        Me.txtCombustible.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(423, 240)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(80, 18)
        Me.Label74.TabIndex = 388
        Me.Label74.Text = "Transporte"
        '
        'txtTaxis
        '
        Me.txtTaxis.BackColor = System.Drawing.Color.White
        Me.txtTaxis.Enabled = False
        Me.txtTaxis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxis.Location = New System.Drawing.Point(524, 170)
        Me.txtTaxis.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTaxis.Name = "txtTaxis"
        Me.txtTaxis.Size = New System.Drawing.Size(92, 24)
        Me.txtTaxis.TabIndex = 407
        Me.txtTaxis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(429, 308)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(77, 18)
        Me.Label72.TabIndex = 393
        Me.Label72.Text = "Hospedaje"
        '
        'txtAutopista
        '
        Me.txtAutopista.BackColor = System.Drawing.Color.White
        Me.txtAutopista.Enabled = False
        Me.txtAutopista.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAutopista.Location = New System.Drawing.Point(524, 137)
        Me.txtAutopista.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAutopista.Name = "txtAutopista"
        Me.txtAutopista.Size = New System.Drawing.Size(92, 24)
        Me.txtAutopista.TabIndex = 406
        Me.txtAutopista.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(453, 209)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(50, 18)
        Me.Label57.TabIndex = 402
        Me.Label57.Text = "Multas"
        '
        'txtHospedaje
        '
        Me.txtHospedaje.BackColor = System.Drawing.Color.White
        Me.txtHospedaje.Enabled = False
        Me.txtHospedaje.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHospedaje.Location = New System.Drawing.Point(524, 304)
        Me.txtHospedaje.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHospedaje.Name = "txtHospedaje"
        Me.txtHospedaje.Size = New System.Drawing.Size(92, 24)
        Me.txtHospedaje.TabIndex = 411
        Me.txtHospedaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(420, 138)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(75, 18)
        Me.Label71.TabIndex = 396
        Me.Label71.Text = "Autopistas"
        '
        'txtAlimentacion
        '
        Me.txtAlimentacion.BackColor = System.Drawing.Color.White
        Me.txtAlimentacion.Enabled = False
        Me.txtAlimentacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlimentacion.Location = New System.Drawing.Point(524, 270)
        Me.txtAlimentacion.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAlimentacion.Name = "txtAlimentacion"
        Me.txtAlimentacion.Size = New System.Drawing.Size(92, 24)
        Me.txtAlimentacion.TabIndex = 410
        Me.txtAlimentacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(461, 175)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(43, 18)
        Me.Label70.TabIndex = 399
        Me.Label70.Text = "Taxis"
        '
        'txtTransporte
        '
        Me.txtTransporte.BackColor = System.Drawing.Color.White
        Me.txtTransporte.Enabled = False
        Me.txtTransporte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransporte.Location = New System.Drawing.Point(524, 235)
        Me.txtTransporte.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTransporte.Name = "txtTransporte"
        Me.txtTransporte.Size = New System.Drawing.Size(92, 24)
        Me.txtTransporte.TabIndex = 409
        Me.txtTransporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(411, 107)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(86, 18)
        Me.Label69.TabIndex = 401
        Me.Label69.Text = "Combustible"
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "CheckList.ico")
        '
        'chk_SeLevantamiento
        '
        Me.chk_SeLevantamiento.BackColor = System.Drawing.Color.DarkMagenta
        Me.chk_SeLevantamiento.Checked = True
        Me.chk_SeLevantamiento.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SeLevantamiento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SeLevantamiento.ForeColor = System.Drawing.Color.White
        Me.chk_SeLevantamiento.Location = New System.Drawing.Point(1011, 129)
        Me.chk_SeLevantamiento.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chk_SeLevantamiento.Name = "chk_SeLevantamiento"
        Me.chk_SeLevantamiento.Size = New System.Drawing.Size(144, 20)
        Me.chk_SeLevantamiento.TabIndex = 407
        Me.chk_SeLevantamiento.Text = "Levantamiento"
        Me.chk_SeLevantamiento.UseVisualStyleBackColor = False
        '
        'FrmServicioTaller
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1167, 587)
        Me.Controls.Add(Me.FrmOpcPedidos)
        Me.Controls.Add(Me.SSTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmServicioTaller"
        Me.Text = "Servicios de Taller"
        Me.FrmDatos.ResumeLayout(False)
        Me.FrmDatos.PerformLayout()
        Me.FrmOpcPedidos.ResumeLayout(False)
        Me.TabArticulos.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.FrameAccionesArticulos.ResumeLayout(False)
        Me.FrameAccionesArticulos.PerformLayout()
        CType(Me.GridArti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.SSTab.ResumeLayout(False)
        Me.TabServicios.ResumeLayout(False)
        CType(Me.GridServicios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDatos.ResumeLayout(False)
        Me.Frm_Datos.ResumeLayout(False)
        Me.Frm_Datos.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.gBoxInspeccionMaq.ResumeLayout(False)
        Me.gBoxInspeccionMaq.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPedidos.ResumeLayout(False)
        CType(Me.GridPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMO.ResumeLayout(False)
        CType(Me.GridMO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabGastos.ResumeLayout(False)
        Me.TabGastos.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
