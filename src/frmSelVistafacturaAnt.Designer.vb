<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelVistafacturaAnt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelVistafacturaAnt))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.TxtRecibeID = New System.Windows.Forms.TextBox()
        Me.TxtRecibeMov = New System.Windows.Forms.TextBox()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabCaptura = New System.Windows.Forms.TabPage()
        Me.gBoxDomicilio = New System.Windows.Forms.GroupBox()
        Me.btnActualizarDomicilioCliente = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtNumDirCli = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtCPCli = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.CmbPaisCli = New System.Windows.Forms.ComboBox()
        Me.CmbEstadocli = New System.Windows.Forms.ComboBox()
        Me.txtCiudadCli = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtColoniaCli = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtEntreCallesCli = New System.Windows.Forms.TextBox()
        Me.txtDirCli = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.btnCancelarDomicilio = New System.Windows.Forms.Button()
        Me.GridArti = New System.Windows.Forms.DataGridView()
        Me.ColSobrePedido = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CodigoArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDisponible = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnidadVta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioVta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.iva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImpIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PorcDscto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dscto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subtotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioLista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PedidoTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Movimientodet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDivision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFamilia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPorcSobrePedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColInventariable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameVenta = New System.Windows.Forms.GroupBox()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.BtnDomicilioF = New System.Windows.Forms.Button()
        Me.txtOC = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CmbTipoVenta = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtConcepto = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CboVendedor = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtSaldoDisponible = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtPlazo = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtTipoCambio = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnCtaBancaria = New System.Windows.Forms.Button()
        Me.cboSucursal = New System.Windows.Forms.ComboBox()
        Me.txtCtaBancaria = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CboFormaPago = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CboMetodoPago = New System.Windows.Forms.ComboBox()
        Me.TxtLimiteCreditoCliente = New System.Windows.Forms.TextBox()
        Me.txtSerie = New System.Windows.Forms.TextBox()
        Me.CboMoneda = New System.Windows.Forms.ComboBox()
        Me.txtEstatusCliente = New System.Windows.Forms.TextBox()
        Me.txtFolio = New System.Windows.Forms.TextBox()
        Me.lblTipoDocto = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtMovimiento = New System.Windows.Forms.TextBox()
        Me.TxtSaldoCliente = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtFechaVence = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtTotImporte = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtTotDescuentos = New System.Windows.Forms.TextBox()
        Me.TxtRfcCliente = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TxtNombreCliente = New System.Windows.Forms.TextBox()
        Me.TxtTotImpIva = New System.Windows.Forms.TextBox()
        Me.BtnBuscarCliente = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TxtCliente = New System.Windows.Forms.TextBox()
        Me.TxtTotSubTotal = New System.Windows.Forms.TextBox()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtTotRenglones = New System.Windows.Forms.TextBox()
        Me.TxtTotArticulos = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FrameAcciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabCaptura.SuspendLayout()
        Me.gBoxDomicilio.SuspendLayout()
        CType(Me.GridArti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameVenta.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrameAcciones
        '
        Me.FrameAcciones.Controls.Add(Me.TxtRecibeID)
        Me.FrameAcciones.Controls.Add(Me.TxtRecibeMov)
        Me.FrameAcciones.Controls.Add(Me.CmdSalir)
        Me.FrameAcciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameAcciones.Location = New System.Drawing.Point(0, 576)
        Me.FrameAcciones.Margin = New System.Windows.Forms.Padding(4)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Padding = New System.Windows.Forms.Padding(4)
        Me.FrameAcciones.Size = New System.Drawing.Size(1357, 86)
        Me.FrameAcciones.TabIndex = 13
        Me.FrameAcciones.TabStop = False
        '
        'TxtRecibeID
        '
        Me.TxtRecibeID.Location = New System.Drawing.Point(536, 43)
        Me.TxtRecibeID.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRecibeID.Name = "TxtRecibeID"
        Me.TxtRecibeID.Size = New System.Drawing.Size(51, 22)
        Me.TxtRecibeID.TabIndex = 558
        Me.TxtRecibeID.Visible = False
        '
        'TxtRecibeMov
        '
        Me.TxtRecibeMov.Location = New System.Drawing.Point(536, 14)
        Me.TxtRecibeMov.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRecibeMov.Name = "TxtRecibeMov"
        Me.TxtRecibeMov.Size = New System.Drawing.Size(51, 22)
        Me.TxtRecibeMov.TabIndex = 557
        Me.TxtRecibeMov.Visible = False
        '
        'CmdSalir
        '
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.ForeColor = System.Drawing.Color.Black
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalir.Location = New System.Drawing.Point(1224, 14)
        Me.CmdSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(120, 55)
        Me.CmdSalir.TabIndex = 52
        Me.CmdSalir.Text = "Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabCaptura)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Margin = New System.Windows.Forms.Padding(4)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1357, 575)
        Me.SSTab.TabIndex = 0
        '
        'TabCaptura
        '
        Me.TabCaptura.Controls.Add(Me.gBoxDomicilio)
        Me.TabCaptura.Controls.Add(Me.GridArti)
        Me.TabCaptura.Controls.Add(Me.FrameVenta)
        Me.TabCaptura.Location = New System.Drawing.Point(4, 25)
        Me.TabCaptura.Margin = New System.Windows.Forms.Padding(4)
        Me.TabCaptura.Name = "TabCaptura"
        Me.TabCaptura.Padding = New System.Windows.Forms.Padding(4)
        Me.TabCaptura.Size = New System.Drawing.Size(1349, 546)
        Me.TabCaptura.TabIndex = 1
        Me.TabCaptura.Text = "Captura de Informacion"
        Me.TabCaptura.UseVisualStyleBackColor = True
        '
        'gBoxDomicilio
        '
        Me.gBoxDomicilio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gBoxDomicilio.Controls.Add(Me.btnActualizarDomicilioCliente)
        Me.gBoxDomicilio.Controls.Add(Me.Label54)
        Me.gBoxDomicilio.Controls.Add(Me.txtNumDirCli)
        Me.gBoxDomicilio.Controls.Add(Me.Label60)
        Me.gBoxDomicilio.Controls.Add(Me.txtCPCli)
        Me.gBoxDomicilio.Controls.Add(Me.Label59)
        Me.gBoxDomicilio.Controls.Add(Me.Label58)
        Me.gBoxDomicilio.Controls.Add(Me.Label57)
        Me.gBoxDomicilio.Controls.Add(Me.CmbPaisCli)
        Me.gBoxDomicilio.Controls.Add(Me.CmbEstadocli)
        Me.gBoxDomicilio.Controls.Add(Me.txtCiudadCli)
        Me.gBoxDomicilio.Controls.Add(Me.Label56)
        Me.gBoxDomicilio.Controls.Add(Me.txtColoniaCli)
        Me.gBoxDomicilio.Controls.Add(Me.Label55)
        Me.gBoxDomicilio.Controls.Add(Me.txtEntreCallesCli)
        Me.gBoxDomicilio.Controls.Add(Me.txtDirCli)
        Me.gBoxDomicilio.Controls.Add(Me.Label53)
        Me.gBoxDomicilio.Controls.Add(Me.btnCancelarDomicilio)
        Me.gBoxDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gBoxDomicilio.Location = New System.Drawing.Point(732, 250)
        Me.gBoxDomicilio.Margin = New System.Windows.Forms.Padding(4)
        Me.gBoxDomicilio.Name = "gBoxDomicilio"
        Me.gBoxDomicilio.Padding = New System.Windows.Forms.Padding(4)
        Me.gBoxDomicilio.Size = New System.Drawing.Size(545, 199)
        Me.gBoxDomicilio.TabIndex = 550
        Me.gBoxDomicilio.TabStop = False
        Me.gBoxDomicilio.Text = "Domicilio a Facturar :"
        Me.gBoxDomicilio.Visible = False
        '
        'btnActualizarDomicilioCliente
        '
        Me.btnActualizarDomicilioCliente.BackColor = System.Drawing.Color.White
        Me.btnActualizarDomicilioCliente.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnActualizarDomicilioCliente.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnActualizarDomicilioCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActualizarDomicilioCliente.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActualizarDomicilioCliente.ForeColor = System.Drawing.Color.Black
        Me.btnActualizarDomicilioCliente.Image = CType(resources.GetObject("btnActualizarDomicilioCliente.Image"), System.Drawing.Image)
        Me.btnActualizarDomicilioCliente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActualizarDomicilioCliente.Location = New System.Drawing.Point(241, 10)
        Me.btnActualizarDomicilioCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.btnActualizarDomicilioCliente.Name = "btnActualizarDomicilioCliente"
        Me.btnActualizarDomicilioCliente.Size = New System.Drawing.Size(180, 25)
        Me.btnActualizarDomicilioCliente.TabIndex = 569
        Me.btnActualizarDomicilioCliente.Text = "Actualiza Cliente"
        Me.btnActualizarDomicilioCliente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnActualizarDomicilioCliente.UseVisualStyleBackColor = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(5, 75)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(91, 17)
        Me.Label54.TabIndex = 568
        Me.Label54.Text = "Entre Calles  :"
        '
        'txtNumDirCli
        '
        Me.txtNumDirCli.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumDirCli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDirCli.Location = New System.Drawing.Point(448, 71)
        Me.txtNumDirCli.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNumDirCli.MaxLength = 60
        Me.txtNumDirCli.Name = "txtNumDirCli"
        Me.txtNumDirCli.Size = New System.Drawing.Size(92, 24)
        Me.txtNumDirCli.TabIndex = 567
        Me.txtNumDirCli.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(411, 75)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(37, 17)
        Me.Label60.TabIndex = 566
        Me.Label60.Text = "Num"
        Me.Label60.Visible = False
        '
        'txtCPCli
        '
        Me.txtCPCli.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCPCli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPCli.Location = New System.Drawing.Point(448, 101)
        Me.txtCPCli.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCPCli.MaxLength = 60
        Me.txtCPCli.Name = "txtCPCli"
        Me.txtCPCli.Size = New System.Drawing.Size(95, 24)
        Me.txtCPCli.TabIndex = 564
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(412, 106)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(25, 17)
        Me.Label59.TabIndex = 565
        Me.Label59.Text = "CP"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(427, 130)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(31, 17)
        Me.Label58.TabIndex = 563
        Me.Label58.Text = "Pais"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(249, 130)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(50, 17)
        Me.Label57.TabIndex = 562
        Me.Label57.Text = "Estado"
        '
        'CmbPaisCli
        '
        Me.CmbPaisCli.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbPaisCli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPaisCli.FormattingEnabled = True
        Me.CmbPaisCli.Items.AddRange(New Object() {"MEXICO", "USA"})
        Me.CmbPaisCli.Location = New System.Drawing.Point(384, 148)
        Me.CmbPaisCli.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbPaisCli.Name = "CmbPaisCli"
        Me.CmbPaisCli.Size = New System.Drawing.Size(151, 25)
        Me.CmbPaisCli.TabIndex = 561
        '
        'CmbEstadocli
        '
        Me.CmbEstadocli.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbEstadocli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEstadocli.FormattingEnabled = True
        Me.CmbEstadocli.Items.AddRange(New Object() {"BAJA CALIFORNIA", "CHIHUAHUA", "COAHUILA", "D.F.", "DURANGO", "EDO DE MEXICO", "ESTADO DE MEXICO", "GUANAJUATO", "JALISCO", "NUEVO LEON", "SAN LUIS POTOSI", "SINALOA", "TEXAS", "Nuevo"})
        Me.CmbEstadocli.Location = New System.Drawing.Point(200, 148)
        Me.CmbEstadocli.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEstadocli.Name = "CmbEstadocli"
        Me.CmbEstadocli.Size = New System.Drawing.Size(180, 25)
        Me.CmbEstadocli.TabIndex = 560
        '
        'txtCiudadCli
        '
        Me.txtCiudadCli.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCiudadCli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCiudadCli.Location = New System.Drawing.Point(8, 146)
        Me.txtCiudadCli.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCiudadCli.MaxLength = 60
        Me.txtCiudadCli.Name = "txtCiudadCli"
        Me.txtCiudadCli.Size = New System.Drawing.Size(187, 24)
        Me.txtCiudadCli.TabIndex = 558
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(67, 129)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(50, 17)
        Me.Label56.TabIndex = 559
        Me.Label56.Text = "Ciudad"
        '
        'txtColoniaCli
        '
        Me.txtColoniaCli.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtColoniaCli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColoniaCli.Location = New System.Drawing.Point(108, 100)
        Me.txtColoniaCli.Margin = New System.Windows.Forms.Padding(4)
        Me.txtColoniaCli.MaxLength = 60
        Me.txtColoniaCli.Name = "txtColoniaCli"
        Me.txtColoniaCli.Size = New System.Drawing.Size(301, 24)
        Me.txtColoniaCli.TabIndex = 556
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(4, 106)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(73, 17)
        Me.Label55.TabIndex = 557
        Me.Label55.Text = "Colonia    :"
        '
        'txtEntreCallesCli
        '
        Me.txtEntreCallesCli.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEntreCallesCli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntreCallesCli.Location = New System.Drawing.Point(108, 70)
        Me.txtEntreCallesCli.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEntreCallesCli.MaxLength = 60
        Me.txtEntreCallesCli.Name = "txtEntreCallesCli"
        Me.txtEntreCallesCli.Size = New System.Drawing.Size(301, 24)
        Me.txtEntreCallesCli.TabIndex = 554
        '
        'txtDirCli
        '
        Me.txtDirCli.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDirCli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirCli.Location = New System.Drawing.Point(108, 41)
        Me.txtDirCli.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDirCli.MaxLength = 100
        Me.txtDirCli.Name = "txtDirCli"
        Me.txtDirCli.Size = New System.Drawing.Size(432, 24)
        Me.txtDirCli.TabIndex = 552
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(4, 46)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(89, 17)
        Me.Label53.TabIndex = 553
        Me.Label53.Text = "Dirección     :"
        '
        'btnCancelarDomicilio
        '
        Me.btnCancelarDomicilio.BackColor = System.Drawing.Color.White
        Me.btnCancelarDomicilio.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnCancelarDomicilio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCancelarDomicilio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelarDomicilio.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarDomicilio.ForeColor = System.Drawing.Color.Black
        Me.btnCancelarDomicilio.Location = New System.Drawing.Point(431, 10)
        Me.btnCancelarDomicilio.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancelarDomicilio.Name = "btnCancelarDomicilio"
        Me.btnCancelarDomicilio.Size = New System.Drawing.Size(105, 25)
        Me.btnCancelarDomicilio.TabIndex = 551
        Me.btnCancelarDomicilio.Text = "Ocultar>>>>"
        Me.btnCancelarDomicilio.UseVisualStyleBackColor = False
        '
        'GridArti
        '
        Me.GridArti.AllowUserToAddRows = False
        Me.GridArti.AllowUserToDeleteRows = False
        Me.GridArti.BackgroundColor = System.Drawing.Color.White
        Me.GridArti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridArti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSobrePedido, Me.CodigoArticulo, Me.Descripcion, Me.Cantidad, Me.ColDisponible, Me.UnidadVta, Me.PrecioVta, Me.iva, Me.ImpIVA, Me.Importe, Me.PorcDscto, Me.Dscto, Me.subtotal, Me.Id_Precio, Me.PrecioLista, Me.Id_Empleado, Me.PedidoTaller, Me.Movimientodet, Me.ColDivision, Me.ColDepto, Me.ColFamilia, Me.ColPorcSobrePedido, Me.ColInventariable})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridArti.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridArti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridArti.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.GridArti.Location = New System.Drawing.Point(4, 219)
        Me.GridArti.Margin = New System.Windows.Forms.Padding(4)
        Me.GridArti.Name = "GridArti"
        Me.GridArti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridArti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.GridArti.Size = New System.Drawing.Size(1341, 323)
        Me.GridArti.StandardTab = True
        Me.GridArti.TabIndex = 469
        '
        'ColSobrePedido
        '
        Me.ColSobrePedido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSobrePedido.DataPropertyName = "SobrePedido"
        Me.ColSobrePedido.HeaderText = "Sobre Pedido"
        Me.ColSobrePedido.Name = "ColSobrePedido"
        Me.ColSobrePedido.ReadOnly = True
        Me.ColSobrePedido.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSobrePedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColSobrePedido.Width = 123
        '
        'CodigoArticulo
        '
        Me.CodigoArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CodigoArticulo.DataPropertyName = "CodigoArticulo"
        Me.CodigoArticulo.HeaderText = "Articulo"
        Me.CodigoArticulo.Name = "CodigoArticulo"
        Me.CodigoArticulo.ReadOnly = True
        Me.CodigoArticulo.Width = 84
        '
        'Descripcion
        '
        Me.Descripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Descripcion.DataPropertyName = "Descripcion"
        Me.Descripcion.HeaderText = "Descripcion"
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.ReadOnly = True
        Me.Descripcion.Width = 111
        '
        'Cantidad
        '
        Me.Cantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Cantidad.DataPropertyName = "Cantidad"
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.ReadOnly = True
        Me.Cantidad.Width = 93
        '
        'ColDisponible
        '
        Me.ColDisponible.DataPropertyName = "disponible"
        Me.ColDisponible.HeaderText = "Disponible"
        Me.ColDisponible.Name = "ColDisponible"
        Me.ColDisponible.ReadOnly = True
        '
        'UnidadVta
        '
        Me.UnidadVta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UnidadVta.DataPropertyName = "UnidadVta"
        Me.UnidadVta.HeaderText = "UnidadVta"
        Me.UnidadVta.Name = "UnidadVta"
        Me.UnidadVta.ReadOnly = True
        Me.UnidadVta.Width = 103
        '
        'PrecioVta
        '
        Me.PrecioVta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PrecioVta.DataPropertyName = "PrecioVta"
        Me.PrecioVta.HeaderText = "Precio_Uni"
        Me.PrecioVta.Name = "PrecioVta"
        Me.PrecioVta.ReadOnly = True
        Me.PrecioVta.Width = 106
        '
        'iva
        '
        Me.iva.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.iva.DataPropertyName = "iva"
        Me.iva.HeaderText = "Iva"
        Me.iva.Name = "iva"
        Me.iva.ReadOnly = True
        Me.iva.Width = 55
        '
        'ImpIVA
        '
        Me.ImpIVA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ImpIVA.DataPropertyName = "ImpIVA"
        Me.ImpIVA.HeaderText = "Importe IVA"
        Me.ImpIVA.Name = "ImpIVA"
        Me.ImpIVA.ReadOnly = True
        Me.ImpIVA.Width = 109
        '
        'Importe
        '
        Me.Importe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Importe.DataPropertyName = "Importe"
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Width = 84
        '
        'PorcDscto
        '
        Me.PorcDscto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PorcDscto.DataPropertyName = "PorcDscto"
        Me.PorcDscto.HeaderText = "%Dto"
        Me.PorcDscto.Name = "PorcDscto"
        Me.PorcDscto.ReadOnly = True
        Me.PorcDscto.Width = 71
        '
        'Dscto
        '
        Me.Dscto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Dscto.DataPropertyName = "Dscto"
        Me.Dscto.HeaderText = "Descuento"
        Me.Dscto.Name = "Dscto"
        Me.Dscto.ReadOnly = True
        Me.Dscto.Width = 105
        '
        'subtotal
        '
        Me.subtotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.subtotal.DataPropertyName = "subtotal"
        Me.subtotal.HeaderText = "Subtotal"
        Me.subtotal.Name = "subtotal"
        Me.subtotal.ReadOnly = True
        Me.subtotal.Width = 89
        '
        'Id_Precio
        '
        Me.Id_Precio.DataPropertyName = "Id_Precio"
        Me.Id_Precio.HeaderText = "Id_Precio"
        Me.Id_Precio.Name = "Id_Precio"
        Me.Id_Precio.ReadOnly = True
        Me.Id_Precio.Visible = False
        '
        'PrecioLista
        '
        Me.PrecioLista.DataPropertyName = "PrecioLista"
        Me.PrecioLista.HeaderText = "PrecioLista"
        Me.PrecioLista.Name = "PrecioLista"
        Me.PrecioLista.ReadOnly = True
        Me.PrecioLista.Visible = False
        '
        'Id_Empleado
        '
        Me.Id_Empleado.DataPropertyName = "Id_Empleado"
        Me.Id_Empleado.HeaderText = "Id_Empleado"
        Me.Id_Empleado.Name = "Id_Empleado"
        Me.Id_Empleado.ReadOnly = True
        Me.Id_Empleado.Visible = False
        '
        'PedidoTaller
        '
        Me.PedidoTaller.DataPropertyName = "PedidoTaller"
        Me.PedidoTaller.HeaderText = "PedidoTaller"
        Me.PedidoTaller.Name = "PedidoTaller"
        Me.PedidoTaller.ReadOnly = True
        Me.PedidoTaller.Visible = False
        '
        'Movimientodet
        '
        Me.Movimientodet.DataPropertyName = "Movimiento"
        Me.Movimientodet.HeaderText = "MovimientoDet"
        Me.Movimientodet.Name = "Movimientodet"
        Me.Movimientodet.ReadOnly = True
        Me.Movimientodet.Visible = False
        '
        'ColDivision
        '
        Me.ColDivision.DataPropertyName = "Division"
        Me.ColDivision.HeaderText = "Division"
        Me.ColDivision.Name = "ColDivision"
        Me.ColDivision.Visible = False
        '
        'ColDepto
        '
        Me.ColDepto.DataPropertyName = "Depto"
        Me.ColDepto.HeaderText = "Depto"
        Me.ColDepto.Name = "ColDepto"
        Me.ColDepto.Visible = False
        '
        'ColFamilia
        '
        Me.ColFamilia.DataPropertyName = "Familia"
        Me.ColFamilia.HeaderText = "Familia"
        Me.ColFamilia.Name = "ColFamilia"
        Me.ColFamilia.Visible = False
        '
        'ColPorcSobrePedido
        '
        Me.ColPorcSobrePedido.DataPropertyName = "Porc_Sobre_Pedido"
        Me.ColPorcSobrePedido.HeaderText = "% Sobre Pedido"
        Me.ColPorcSobrePedido.Name = "ColPorcSobrePedido"
        Me.ColPorcSobrePedido.Visible = False
        '
        'ColInventariable
        '
        Me.ColInventariable.DataPropertyName = "Inventariable"
        Me.ColInventariable.HeaderText = "Inventariable"
        Me.ColInventariable.Name = "ColInventariable"
        Me.ColInventariable.Visible = False
        '
        'FrameVenta
        '
        Me.FrameVenta.Controls.Add(Me.txtObservaciones)
        Me.FrameVenta.Controls.Add(Me.Label61)
        Me.FrameVenta.Controls.Add(Me.BtnDomicilioF)
        Me.FrameVenta.Controls.Add(Me.txtOC)
        Me.FrameVenta.Controls.Add(Me.Label41)
        Me.FrameVenta.Controls.Add(Me.CmbTipoVenta)
        Me.FrameVenta.Controls.Add(Me.Label31)
        Me.FrameVenta.Controls.Add(Me.TxtConcepto)
        Me.FrameVenta.Controls.Add(Me.Label39)
        Me.FrameVenta.Controls.Add(Me.CboVendedor)
        Me.FrameVenta.Controls.Add(Me.Label38)
        Me.FrameVenta.Controls.Add(Me.txtSaldoDisponible)
        Me.FrameVenta.Controls.Add(Me.Label33)
        Me.FrameVenta.Controls.Add(Me.Label37)
        Me.FrameVenta.Controls.Add(Me.txtPlazo)
        Me.FrameVenta.Controls.Add(Me.Label28)
        Me.FrameVenta.Controls.Add(Me.Label36)
        Me.FrameVenta.Controls.Add(Me.txtTipoCambio)
        Me.FrameVenta.Controls.Add(Me.Label30)
        Me.FrameVenta.Controls.Add(Me.btnCtaBancaria)
        Me.FrameVenta.Controls.Add(Me.cboSucursal)
        Me.FrameVenta.Controls.Add(Me.txtCtaBancaria)
        Me.FrameVenta.Controls.Add(Me.Label32)
        Me.FrameVenta.Controls.Add(Me.CboFormaPago)
        Me.FrameVenta.Controls.Add(Me.Label29)
        Me.FrameVenta.Controls.Add(Me.Label26)
        Me.FrameVenta.Controls.Add(Me.Label27)
        Me.FrameVenta.Controls.Add(Me.CboMetodoPago)
        Me.FrameVenta.Controls.Add(Me.TxtLimiteCreditoCliente)
        Me.FrameVenta.Controls.Add(Me.txtSerie)
        Me.FrameVenta.Controls.Add(Me.CboMoneda)
        Me.FrameVenta.Controls.Add(Me.txtEstatusCliente)
        Me.FrameVenta.Controls.Add(Me.txtFolio)
        Me.FrameVenta.Controls.Add(Me.lblTipoDocto)
        Me.FrameVenta.Controls.Add(Me.Label40)
        Me.FrameVenta.Controls.Add(Me.txtMovimiento)
        Me.FrameVenta.Controls.Add(Me.TxtSaldoCliente)
        Me.FrameVenta.Controls.Add(Me.Label25)
        Me.FrameVenta.Controls.Add(Me.txtFechaVence)
        Me.FrameVenta.Controls.Add(Me.Label21)
        Me.FrameVenta.Controls.Add(Me.Label34)
        Me.FrameVenta.Controls.Add(Me.Label20)
        Me.FrameVenta.Controls.Add(Me.txtTotImporte)
        Me.FrameVenta.Controls.Add(Me.Label43)
        Me.FrameVenta.Controls.Add(Me.Label19)
        Me.FrameVenta.Controls.Add(Me.txtTotDescuentos)
        Me.FrameVenta.Controls.Add(Me.TxtRfcCliente)
        Me.FrameVenta.Controls.Add(Me.Label44)
        Me.FrameVenta.Controls.Add(Me.TxtNombreCliente)
        Me.FrameVenta.Controls.Add(Me.TxtTotImpIva)
        Me.FrameVenta.Controls.Add(Me.BtnBuscarCliente)
        Me.FrameVenta.Controls.Add(Me.Label45)
        Me.FrameVenta.Controls.Add(Me.TxtCliente)
        Me.FrameVenta.Controls.Add(Me.TxtTotSubTotal)
        Me.FrameVenta.Controls.Add(Me.DpFecha)
        Me.FrameVenta.Controls.Add(Me.Label46)
        Me.FrameVenta.Controls.Add(Me.Label9)
        Me.FrameVenta.Controls.Add(Me.TxtTotRenglones)
        Me.FrameVenta.Controls.Add(Me.TxtTotArticulos)
        Me.FrameVenta.Controls.Add(Me.Label23)
        Me.FrameVenta.Dock = System.Windows.Forms.DockStyle.Top
        Me.FrameVenta.Location = New System.Drawing.Point(4, 4)
        Me.FrameVenta.Margin = New System.Windows.Forms.Padding(4)
        Me.FrameVenta.Name = "FrameVenta"
        Me.FrameVenta.Padding = New System.Windows.Forms.Padding(4)
        Me.FrameVenta.Size = New System.Drawing.Size(1341, 215)
        Me.FrameVenta.TabIndex = 466
        Me.FrameVenta.TabStop = False
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservaciones.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(117, 178)
        Me.txtObservaciones.Margin = New System.Windows.Forms.Padding(4)
        Me.txtObservaciones.MaxLength = 300
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(432, 24)
        Me.txtObservaciones.TabIndex = 552
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(4, 183)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(106, 17)
        Me.Label61.TabIndex = 551
        Me.Label61.Text = "Observaciones :"
        '
        'BtnDomicilioF
        '
        Me.BtnDomicilioF.BackColor = System.Drawing.Color.LightGray
        Me.BtnDomicilioF.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnDomicilioF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDomicilioF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDomicilioF.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDomicilioF.ForeColor = System.Drawing.Color.Black
        Me.BtnDomicilioF.Location = New System.Drawing.Point(417, 18)
        Me.BtnDomicilioF.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnDomicilioF.Name = "BtnDomicilioF"
        Me.BtnDomicilioF.Size = New System.Drawing.Size(131, 25)
        Me.BtnDomicilioF.TabIndex = 549
        Me.BtnDomicilioF.Text = "Domicilio..."
        Me.BtnDomicilioF.UseVisualStyleBackColor = False
        '
        'txtOC
        '
        Me.txtOC.BackColor = System.Drawing.Color.White
        Me.txtOC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOC.Location = New System.Drawing.Point(684, 84)
        Me.txtOC.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOC.Name = "txtOC"
        Me.txtOC.ReadOnly = True
        Me.txtOC.Size = New System.Drawing.Size(145, 24)
        Me.txtOC.TabIndex = 548
        Me.txtOC.TabStop = False
        Me.txtOC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(561, 90)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(112, 17)
        Me.Label41.TabIndex = 547
        Me.Label41.Text = "Orden Compra  :"
        '
        'CmbTipoVenta
        '
        Me.CmbTipoVenta.BackColor = System.Drawing.Color.White
        Me.CmbTipoVenta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoVenta.FormattingEnabled = True
        Me.CmbTipoVenta.Items.AddRange(New Object() {"CONTADO", "CREDITO"})
        Me.CmbTipoVenta.Location = New System.Drawing.Point(911, 18)
        Me.CmbTipoVenta.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbTipoVenta.MaxLength = 4
        Me.CmbTipoVenta.Name = "CmbTipoVenta"
        Me.CmbTipoVenta.Size = New System.Drawing.Size(140, 25)
        Me.CmbTipoVenta.TabIndex = 11
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(836, 23)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(67, 17)
        Me.Label31.TabIndex = 495
        Me.Label31.Text = "Tipo Vta :"
        '
        'TxtConcepto
        '
        Me.TxtConcepto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtConcepto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConcepto.Location = New System.Drawing.Point(117, 71)
        Me.TxtConcepto.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtConcepto.MaxLength = 100
        Me.TxtConcepto.Name = "TxtConcepto"
        Me.TxtConcepto.Size = New System.Drawing.Size(432, 24)
        Me.TxtConcepto.TabIndex = 4
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(5, 155)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(100, 17)
        Me.Label39.TabIndex = 546
        Me.Label39.Text = "Vendedor       :"
        '
        'CboVendedor
        '
        Me.CboVendedor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboVendedor.FormattingEnabled = True
        Me.CboVendedor.Items.AddRange(New Object() {"Pesos", "Dolares"})
        Me.CboVendedor.Location = New System.Drawing.Point(117, 150)
        Me.CboVendedor.Margin = New System.Windows.Forms.Padding(4)
        Me.CboVendedor.MaxLength = 4
        Me.CboVendedor.Name = "CboVendedor"
        Me.CboVendedor.Size = New System.Drawing.Size(432, 25)
        Me.CboVendedor.TabIndex = 9
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(561, 153)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(111, 17)
        Me.Label38.TabIndex = 542
        Me.Label38.Text = "Saldo Actual      :"
        '
        'txtSaldoDisponible
        '
        Me.txtSaldoDisponible.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.txtSaldoDisponible.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoDisponible.Location = New System.Drawing.Point(684, 183)
        Me.txtSaldoDisponible.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSaldoDisponible.Name = "txtSaldoDisponible"
        Me.txtSaldoDisponible.ReadOnly = True
        Me.txtSaldoDisponible.Size = New System.Drawing.Size(145, 24)
        Me.txtSaldoDisponible.TabIndex = 541
        Me.txtSaldoDisponible.TabStop = False
        Me.txtSaldoDisponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(7, 128)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(99, 17)
        Me.Label33.TabIndex = 471
        Me.Label33.Text = "Forma  Pago  :"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(840, 119)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(71, 17)
        Me.Label37.TabIndex = 540
        Me.Label37.Text = "Renglones"
        '
        'txtPlazo
        '
        Me.txtPlazo.BackColor = System.Drawing.Color.White
        Me.txtPlazo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlazo.Location = New System.Drawing.Point(911, 84)
        Me.txtPlazo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPlazo.Name = "txtPlazo"
        Me.txtPlazo.Size = New System.Drawing.Size(79, 24)
        Me.txtPlazo.TabIndex = 14
        Me.txtPlazo.TabStop = False
        Me.txtPlazo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(839, 90)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(60, 17)
        Me.Label28.TabIndex = 495
        Me.Label28.Text = "Plazo    :"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(5, 76)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(101, 17)
        Me.Label36.TabIndex = 539
        Me.Label36.Text = "Concepto       :"
        '
        'txtTipoCambio
        '
        Me.txtTipoCambio.BackColor = System.Drawing.Color.White
        Me.txtTipoCambio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoCambio.Location = New System.Drawing.Point(911, 52)
        Me.txtTipoCambio.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTipoCambio.Name = "txtTipoCambio"
        Me.txtTipoCambio.Size = New System.Drawing.Size(79, 24)
        Me.txtTipoCambio.TabIndex = 13
        Me.txtTipoCambio.TabStop = False
        Me.txtTipoCambio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(839, 57)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(60, 17)
        Me.Label30.TabIndex = 537
        Me.Label30.Text = "Tipo C  :"
        '
        'btnCtaBancaria
        '
        Me.btnCtaBancaria.BackColor = System.Drawing.Color.White
        Me.btnCtaBancaria.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnCtaBancaria.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCtaBancaria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtaBancaria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtaBancaria.ForeColor = System.Drawing.Color.Black
        Me.btnCtaBancaria.Image = CType(resources.GetObject("btnCtaBancaria.Image"), System.Drawing.Image)
        Me.btnCtaBancaria.Location = New System.Drawing.Point(515, 122)
        Me.btnCtaBancaria.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCtaBancaria.Name = "btnCtaBancaria"
        Me.btnCtaBancaria.Size = New System.Drawing.Size(33, 28)
        Me.btnCtaBancaria.TabIndex = 8
        Me.btnCtaBancaria.Text = " Articulo (Enter)"
        Me.btnCtaBancaria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCtaBancaria.UseVisualStyleBackColor = False
        '
        'cboSucursal
        '
        Me.cboSucursal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSucursal.FormattingEnabled = True
        Me.cboSucursal.Location = New System.Drawing.Point(684, 18)
        Me.cboSucursal.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSucursal.MaxLength = 4
        Me.cboSucursal.Name = "cboSucursal"
        Me.cboSucursal.Size = New System.Drawing.Size(145, 25)
        Me.cboSucursal.TabIndex = 10
        '
        'txtCtaBancaria
        '
        Me.txtCtaBancaria.BackColor = System.Drawing.Color.Khaki
        Me.txtCtaBancaria.Enabled = False
        Me.txtCtaBancaria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaBancaria.Location = New System.Drawing.Point(399, 123)
        Me.txtCtaBancaria.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCtaBancaria.Name = "txtCtaBancaria"
        Me.txtCtaBancaria.ReadOnly = True
        Me.txtCtaBancaria.Size = New System.Drawing.Size(112, 24)
        Me.txtCtaBancaria.TabIndex = 7
        Me.txtCtaBancaria.TabStop = False
        Me.txtCtaBancaria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(399, 101)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(116, 17)
        Me.Label32.TabIndex = 497
        Me.Label32.Text = "Cuenta Bancaria :"
        '
        'CboFormaPago
        '
        Me.CboFormaPago.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFormaPago.FormattingEnabled = True
        Me.CboFormaPago.Items.AddRange(New Object() {"PAGO EN UNA SOLA EXHIBICIÓN", "PAGO EN PARCIALIDADES"})
        Me.CboFormaPago.Location = New System.Drawing.Point(117, 123)
        Me.CboFormaPago.Margin = New System.Windows.Forms.Padding(4)
        Me.CboFormaPago.MaxLength = 4
        Me.CboFormaPago.Name = "CboFormaPago"
        Me.CboFormaPago.Size = New System.Drawing.Size(279, 25)
        Me.CboFormaPago.TabIndex = 6
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(561, 57)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(109, 17)
        Me.Label29.TabIndex = 536
        Me.Label29.Text = "Moneda            :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(7, 102)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(98, 17)
        Me.Label26.TabIndex = 493
        Me.Label26.Text = "Metodo Pago :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(559, 22)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(112, 17)
        Me.Label27.TabIndex = 534
        Me.Label27.Text = "Sucursal            :"
        '
        'CboMetodoPago
        '
        Me.CboMetodoPago.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMetodoPago.FormattingEnabled = True
        Me.CboMetodoPago.Location = New System.Drawing.Point(117, 97)
        Me.CboMetodoPago.Margin = New System.Windows.Forms.Padding(4)
        Me.CboMetodoPago.MaxLength = 4
        Me.CboMetodoPago.Name = "CboMetodoPago"
        Me.CboMetodoPago.Size = New System.Drawing.Size(279, 25)
        Me.CboMetodoPago.TabIndex = 5
        '
        'TxtLimiteCreditoCliente
        '
        Me.TxtLimiteCreditoCliente.BackColor = System.Drawing.Color.Khaki
        Me.TxtLimiteCreditoCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLimiteCreditoCliente.Location = New System.Drawing.Point(684, 116)
        Me.TxtLimiteCreditoCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLimiteCreditoCliente.Name = "TxtLimiteCreditoCliente"
        Me.TxtLimiteCreditoCliente.ReadOnly = True
        Me.TxtLimiteCreditoCliente.Size = New System.Drawing.Size(145, 24)
        Me.TxtLimiteCreditoCliente.TabIndex = 527
        Me.TxtLimiteCreditoCliente.TabStop = False
        Me.TxtLimiteCreditoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSerie
        '
        Me.txtSerie.BackColor = System.Drawing.Color.DarkOrange
        Me.txtSerie.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSerie.Enabled = False
        Me.txtSerie.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerie.Location = New System.Drawing.Point(1169, 16)
        Me.txtSerie.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.ReadOnly = True
        Me.txtSerie.Size = New System.Drawing.Size(59, 17)
        Me.txtSerie.TabIndex = 533
        Me.txtSerie.TabStop = False
        Me.txtSerie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CboMoneda
        '
        Me.CboMoneda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMoneda.FormattingEnabled = True
        Me.CboMoneda.Items.AddRange(New Object() {"Pesos", "Dolares"})
        Me.CboMoneda.Location = New System.Drawing.Point(684, 52)
        Me.CboMoneda.Margin = New System.Windows.Forms.Padding(4)
        Me.CboMoneda.MaxLength = 4
        Me.CboMoneda.Name = "CboMoneda"
        Me.CboMoneda.Size = New System.Drawing.Size(145, 25)
        Me.CboMoneda.TabIndex = 12
        '
        'txtEstatusCliente
        '
        Me.txtEstatusCliente.BackColor = System.Drawing.Color.White
        Me.txtEstatusCliente.Enabled = False
        Me.txtEstatusCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstatusCliente.Location = New System.Drawing.Point(417, 18)
        Me.txtEstatusCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEstatusCliente.Name = "txtEstatusCliente"
        Me.txtEstatusCliente.ReadOnly = True
        Me.txtEstatusCliente.Size = New System.Drawing.Size(132, 24)
        Me.txtEstatusCliente.TabIndex = 2
        Me.txtEstatusCliente.TabStop = False
        Me.txtEstatusCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEstatusCliente.Visible = False
        '
        'txtFolio
        '
        Me.txtFolio.BackColor = System.Drawing.Color.DarkOrange
        Me.txtFolio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFolio.Enabled = False
        Me.txtFolio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolio.Location = New System.Drawing.Point(1236, 17)
        Me.txtFolio.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFolio.Name = "txtFolio"
        Me.txtFolio.ReadOnly = True
        Me.txtFolio.Size = New System.Drawing.Size(108, 17)
        Me.txtFolio.TabIndex = 531
        Me.txtFolio.TabStop = False
        Me.txtFolio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTipoDocto
        '
        Me.lblTipoDocto.AutoSize = True
        Me.lblTipoDocto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTipoDocto.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTipoDocto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDocto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoDocto.Location = New System.Drawing.Point(1069, 16)
        Me.lblTipoDocto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTipoDocto.Name = "lblTipoDocto"
        Me.lblTipoDocto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTipoDocto.Size = New System.Drawing.Size(79, 17)
        Me.lblTipoDocto.TabIndex = 530
        Me.lblTipoDocto.Text = "Cotizacion"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(559, 188)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(115, 17)
        Me.Label40.TabIndex = 487
        Me.Label40.Text = "Saldo Disponible :"
        '
        'txtMovimiento
        '
        Me.txtMovimiento.BackColor = System.Drawing.Color.White
        Me.txtMovimiento.Enabled = False
        Me.txtMovimiento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovimiento.Location = New System.Drawing.Point(1173, 10)
        Me.txtMovimiento.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMovimiento.Name = "txtMovimiento"
        Me.txtMovimiento.ReadOnly = True
        Me.txtMovimiento.Size = New System.Drawing.Size(156, 24)
        Me.txtMovimiento.TabIndex = 529
        Me.txtMovimiento.TabStop = False
        Me.txtMovimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMovimiento.Visible = False
        '
        'TxtSaldoCliente
        '
        Me.TxtSaldoCliente.BackColor = System.Drawing.Color.Maroon
        Me.TxtSaldoCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaldoCliente.ForeColor = System.Drawing.Color.White
        Me.TxtSaldoCliente.Location = New System.Drawing.Point(684, 148)
        Me.TxtSaldoCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSaldoCliente.Name = "TxtSaldoCliente"
        Me.TxtSaldoCliente.ReadOnly = True
        Me.TxtSaldoCliente.Size = New System.Drawing.Size(145, 24)
        Me.TxtSaldoCliente.TabIndex = 486
        Me.TxtSaldoCliente.TabStop = False
        Me.TxtSaldoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(1109, 80)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(45, 17)
        Me.Label25.TabIndex = 499
        Me.Label25.Text = "Vence"
        '
        'txtFechaVence
        '
        Me.txtFechaVence.BackColor = System.Drawing.Color.White
        Me.txtFechaVence.Enabled = False
        Me.txtFechaVence.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFechaVence.Location = New System.Drawing.Point(1173, 76)
        Me.txtFechaVence.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFechaVence.Name = "txtFechaVence"
        Me.txtFechaVence.ReadOnly = True
        Me.txtFechaVence.Size = New System.Drawing.Size(164, 24)
        Me.txtFechaVence.TabIndex = 498
        Me.txtFechaVence.TabStop = False
        Me.txtFechaVence.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(235, 25)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(42, 17)
        Me.Label21.TabIndex = 480
        Me.Label21.Text = "RFC :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(1043, 193)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(103, 17)
        Me.Label34.TabIndex = 105
        Me.Label34.Text = "$ Importe Total"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(5, 49)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(102, 17)
        Me.Label20.TabIndex = 479
        Me.Label20.Text = "Nombre          :"
        '
        'txtTotImporte
        '
        Me.txtTotImporte.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotImporte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImporte.Location = New System.Drawing.Point(1173, 187)
        Me.txtTotImporte.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTotImporte.Name = "txtTotImporte"
        Me.txtTotImporte.ReadOnly = True
        Me.txtTotImporte.Size = New System.Drawing.Size(161, 24)
        Me.txtTotImporte.TabIndex = 32
        Me.txtTotImporte.TabStop = False
        Me.txtTotImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(1043, 166)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(86, 17)
        Me.Label43.TabIndex = 103
        Me.Label43.Text = "$ Descuento"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(7, 23)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(97, 17)
        Me.Label19.TabIndex = 478
        Me.Label19.Text = "Cliente           :"
        '
        'txtTotDescuentos
        '
        Me.txtTotDescuentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotDescuentos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotDescuentos.Location = New System.Drawing.Point(1173, 161)
        Me.txtTotDescuentos.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTotDescuentos.Name = "txtTotDescuentos"
        Me.txtTotDescuentos.ReadOnly = True
        Me.txtTotDescuentos.Size = New System.Drawing.Size(163, 24)
        Me.txtTotDescuentos.TabIndex = 31
        Me.txtTotDescuentos.TabStop = False
        Me.txtTotDescuentos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtRfcCliente
        '
        Me.TxtRfcCliente.BackColor = System.Drawing.Color.White
        Me.TxtRfcCliente.Enabled = False
        Me.TxtRfcCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRfcCliente.Location = New System.Drawing.Point(283, 18)
        Me.TxtRfcCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRfcCliente.Name = "TxtRfcCliente"
        Me.TxtRfcCliente.ReadOnly = True
        Me.TxtRfcCliente.Size = New System.Drawing.Size(132, 24)
        Me.TxtRfcCliente.TabIndex = 109
        Me.TxtRfcCliente.TabStop = False
        Me.TxtRfcCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(1043, 138)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(39, 17)
        Me.Label44.TabIndex = 101
        Me.Label44.Text = "$ Iva"
        '
        'TxtNombreCliente
        '
        Me.TxtNombreCliente.BackColor = System.Drawing.Color.White
        Me.TxtNombreCliente.Enabled = False
        Me.TxtNombreCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCliente.Location = New System.Drawing.Point(117, 44)
        Me.TxtNombreCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCliente.Name = "TxtNombreCliente"
        Me.TxtNombreCliente.ReadOnly = True
        Me.TxtNombreCliente.Size = New System.Drawing.Size(432, 24)
        Me.TxtNombreCliente.TabIndex = 3
        Me.TxtNombreCliente.TabStop = False
        '
        'TxtTotImpIva
        '
        Me.TxtTotImpIva.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotImpIva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotImpIva.Location = New System.Drawing.Point(1173, 134)
        Me.TxtTotImpIva.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTotImpIva.Name = "TxtTotImpIva"
        Me.TxtTotImpIva.ReadOnly = True
        Me.TxtTotImpIva.Size = New System.Drawing.Size(163, 24)
        Me.TxtTotImpIva.TabIndex = 30
        Me.TxtTotImpIva.TabStop = False
        Me.TxtTotImpIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnBuscarCliente
        '
        Me.BtnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.BtnBuscarCliente.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnBuscarCliente.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBuscarCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBuscarCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscarCliente.ForeColor = System.Drawing.Color.Black
        Me.BtnBuscarCliente.Image = CType(resources.GetObject("BtnBuscarCliente.Image"), System.Drawing.Image)
        Me.BtnBuscarCliente.Location = New System.Drawing.Point(195, 17)
        Me.BtnBuscarCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscarCliente.Name = "BtnBuscarCliente"
        Me.BtnBuscarCliente.Size = New System.Drawing.Size(33, 28)
        Me.BtnBuscarCliente.TabIndex = 1
        Me.BtnBuscarCliente.Text = " Articulo (Enter)"
        Me.BtnBuscarCliente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBuscarCliente.UseVisualStyleBackColor = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(1043, 114)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(71, 17)
        Me.Label45.TabIndex = 99
        Me.Label45.Text = "$ Subtotal"
        '
        'TxtCliente
        '
        Me.TxtCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.Location = New System.Drawing.Point(117, 18)
        Me.TxtCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.Size = New System.Drawing.Size(72, 24)
        Me.TxtCliente.TabIndex = 0
        Me.TxtCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTotSubTotal
        '
        Me.TxtTotSubTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotSubTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotSubTotal.Location = New System.Drawing.Point(1173, 106)
        Me.TxtTotSubTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTotSubTotal.Name = "TxtTotSubTotal"
        Me.TxtTotSubTotal.ReadOnly = True
        Me.TxtTotSubTotal.Size = New System.Drawing.Size(163, 24)
        Me.TxtTotSubTotal.TabIndex = 29
        Me.TxtTotSubTotal.TabStop = False
        Me.TxtTotSubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DpFecha
        '
        Me.DpFecha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(1172, 46)
        Me.DpFecha.Margin = New System.Windows.Forms.Padding(4)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(159, 24)
        Me.DpFecha.TabIndex = 15
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(911, 119)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(59, 17)
        Me.Label46.TabIndex = 97
        Me.Label46.Text = "Articulos"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(1108, 50)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(48, 17)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "Fecha "
        '
        'TxtTotRenglones
        '
        Me.TxtTotRenglones.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotRenglones.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotRenglones.Location = New System.Drawing.Point(843, 148)
        Me.TxtTotRenglones.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTotRenglones.Name = "TxtTotRenglones"
        Me.TxtTotRenglones.ReadOnly = True
        Me.TxtTotRenglones.Size = New System.Drawing.Size(65, 24)
        Me.TxtTotRenglones.TabIndex = 27
        Me.TxtTotRenglones.TabStop = False
        Me.TxtTotRenglones.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTotArticulos
        '
        Me.TxtTotArticulos.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotArticulos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotArticulos.Location = New System.Drawing.Point(911, 148)
        Me.TxtTotArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTotArticulos.Name = "TxtTotArticulos"
        Me.TxtTotArticulos.ReadOnly = True
        Me.TxtTotArticulos.Size = New System.Drawing.Size(79, 24)
        Me.TxtTotArticulos.TabIndex = 28
        Me.TxtTotArticulos.TabStop = False
        Me.TxtTotArticulos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(559, 121)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(116, 17)
        Me.Label23.TabIndex = 528
        Me.Label23.Text = "Limite                 :"
        '
        'frmSelVistafacturaAnt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1357, 662)
        Me.Controls.Add(Me.FrameAcciones)
        Me.Controls.Add(Me.SSTab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmSelVistafactura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Consulta de Documentos de Clientes"
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.SSTab.ResumeLayout(False)
        Me.TabCaptura.ResumeLayout(False)
        Me.gBoxDomicilio.ResumeLayout(False)
        Me.gBoxDomicilio.PerformLayout()
        CType(Me.GridArti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameVenta.ResumeLayout(False)
        Me.FrameVenta.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FrameAcciones As System.Windows.Forms.GroupBox
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents cmdEliminar As System.Windows.Forms.Button
    Private WithEvents cmdConsultar As System.Windows.Forms.Button
    Private WithEvents cmdModificar As System.Windows.Forms.Button
    Private WithEvents cmdNuevo As System.Windows.Forms.Button
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabCaptura As System.Windows.Forms.TabPage
    Friend WithEvents FrameVenta As System.Windows.Forms.GroupBox
    Public WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TxtSaldoCliente As System.Windows.Forms.TextBox
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtRfcCliente As System.Windows.Forms.TextBox
    Friend WithEvents TxtNombreCliente As System.Windows.Forms.TextBox
    Private WithEvents BtnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents TxtCliente As System.Windows.Forms.TextBox
    Friend WithEvents DpFecha As System.Windows.Forms.DateTimePicker
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents CboMetodoPago As System.Windows.Forms.ComboBox
    Friend WithEvents TxtConcepto As System.Windows.Forms.TextBox
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtTotImporte As System.Windows.Forms.TextBox
    Public WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtTotDescuentos As System.Windows.Forms.TextBox
    Public WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TxtTotImpIva As System.Windows.Forms.TextBox
    Public WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TxtTotSubTotal As System.Windows.Forms.TextBox
    Public WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TxtTotArticulos As System.Windows.Forms.TextBox
    Friend WithEvents TxtTotRenglones As System.Windows.Forms.TextBox
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtTipoCambio As System.Windows.Forms.TextBox
    Friend WithEvents CboMoneda As System.Windows.Forms.ComboBox
    Friend WithEvents txtCtaBancaria As System.Windows.Forms.TextBox
    Public WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents CboFormaPago As System.Windows.Forms.ComboBox
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtLimiteCreditoCliente As System.Windows.Forms.TextBox
    Public WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtFechaVence As System.Windows.Forms.TextBox
    Friend WithEvents txtPlazo As System.Windows.Forms.TextBox
    Public WithEvents Label28 As System.Windows.Forms.Label
    Private WithEvents btnCtaBancaria As System.Windows.Forms.Button
    Public WithEvents lblTipoDocto As System.Windows.Forms.Label
    Friend WithEvents txtMovimiento As System.Windows.Forms.TextBox
    Friend WithEvents txtFolio As System.Windows.Forms.TextBox
    Friend WithEvents CmbTipoVenta As System.Windows.Forms.ComboBox
    Friend WithEvents txtEstatusCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtSerie As System.Windows.Forms.TextBox
    Friend WithEvents cboSucursal As System.Windows.Forms.ComboBox
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtSaldoDisponible As System.Windows.Forms.TextBox
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CboVendedor As System.Windows.Forms.ComboBox
    Friend WithEvents Id_GrupoPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtOC As System.Windows.Forms.TextBox
    Public WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GridArti As System.Windows.Forms.DataGridView
    Friend WithEvents ColSobrePedido As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CodigoArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDisponible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnidadVta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrecioVta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents iva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImpIVA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PorcDscto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dscto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents subtotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id_Precio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrecioLista As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id_Empleado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PedidoTaller As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Movimientodet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDivision As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFamilia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPorcSobrePedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColInventariable As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents BtnDomicilioF As System.Windows.Forms.Button
    Friend WithEvents gBoxDomicilio As System.Windows.Forms.GroupBox
    Friend WithEvents txtCiudadCli As System.Windows.Forms.TextBox
    Public WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtColoniaCli As System.Windows.Forms.TextBox
    Public WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtEntreCallesCli As System.Windows.Forms.TextBox
    Friend WithEvents txtDirCli As System.Windows.Forms.TextBox
    Public WithEvents Label53 As System.Windows.Forms.Label
    Private WithEvents btnCancelarDomicilio As System.Windows.Forms.Button
    Friend WithEvents CmbEstadocli As System.Windows.Forms.ComboBox
    Friend WithEvents txtCPCli As System.Windows.Forms.TextBox
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents CmbPaisCli As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumDirCli As System.Windows.Forms.TextBox
    Public WithEvents Label60 As System.Windows.Forms.Label
    Public WithEvents Label54 As System.Windows.Forms.Label
    Private WithEvents btnActualizarDomicilioCliente As System.Windows.Forms.Button
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Public WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TxtRecibeMov As System.Windows.Forms.TextBox
    Friend WithEvents TxtRecibeID As System.Windows.Forms.TextBox
End Class
