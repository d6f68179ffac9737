<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistrarLlamadaCaso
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistrarLlamadaCaso))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblEstatusCaso = New System.Windows.Forms.Label()
        Me.txtNMecanicoR = New System.Windows.Forms.TextBox()
        Me.txtMaquinaria = New System.Windows.Forms.TextBox()
        Me.txtConceptoServicio = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFolioCaso = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtNombreCliente = New System.Windows.Forms.TextBox()
        Me.txtIdCliente = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbTipoLlamada = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DpFechaCreacion = New System.Windows.Forms.DateTimePicker()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.cmdRegresar = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnBuscaContacto = New System.Windows.Forms.Button()
        Me.TxtIdContacto = New System.Windows.Forms.TextBox()
        Me.TxtNomContacto = New System.Windows.Forms.TextBox()
        Me.CmbAsignar = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GridActividades = New System.Windows.Forms.DataGridView()
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoImagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ColTipoLlamada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFechaLlamada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescripcionActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRegistradaPor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMovimiento = New System.Windows.Forms.Label()
        Me.lblEstatusServicio = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridActividades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Teal
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblMovimiento)
        Me.GroupBox1.Controls.Add(Me.lblEstatusServicio)
        Me.GroupBox1.Controls.Add(Me.lblEstatusCaso)
        Me.GroupBox1.Controls.Add(Me.txtNMecanicoR)
        Me.GroupBox1.Controls.Add(Me.txtMaquinaria)
        Me.GroupBox1.Controls.Add(Me.txtConceptoServicio)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtFolioCaso)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtNombreCliente)
        Me.GroupBox1.Controls.Add(Me.txtIdCliente)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CmbTipoLlamada)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.DpFechaCreacion)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(756, 165)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblEstatusCaso
        '
        Me.lblEstatusCaso.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEstatusCaso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatusCaso.ForeColor = System.Drawing.Color.Yellow
        Me.lblEstatusCaso.Location = New System.Drawing.Point(102, 18)
        Me.lblEstatusCaso.Name = "lblEstatusCaso"
        Me.lblEstatusCaso.Size = New System.Drawing.Size(95, 20)
        Me.lblEstatusCaso.TabIndex = 484
        Me.lblEstatusCaso.Text = "ESTATUS"
        Me.lblEstatusCaso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNMecanicoR
        '
        Me.txtNMecanicoR.BackColor = System.Drawing.Color.White
        Me.txtNMecanicoR.Enabled = False
        Me.txtNMecanicoR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNMecanicoR.Location = New System.Drawing.Point(77, 134)
        Me.txtNMecanicoR.Name = "txtNMecanicoR"
        Me.txtNMecanicoR.Size = New System.Drawing.Size(367, 21)
        Me.txtNMecanicoR.TabIndex = 483
        '
        'txtMaquinaria
        '
        Me.txtMaquinaria.BackColor = System.Drawing.Color.White
        Me.txtMaquinaria.Enabled = False
        Me.txtMaquinaria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaquinaria.Location = New System.Drawing.Point(77, 110)
        Me.txtMaquinaria.Name = "txtMaquinaria"
        Me.txtMaquinaria.Size = New System.Drawing.Size(368, 21)
        Me.txtMaquinaria.TabIndex = 479
        '
        'txtConceptoServicio
        '
        Me.txtConceptoServicio.BackColor = System.Drawing.Color.White
        Me.txtConceptoServicio.Enabled = False
        Me.txtConceptoServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConceptoServicio.Location = New System.Drawing.Point(77, 69)
        Me.txtConceptoServicio.Multiline = True
        Me.txtConceptoServicio.Name = "txtConceptoServicio"
        Me.txtConceptoServicio.Size = New System.Drawing.Size(369, 35)
        Me.txtConceptoServicio.TabIndex = 476
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(2, 73)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 475
        Me.Label11.Text = "Concepto"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(2, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 474
        Me.Label8.Text = "Folio Caso # :"
        '
        'txtFolioCaso
        '
        Me.txtFolioCaso.BackColor = System.Drawing.Color.White
        Me.txtFolioCaso.Enabled = False
        Me.txtFolioCaso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolioCaso.Location = New System.Drawing.Point(5, 19)
        Me.txtFolioCaso.MaxLength = 6
        Me.txtFolioCaso.Name = "txtFolioCaso"
        Me.txtFolioCaso.Size = New System.Drawing.Size(71, 21)
        Me.txtFolioCaso.TabIndex = 473
        Me.txtFolioCaso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(4, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 472
        Me.Label6.Text = "Cliente "
        '
        'TxtNombreCliente
        '
        Me.TxtNombreCliente.BackColor = System.Drawing.Color.White
        Me.TxtNombreCliente.Enabled = False
        Me.TxtNombreCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCliente.Location = New System.Drawing.Point(150, 47)
        Me.TxtNombreCliente.Name = "TxtNombreCliente"
        Me.TxtNombreCliente.Size = New System.Drawing.Size(296, 21)
        Me.TxtNombreCliente.TabIndex = 471
        '
        'txtIdCliente
        '
        Me.txtIdCliente.BackColor = System.Drawing.Color.White
        Me.txtIdCliente.Enabled = False
        Me.txtIdCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdCliente.Location = New System.Drawing.Point(77, 47)
        Me.txtIdCliente.MaxLength = 6
        Me.txtIdCliente.Name = "txtIdCliente"
        Me.txtIdCliente.Size = New System.Drawing.Size(71, 21)
        Me.txtIdCliente.TabIndex = 470
        Me.txtIdCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.Enabled = False
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(1, 137)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(77, 24)
        Me.Label38.TabIndex = 481
        Me.Label38.Text = "Mecanico"
        '
        'Label7
        '
        Me.Label7.Enabled = False
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(2, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 14)
        Me.Label7.TabIndex = 477
        Me.Label7.Text = "Maquinaria"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(513, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 465
        Me.Label4.Text = "Tipo Llamada :"
        '
        'CmbTipoLlamada
        '
        Me.CmbTipoLlamada.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbTipoLlamada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoLlamada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoLlamada.FormattingEnabled = True
        Me.CmbTipoLlamada.Items.AddRange(New Object() {"LLAMADA ENTRANTE", "LLAMADA SALIENTE"})
        Me.CmbTipoLlamada.Location = New System.Drawing.Point(471, 21)
        Me.CmbTipoLlamada.Name = "CmbTipoLlamada"
        Me.CmbTipoLlamada.Size = New System.Drawing.Size(137, 21)
        Me.CmbTipoLlamada.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(601, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 13)
        Me.Label10.TabIndex = 442
        Me.Label10.Text = "Fecha de Llamada"
        '
        'DpFechaCreacion
        '
        Me.DpFechaCreacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFechaCreacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaCreacion.Location = New System.Drawing.Point(614, 20)
        Me.DpFechaCreacion.Name = "DpFechaCreacion"
        Me.DpFechaCreacion.Size = New System.Drawing.Size(95, 21)
        Me.DpFechaCreacion.TabIndex = 2
        '
        'btnAgregar
        '
        Me.btnAgregar.BackColor = System.Drawing.Color.White
        Me.btnAgregar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnAgregar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgregar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar.ForeColor = System.Drawing.Color.Black
        Me.btnAgregar.Image = CType(resources.GetObject("btnAgregar.Image"), System.Drawing.Image)
        Me.btnAgregar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAgregar.Location = New System.Drawing.Point(567, 9)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(154, 31)
        Me.btnAgregar.TabIndex = 485
        Me.btnAgregar.Text = "Agregar Llamada...."
        Me.btnAgregar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAgregar.UseVisualStyleBackColor = False
        '
        'cmdRegresar
        '
        Me.cmdRegresar.BackColor = System.Drawing.Color.White
        Me.cmdRegresar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRegresar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRegresar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRegresar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegresar.Image = CType(resources.GetObject("cmdRegresar.Image"), System.Drawing.Image)
        Me.cmdRegresar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRegresar.Location = New System.Drawing.Point(567, 68)
        Me.cmdRegresar.Name = "cmdRegresar"
        Me.cmdRegresar.Size = New System.Drawing.Size(154, 31)
        Me.cmdRegresar.TabIndex = 484
        Me.cmdRegresar.Text = "Regresar"
        Me.cmdRegresar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRegresar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRegresar.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 469
        Me.Label5.Text = "Id Contacto"
        '
        'BtnBuscaContacto
        '
        Me.BtnBuscaContacto.Image = CType(resources.GetObject("BtnBuscaContacto.Image"), System.Drawing.Image)
        Me.BtnBuscaContacto.Location = New System.Drawing.Point(123, 10)
        Me.BtnBuscaContacto.Name = "BtnBuscaContacto"
        Me.BtnBuscaContacto.Size = New System.Drawing.Size(24, 23)
        Me.BtnBuscaContacto.TabIndex = 8
        Me.BtnBuscaContacto.UseVisualStyleBackColor = True
        '
        'TxtIdContacto
        '
        Me.TxtIdContacto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIdContacto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdContacto.Location = New System.Drawing.Point(88, 10)
        Me.TxtIdContacto.Name = "TxtIdContacto"
        Me.TxtIdContacto.Size = New System.Drawing.Size(37, 21)
        Me.TxtIdContacto.TabIndex = 7
        Me.TxtIdContacto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtNomContacto
        '
        Me.TxtNomContacto.BackColor = System.Drawing.Color.White
        Me.TxtNomContacto.Enabled = False
        Me.TxtNomContacto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomContacto.Location = New System.Drawing.Point(147, 12)
        Me.TxtNomContacto.Name = "TxtNomContacto"
        Me.TxtNomContacto.Size = New System.Drawing.Size(308, 21)
        Me.TxtNomContacto.TabIndex = 9
        '
        'CmbAsignar
        '
        Me.CmbAsignar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbAsignar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAsignar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAsignar.FormattingEnabled = True
        Me.CmbAsignar.Location = New System.Drawing.Point(89, 77)
        Me.CmbAsignar.Name = "CmbAsignar"
        Me.CmbAsignar.Size = New System.Drawing.Size(366, 21)
        Me.CmbAsignar.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 31)
        Me.Label1.TabIndex = 444
        Me.Label1.Text = "Atendio Llamada"
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDescripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.Location = New System.Drawing.Point(88, 37)
        Me.TxtDescripcion.MaxLength = 300
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.Size = New System.Drawing.Size(367, 34)
        Me.TxtDescripcion.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(18, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 424
        Me.Label2.Text = "Asunto "
        '
        'GridActividades
        '
        Me.GridActividades.AllowUserToAddRows = False
        Me.GridActividades.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.GridActividades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridActividades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId, Me.ColTipoImagen, Me.ColTipoLlamada, Me.ColFechaLlamada, Me.ColDescripcionActividad, Me.ColRegistradaPor})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Teal
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridActividades.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridActividades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridActividades.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridActividades.Location = New System.Drawing.Point(0, 165)
        Me.GridActividades.Name = "GridActividades"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridActividades.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridActividades.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.GridActividades.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.GridActividades.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridActividades.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridActividades.Size = New System.Drawing.Size(756, 271)
        Me.GridActividades.TabIndex = 484
        '
        'ColId
        '
        Me.ColId.Frozen = True
        Me.ColId.HeaderText = "Id"
        Me.ColId.Name = "ColId"
        Me.ColId.Width = 40
        '
        'ColTipoImagen
        '
        Me.ColTipoImagen.Description = "Tipo"
        Me.ColTipoImagen.Frozen = True
        Me.ColTipoImagen.HeaderText = "Tipo"
        Me.ColTipoImagen.Name = "ColTipoImagen"
        Me.ColTipoImagen.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColTipoImagen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColTipoImagen.Width = 50
        '
        'ColTipoLlamada
        '
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColTipoLlamada.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColTipoLlamada.Frozen = True
        Me.ColTipoLlamada.HeaderText = "Tipo"
        Me.ColTipoLlamada.Name = "ColTipoLlamada"
        Me.ColTipoLlamada.Width = 110
        '
        'ColFechaLlamada
        '
        Me.ColFechaLlamada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFechaLlamada.HeaderText = "Fecha"
        Me.ColFechaLlamada.Name = "ColFechaLlamada"
        Me.ColFechaLlamada.Width = 67
        '
        'ColDescripcionActividad
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDescripcionActividad.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColDescripcionActividad.HeaderText = "Observaciones"
        Me.ColDescripcionActividad.Name = "ColDescripcionActividad"
        Me.ColDescripcionActividad.Width = 350
        '
        'ColRegistradaPor
        '
        Me.ColRegistradaPor.HeaderText = "Registró"
        Me.ColRegistradaPor.Name = "ColRegistradaPor"
        Me.ColRegistradaPor.Width = 150
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdRegresar)
        Me.GroupBox2.Controls.Add(Me.btnAgregar)
        Me.GroupBox2.Controls.Add(Me.TxtNomContacto)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TxtDescripcion)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.CmbAsignar)
        Me.GroupBox2.Controls.Add(Me.TxtIdContacto)
        Me.GroupBox2.Controls.Add(Me.BtnBuscaContacto)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 331)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(756, 105)
        Me.GroupBox2.TabIndex = 485
        Me.GroupBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(268, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 500
        Me.Label3.Text = "Servicio Taller"
        '
        'lblMovimiento
        '
        Me.lblMovimiento.AutoSize = True
        Me.lblMovimiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMovimiento.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMovimiento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMovimiento.Location = New System.Drawing.Point(324, 21)
        Me.lblMovimiento.Name = "lblMovimiento"
        Me.lblMovimiento.Size = New System.Drawing.Size(68, 16)
        Me.lblMovimiento.TabIndex = 499
        Me.lblMovimiento.Text = "SERVICIO"
        '
        'lblEstatusServicio
        '
        Me.lblEstatusServicio.AutoSize = True
        Me.lblEstatusServicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEstatusServicio.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatusServicio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEstatusServicio.Location = New System.Drawing.Point(250, 21)
        Me.lblEstatusServicio.Name = "lblEstatusServicio"
        Me.lblEstatusServicio.Size = New System.Drawing.Size(68, 16)
        Me.lblEstatusServicio.TabIndex = 498
        Me.lblEstatusServicio.Text = "SERVICIO"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(106, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 501
        Me.Label9.Text = "Estatus Caso "
        '
        'frmRegistrarLlamadaCaso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(756, 436)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GridActividades)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Teal
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistrarLlamadaCaso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de Llamadas Telefonicas Para Seguimiento de Casos "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridActividades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbTipoLlamada As System.Windows.Forms.ComboBox
    Friend WithEvents CmbAsignar As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DpFechaCreacion As System.Windows.Forms.DateTimePicker

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscaContacto As System.Windows.Forms.Button
    Friend WithEvents TxtIdContacto As System.Windows.Forms.TextBox
    Friend WithEvents TxtNomContacto As System.Windows.Forms.TextBox
    Friend WithEvents txtNMecanicoR As System.Windows.Forms.TextBox
    Friend WithEvents txtMaquinaria As System.Windows.Forms.TextBox
    Friend WithEvents txtConceptoServicio As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtFolioCaso As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtNombreCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtIdCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GridActividades As System.Windows.Forms.DataGridView
    Friend WithEvents ColId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoImagen As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ColTipoLlamada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFechaLlamada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescripcionActividad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRegistradaPor As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents cmdRegresar As System.Windows.Forms.Button
    Private WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEstatusCaso As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMovimiento As System.Windows.Forms.Label
    Friend WithEvents lblEstatusServicio As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
