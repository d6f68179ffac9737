<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistrarComentarioCaso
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistrarComentarioCaso))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gpS = New System.Windows.Forms.GroupBox()
        Me.OptServicio = New System.Windows.Forms.RadioButton()
        Me.OptFinalizado = New System.Windows.Forms.RadioButton()
        Me.OptDetenido = New System.Windows.Forms.RadioButton()
        Me.lblMovimiento = New System.Windows.Forms.Label()
        Me.lblEstatusServicio = New System.Windows.Forms.Label()
        Me.OptPintura = New System.Windows.Forms.RadioButton()
        Me.OptCancelado = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblEstatusCaso = New System.Windows.Forms.Label()
        Me.txtNMecanicoR = New System.Windows.Forms.TextBox()
        Me.txtMaquinaria = New System.Windows.Forms.TextBox()
        Me.txtConceptoServicio = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtNombreCliente = New System.Windows.Forms.TextBox()
        Me.txtIdCliente = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFolioCaso = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DpFechaCreacion = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbAsignar = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.GridComentarios = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdRegresar = New System.Windows.Forms.Button()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.lblEstatusServicioNuevo = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.gpS.SuspendLayout()
        CType(Me.GridComentarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.lblEstatusServicioNuevo)
        Me.GroupBox1.Controls.Add(Me.gpS)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblEstatusCaso)
        Me.GroupBox1.Controls.Add(Me.txtNMecanicoR)
        Me.GroupBox1.Controls.Add(Me.txtMaquinaria)
        Me.GroupBox1.Controls.Add(Me.txtConceptoServicio)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtNombreCliente)
        Me.GroupBox1.Controls.Add(Me.txtIdCliente)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtFolioCaso)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.DpFechaCreacion)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(865, 203)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'gpS
        '
        Me.gpS.Controls.Add(Me.OptServicio)
        Me.gpS.Controls.Add(Me.OptFinalizado)
        Me.gpS.Controls.Add(Me.OptDetenido)
        Me.gpS.Controls.Add(Me.lblMovimiento)
        Me.gpS.Controls.Add(Me.lblEstatusServicio)
        Me.gpS.Controls.Add(Me.OptPintura)
        Me.gpS.Controls.Add(Me.OptCancelado)
        Me.gpS.Location = New System.Drawing.Point(608, 42)
        Me.gpS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gpS.Name = "gpS"
        Me.gpS.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gpS.Size = New System.Drawing.Size(251, 161)
        Me.gpS.TabIndex = 504
        Me.gpS.TabStop = False
        Me.gpS.Text = "            Servicio Taller          "
        '
        'OptServicio
        '
        Me.OptServicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OptServicio.ForeColor = System.Drawing.Color.Black
        Me.OptServicio.Location = New System.Drawing.Point(67, 47)
        Me.OptServicio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OptServicio.Name = "OptServicio"
        Me.OptServicio.Size = New System.Drawing.Size(137, 20)
        Me.OptServicio.TabIndex = 499
        Me.OptServicio.TabStop = True
        Me.OptServicio.Text = "SERVICIO "
        Me.OptServicio.UseVisualStyleBackColor = False
        '
        'OptFinalizado
        '
        Me.OptFinalizado.BackColor = System.Drawing.Color.White
        Me.OptFinalizado.ForeColor = System.Drawing.Color.Black
        Me.OptFinalizado.Location = New System.Drawing.Point(67, 138)
        Me.OptFinalizado.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OptFinalizado.Name = "OptFinalizado"
        Me.OptFinalizado.Size = New System.Drawing.Size(136, 21)
        Me.OptFinalizado.TabIndex = 503
        Me.OptFinalizado.TabStop = True
        Me.OptFinalizado.Text = "TERMINADO"
        Me.OptFinalizado.UseVisualStyleBackColor = False
        '
        'OptDetenido
        '
        Me.OptDetenido.BackColor = System.Drawing.Color.Yellow
        Me.OptDetenido.ForeColor = System.Drawing.Color.Black
        Me.OptDetenido.Location = New System.Drawing.Point(67, 91)
        Me.OptDetenido.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OptDetenido.Name = "OptDetenido"
        Me.OptDetenido.Size = New System.Drawing.Size(137, 20)
        Me.OptDetenido.TabIndex = 500
        Me.OptDetenido.TabStop = True
        Me.OptDetenido.Text = "DETENIDO "
        Me.OptDetenido.UseVisualStyleBackColor = False
        '
        'lblMovimiento
        '
        Me.lblMovimiento.AutoSize = True
        Me.lblMovimiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMovimiento.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMovimiento.Location = New System.Drawing.Point(124, 23)
        Me.lblMovimiento.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMovimiento.Name = "lblMovimiento"
        Me.lblMovimiento.Size = New System.Drawing.Size(94, 21)
        Me.lblMovimiento.TabIndex = 496
        Me.lblMovimiento.Text = "SERVICIO"
        '
        'lblEstatusServicio
        '
        Me.lblEstatusServicio.AutoSize = True
        Me.lblEstatusServicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEstatusServicio.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatusServicio.Location = New System.Drawing.Point(25, 23)
        Me.lblEstatusServicio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEstatusServicio.Name = "lblEstatusServicio"
        Me.lblEstatusServicio.Size = New System.Drawing.Size(94, 21)
        Me.lblEstatusServicio.TabIndex = 495
        Me.lblEstatusServicio.Text = "SERVICIO"
        '
        'OptPintura
        '
        Me.OptPintura.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.OptPintura.ForeColor = System.Drawing.Color.Black
        Me.OptPintura.Location = New System.Drawing.Point(67, 116)
        Me.OptPintura.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OptPintura.Name = "OptPintura"
        Me.OptPintura.Size = New System.Drawing.Size(140, 21)
        Me.OptPintura.TabIndex = 502
        Me.OptPintura.TabStop = True
        Me.OptPintura.Text = "PINTURA"
        Me.OptPintura.UseVisualStyleBackColor = False
        '
        'OptCancelado
        '
        Me.OptCancelado.AutoSize = True
        Me.OptCancelado.BackColor = System.Drawing.Color.Maroon
        Me.OptCancelado.ForeColor = System.Drawing.Color.SeaShell
        Me.OptCancelado.Location = New System.Drawing.Point(67, 70)
        Me.OptCancelado.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OptCancelado.Name = "OptCancelado"
        Me.OptCancelado.Size = New System.Drawing.Size(127, 21)
        Me.OptCancelado.TabIndex = 501
        Me.OptCancelado.TabStop = True
        Me.OptCancelado.Text = "CANCELADO "
        Me.OptCancelado.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(141, 1)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 17)
        Me.Label4.TabIndex = 498
        Me.Label4.Text = "Estatus Caso "
        '
        'lblEstatusCaso
        '
        Me.lblEstatusCaso.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEstatusCaso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatusCaso.ForeColor = System.Drawing.Color.Yellow
        Me.lblEstatusCaso.Location = New System.Drawing.Point(124, 25)
        Me.lblEstatusCaso.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEstatusCaso.Name = "lblEstatusCaso"
        Me.lblEstatusCaso.Size = New System.Drawing.Size(127, 25)
        Me.lblEstatusCaso.TabIndex = 493
        Me.lblEstatusCaso.Text = "ESTATUS"
        Me.lblEstatusCaso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNMecanicoR
        '
        Me.txtNMecanicoR.BackColor = System.Drawing.Color.White
        Me.txtNMecanicoR.Enabled = False
        Me.txtNMecanicoR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNMecanicoR.Location = New System.Drawing.Point(105, 155)
        Me.txtNMecanicoR.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtNMecanicoR.Name = "txtNMecanicoR"
        Me.txtNMecanicoR.Size = New System.Drawing.Size(491, 24)
        Me.txtNMecanicoR.TabIndex = 492
        '
        'txtMaquinaria
        '
        Me.txtMaquinaria.BackColor = System.Drawing.Color.White
        Me.txtMaquinaria.Enabled = False
        Me.txtMaquinaria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaquinaria.Location = New System.Drawing.Point(105, 126)
        Me.txtMaquinaria.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMaquinaria.Name = "txtMaquinaria"
        Me.txtMaquinaria.Size = New System.Drawing.Size(492, 24)
        Me.txtMaquinaria.TabIndex = 490
        '
        'txtConceptoServicio
        '
        Me.txtConceptoServicio.BackColor = System.Drawing.Color.White
        Me.txtConceptoServicio.Enabled = False
        Me.txtConceptoServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConceptoServicio.Location = New System.Drawing.Point(105, 80)
        Me.txtConceptoServicio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtConceptoServicio.Multiline = True
        Me.txtConceptoServicio.Name = "txtConceptoServicio"
        Me.txtConceptoServicio.Size = New System.Drawing.Size(491, 42)
        Me.txtConceptoServicio.TabIndex = 488
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(4, 92)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 17)
        Me.Label11.TabIndex = 487
        Me.Label11.Text = "Concepto"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(4, 55)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 17)
        Me.Label6.TabIndex = 486
        Me.Label6.Text = "Cliente"
        '
        'TxtNombreCliente
        '
        Me.TxtNombreCliente.BackColor = System.Drawing.Color.White
        Me.TxtNombreCliente.Enabled = False
        Me.TxtNombreCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCliente.Location = New System.Drawing.Point(203, 53)
        Me.TxtNombreCliente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNombreCliente.Name = "TxtNombreCliente"
        Me.TxtNombreCliente.Size = New System.Drawing.Size(393, 24)
        Me.TxtNombreCliente.TabIndex = 485
        '
        'txtIdCliente
        '
        Me.txtIdCliente.BackColor = System.Drawing.Color.White
        Me.txtIdCliente.Enabled = False
        Me.txtIdCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdCliente.ForeColor = System.Drawing.Color.Blue
        Me.txtIdCliente.Location = New System.Drawing.Point(105, 53)
        Me.txtIdCliente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtIdCliente.MaxLength = 6
        Me.txtIdCliente.Name = "txtIdCliente"
        Me.txtIdCliente.Size = New System.Drawing.Size(93, 24)
        Me.txtIdCliente.TabIndex = 484
        Me.txtIdCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Enabled = False
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.Location = New System.Drawing.Point(4, 159)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(75, 17)
        Me.Label38.TabIndex = 491
        Me.Label38.Text = "Mecanico "
        '
        'Label7
        '
        Me.Label7.Enabled = False
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(4, 129)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 17)
        Me.Label7.TabIndex = 489
        Me.Label7.Text = "Maquinaria"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(9, 10)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 17)
        Me.Label8.TabIndex = 476
        Me.Label8.Text = "Folio Caso # :"
        '
        'txtFolioCaso
        '
        Me.txtFolioCaso.BackColor = System.Drawing.Color.White
        Me.txtFolioCaso.Enabled = False
        Me.txtFolioCaso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolioCaso.Location = New System.Drawing.Point(8, 26)
        Me.txtFolioCaso.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFolioCaso.MaxLength = 6
        Me.txtFolioCaso.Name = "txtFolioCaso"
        Me.txtFolioCaso.Size = New System.Drawing.Size(93, 24)
        Me.txtFolioCaso.TabIndex = 475
        Me.txtFolioCaso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(565, 14)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 17)
        Me.Label10.TabIndex = 442
        Me.Label10.Text = "Fecha de Registro"
        '
        'DpFechaCreacion
        '
        Me.DpFechaCreacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFechaCreacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaCreacion.Location = New System.Drawing.Point(731, 10)
        Me.DpFechaCreacion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DpFechaCreacion.Name = "DpFechaCreacion"
        Me.DpFechaCreacion.Size = New System.Drawing.Size(125, 24)
        Me.DpFechaCreacion.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(9, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 17)
        Me.Label2.TabIndex = 493
        Me.Label2.Text = "Observcion"
        '
        'CmbAsignar
        '
        Me.CmbAsignar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbAsignar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAsignar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAsignar.FormattingEnabled = True
        Me.CmbAsignar.Location = New System.Drawing.Point(113, 68)
        Me.CmbAsignar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbAsignar.Name = "CmbAsignar"
        Me.CmbAsignar.Size = New System.Drawing.Size(487, 25)
        Me.CmbAsignar.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(4, 68)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 17)
        Me.Label1.TabIndex = 444
        Me.Label1.Text = "Atentamente"
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDescripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.Location = New System.Drawing.Point(113, 12)
        Me.TxtDescripcion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtDescripcion.MaxLength = 300
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.Size = New System.Drawing.Size(489, 52)
        Me.TxtDescripcion.TabIndex = 6
        '
        'GridComentarios
        '
        Me.GridComentarios.AllowUserToAddRows = False
        Me.GridComentarios.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridComentarios.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridComentarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridComentarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridComentarios.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridComentarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridComentarios.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridComentarios.Location = New System.Drawing.Point(0, 203)
        Me.GridComentarios.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridComentarios.Name = "GridComentarios"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridComentarios.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridComentarios.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GridComentarios.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.GridComentarios.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridComentarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridComentarios.Size = New System.Drawing.Size(865, 334)
        Me.GridComentarios.TabIndex = 408
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn7.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 76
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn9.HeaderText = "Comentario"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 350
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Registró"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdRegresar)
        Me.GroupBox2.Controls.Add(Me.btnAgregar)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TxtDescripcion)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.CmbAsignar)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 425)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(865, 112)
        Me.GroupBox2.TabIndex = 409
        Me.GroupBox2.TabStop = False
        '
        'cmdRegresar
        '
        Me.cmdRegresar.BackColor = System.Drawing.Color.Linen
        Me.cmdRegresar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRegresar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRegresar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRegresar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegresar.Image = CType(resources.GetObject("cmdRegresar.Image"), System.Drawing.Image)
        Me.cmdRegresar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRegresar.Location = New System.Drawing.Point(679, 68)
        Me.cmdRegresar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdRegresar.Name = "cmdRegresar"
        Me.cmdRegresar.Size = New System.Drawing.Size(155, 31)
        Me.cmdRegresar.TabIndex = 494
        Me.cmdRegresar.Text = "Cancelar"
        Me.cmdRegresar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRegresar.UseVisualStyleBackColor = False
        '
        'btnAgregar
        '
        Me.btnAgregar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAgregar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnAgregar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgregar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar.ForeColor = System.Drawing.Color.Black
        Me.btnAgregar.Image = CType(resources.GetObject("btnAgregar.Image"), System.Drawing.Image)
        Me.btnAgregar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAgregar.Location = New System.Drawing.Point(679, 23)
        Me.btnAgregar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(155, 38)
        Me.btnAgregar.TabIndex = 495
        Me.btnAgregar.Text = "Guardar"
        Me.btnAgregar.UseVisualStyleBackColor = False
        '
        'lblEstatusServicioNuevo
        '
        Me.lblEstatusServicioNuevo.AutoSize = True
        Me.lblEstatusServicioNuevo.BackColor = System.Drawing.Color.White
        Me.lblEstatusServicioNuevo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatusServicioNuevo.Location = New System.Drawing.Point(463, 20)
        Me.lblEstatusServicioNuevo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEstatusServicioNuevo.Name = "lblEstatusServicioNuevo"
        Me.lblEstatusServicioNuevo.Size = New System.Drawing.Size(52, 21)
        Me.lblEstatusServicioNuevo.TabIndex = 504
        Me.lblEstatusServicioNuevo.Text = "------"
        Me.lblEstatusServicioNuevo.Visible = False
        '
        'frmRegistrarComentarioCaso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(865, 537)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GridComentarios)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistrarComentarioCaso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de Obervaciones para seguimiento de Casos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gpS.ResumeLayout(False)
        Me.gpS.PerformLayout()
        CType(Me.GridComentarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbAsignar As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents DpFechaCreacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtFolioCaso As System.Windows.Forms.TextBox
    Friend WithEvents txtNMecanicoR As System.Windows.Forms.TextBox
    Friend WithEvents txtMaquinaria As System.Windows.Forms.TextBox
    Friend WithEvents txtConceptoServicio As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtNombreCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtIdCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GridComentarios As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents cmdRegresar As System.Windows.Forms.Button
    Private WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents lblEstatusCaso As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblMovimiento As System.Windows.Forms.Label
    Friend WithEvents lblEstatusServicio As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OptFinalizado As System.Windows.Forms.RadioButton
    Friend WithEvents OptPintura As System.Windows.Forms.RadioButton
    Friend WithEvents OptCancelado As System.Windows.Forms.RadioButton
    Friend WithEvents OptDetenido As System.Windows.Forms.RadioButton
    Friend WithEvents OptServicio As System.Windows.Forms.RadioButton
    Friend WithEvents gpS As System.Windows.Forms.GroupBox
    Friend WithEvents lblEstatusServicioNuevo As System.Windows.Forms.Label

End Class
