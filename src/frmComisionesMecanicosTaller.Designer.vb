<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComisionesMecanicosTaller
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComisionesMecanicosTaller))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabConsulta = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.cmdSalir = New System.Windows.Forms.Button()
        Me.txtComision = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTotalMO = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboMoneda = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.DpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmdBuscaEmpleadoFiltro = New System.Windows.Forms.Button()
        Me.txtEmpleadoFiltro = New System.Windows.Forms.TextBox()
        Me.txtId_EmpleadoFiltro = New System.Windows.Forms.TextBox()
        Me.BtnReporte = New System.Windows.Forms.Button()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.ColTipoServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCaso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_MO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColArticuloMO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHorasReales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHorasFacturables = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecioMOServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImporteMOServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotalMOServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFacturas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColClasificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFacturaActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFacturaAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHorasFacturadas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecioUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImporteMOFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotalMOFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColComision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SSTab.SuspendLayout()
        Me.TabConsulta.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(847, 432)
        Me.SSTab.TabIndex = 45
        '
        'TabConsulta
        '
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Controls.Add(Me.FrameConsultas)
        Me.TabConsulta.Location = New System.Drawing.Point(4, 22)
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConsulta.Size = New System.Drawing.Size(839, 406)
        Me.TabConsulta.TabIndex = 0
        Me.TabConsulta.Text = "Consulta de Comsiones"
        Me.TabConsulta.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColTipoServicio, Me.ColCaso, Me.ColMovimiento, Me.ColId_MO, Me.ColFecha, Me.ColArticuloMO, Me.ColDescripcion, Me.ColHorasReales, Me.ColHorasFacturables, Me.ColPrecioMOServicio, Me.ColImporteMOServicio, Me.ColTotalMOServicio, Me.ColFacturas, Me.ColClasificacion, Me.ColTipo, Me.ColFacturaActual, Me.ColFacturaAnterior, Me.ColHorasFacturadas, Me.ColPrecioUnitario, Me.ColImporteMOFactura, Me.ColTotalMOFactura, Me.ColComision})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grid.Size = New System.Drawing.Size(833, 310)
        Me.Grid.TabIndex = 76
        '
        'FrameConsultas
        '
        Me.FrameConsultas.BackColor = System.Drawing.Color.White
        Me.FrameConsultas.Controls.Add(Me.cmdSalir)
        Me.FrameConsultas.Controls.Add(Me.txtComision)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.txtTotalMO)
        Me.FrameConsultas.Controls.Add(Me.Label3)
        Me.FrameConsultas.Controls.Add(Me.CboMoneda)
        Me.FrameConsultas.Controls.Add(Me.Label27)
        Me.FrameConsultas.Controls.Add(Me.Label15)
        Me.FrameConsultas.Controls.Add(Me.Label26)
        Me.FrameConsultas.Controls.Add(Me.DpFechaFin)
        Me.FrameConsultas.Controls.Add(Me.DpFechaIni)
        Me.FrameConsultas.Controls.Add(Me.Label10)
        Me.FrameConsultas.Controls.Add(Me.cmdBuscaEmpleadoFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtEmpleadoFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtId_EmpleadoFiltro)
        Me.FrameConsultas.Controls.Add(Me.BtnReporte)
        Me.FrameConsultas.Controls.Add(Me.cmdRefrescar)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameConsultas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 318)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Padding = New System.Windows.Forms.Padding(0)
        Me.FrameConsultas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameConsultas.Size = New System.Drawing.Size(833, 85)
        Me.FrameConsultas.TabIndex = 75
        Me.FrameConsultas.TabStop = False
        '
        'cmdSalir
        '
        Me.cmdSalir.BackColor = System.Drawing.Color.White
        Me.cmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalir.Image = CType(resources.GetObject("cmdSalir.Image"), System.Drawing.Image)
        Me.cmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalir.Location = New System.Drawing.Point(749, 41)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(80, 40)
        Me.cmdSalir.TabIndex = 539
        Me.cmdSalir.Text = "Salir"
        Me.cmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSalir.UseVisualStyleBackColor = False
        '
        'txtComision
        '
        Me.txtComision.BackColor = System.Drawing.Color.MediumTurquoise
        Me.txtComision.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComision.ForeColor = System.Drawing.Color.Black
        Me.txtComision.Location = New System.Drawing.Point(657, 19)
        Me.txtComision.MaxLength = 6
        Me.txtComision.Name = "txtComision"
        Me.txtComision.Size = New System.Drawing.Size(88, 21)
        Me.txtComision.TabIndex = 536
        Me.txtComision.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(678, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 535
        Me.Label4.Text = "$ Comision"
        '
        'txtTotalMO
        '
        Me.txtTotalMO.BackColor = System.Drawing.Color.MediumTurquoise
        Me.txtTotalMO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalMO.ForeColor = System.Drawing.Color.Black
        Me.txtTotalMO.Location = New System.Drawing.Point(570, 20)
        Me.txtTotalMO.MaxLength = 6
        Me.txtTotalMO.Name = "txtTotalMO"
        Me.txtTotalMO.Size = New System.Drawing.Size(88, 21)
        Me.txtTotalMO.TabIndex = 534
        Me.txtTotalMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(592, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 533
        Me.Label3.Text = "$ MO"
        '
        'CboMoneda
        '
        Me.CboMoneda.BackColor = System.Drawing.Color.Khaki
        Me.CboMoneda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CboMoneda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMoneda.FormattingEnabled = True
        Me.CboMoneda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CboMoneda.Items.AddRange(New Object() {"Pesos", "Dolares"})
        Me.CboMoneda.Location = New System.Drawing.Point(198, 22)
        Me.CboMoneda.MaxLength = 20
        Me.CboMoneda.Name = "CboMoneda"
        Me.CboMoneda.Size = New System.Drawing.Size(92, 21)
        Me.CboMoneda.TabIndex = 528
        Me.CboMoneda.Text = "Pesos"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(225, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 527
        Me.Label27.Text = "Moneda"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(111, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(81, 13)
        Me.Label15.TabIndex = 457
        Me.Label15.Text = "Fecha Fin        :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(3, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(79, 13)
        Me.Label26.TabIndex = 456
        Me.Label26.Text = "Fecha Ini        :"
        '
        'DpFechaFin
        '
        Me.DpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaFin.Location = New System.Drawing.Point(99, 22)
        Me.DpFechaFin.Name = "DpFechaFin"
        Me.DpFechaFin.Size = New System.Drawing.Size(95, 21)
        Me.DpFechaFin.TabIndex = 455
        '
        'DpFechaIni
        '
        Me.DpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaIni.Location = New System.Drawing.Point(3, 22)
        Me.DpFechaIni.Name = "DpFechaIni"
        Me.DpFechaIni.Size = New System.Drawing.Size(95, 21)
        Me.DpFechaIni.TabIndex = 454
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 262
        Me.Label10.Text = "Empleado       :"
        '
        'cmdBuscaEmpleadoFiltro
        '
        Me.cmdBuscaEmpleadoFiltro.Image = CType(resources.GetObject("cmdBuscaEmpleadoFiltro.Image"), System.Drawing.Image)
        Me.cmdBuscaEmpleadoFiltro.Location = New System.Drawing.Point(63, 60)
        Me.cmdBuscaEmpleadoFiltro.Name = "cmdBuscaEmpleadoFiltro"
        Me.cmdBuscaEmpleadoFiltro.Size = New System.Drawing.Size(21, 23)
        Me.cmdBuscaEmpleadoFiltro.TabIndex = 260
        Me.cmdBuscaEmpleadoFiltro.UseVisualStyleBackColor = True
        '
        'txtEmpleadoFiltro
        '
        Me.txtEmpleadoFiltro.BackColor = System.Drawing.Color.White
        Me.txtEmpleadoFiltro.Enabled = False
        Me.txtEmpleadoFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpleadoFiltro.Location = New System.Drawing.Point(87, 61)
        Me.txtEmpleadoFiltro.Name = "txtEmpleadoFiltro"
        Me.txtEmpleadoFiltro.Size = New System.Drawing.Size(275, 21)
        Me.txtEmpleadoFiltro.TabIndex = 261
        '
        'txtId_EmpleadoFiltro
        '
        Me.txtId_EmpleadoFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtId_EmpleadoFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_EmpleadoFiltro.Location = New System.Drawing.Point(6, 61)
        Me.txtId_EmpleadoFiltro.MaxLength = 6
        Me.txtId_EmpleadoFiltro.Name = "txtId_EmpleadoFiltro"
        Me.txtId_EmpleadoFiltro.Size = New System.Drawing.Size(55, 21)
        Me.txtId_EmpleadoFiltro.TabIndex = 259
        Me.txtId_EmpleadoFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnReporte
        '
        Me.BtnReporte.BackColor = System.Drawing.Color.White
        Me.BtnReporte.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnReporte.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnReporte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnReporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReporte.Image = CType(resources.GetObject("BtnReporte.Image"), System.Drawing.Image)
        Me.BtnReporte.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnReporte.Location = New System.Drawing.Point(658, 41)
        Me.BtnReporte.Name = "BtnReporte"
        Me.BtnReporte.Size = New System.Drawing.Size(85, 40)
        Me.BtnReporte.TabIndex = 5
        Me.BtnReporte.Text = "&Reporte"
        Me.BtnReporte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnReporte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnReporte.UseVisualStyleBackColor = False
        '
        'cmdRefrescar
        '
        Me.cmdRefrescar.BackColor = System.Drawing.Color.White
        Me.cmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefrescar.Image = CType(resources.GetObject("cmdRefrescar.Image"), System.Drawing.Image)
        Me.cmdRefrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRefrescar.Location = New System.Drawing.Point(567, 41)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(85, 40)
        Me.cmdRefrescar.TabIndex = 4
        Me.cmdRefrescar.Text = "&Refrescar"
        Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefrescar.UseVisualStyleBackColor = False
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(265, -3)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(565, 10)
        Me.Barra.TabIndex = 65
        '
        'ColTipoServicio
        '
        Me.ColTipoServicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTipoServicio.Frozen = True
        Me.ColTipoServicio.HeaderText = "Tipo Servicio"
        Me.ColTipoServicio.Name = "ColTipoServicio"
        Me.ColTipoServicio.Width = 94
        '
        'ColCaso
        '
        Me.ColCaso.Frozen = True
        Me.ColCaso.HeaderText = "Caso"
        Me.ColCaso.Name = "ColCaso"
        '
        'ColMovimiento
        '
        Me.ColMovimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMovimiento.Frozen = True
        Me.ColMovimiento.HeaderText = "Movimiento"
        Me.ColMovimiento.Name = "ColMovimiento"
        Me.ColMovimiento.Width = 86
        '
        'ColId_MO
        '
        Me.ColId_MO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_MO.Frozen = True
        Me.ColId_MO.HeaderText = "Id_MO"
        Me.ColId_MO.Name = "ColId_MO"
        Me.ColId_MO.Width = 64
        '
        'ColFecha
        '
        Me.ColFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.ColFecha.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColFecha.Frozen = True
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 62
        '
        'ColArticuloMO
        '
        Me.ColArticuloMO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.ColArticuloMO.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColArticuloMO.HeaderText = "Articulo"
        Me.ColArticuloMO.Name = "ColArticuloMO"
        Me.ColArticuloMO.Width = 67
        '
        'ColDescripcion
        '
        Me.ColDescripcion.HeaderText = "Descripcion"
        Me.ColDescripcion.Name = "ColDescripcion"
        Me.ColDescripcion.Width = 350
        '
        'ColHorasReales
        '
        Me.ColHorasReales.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHorasReales.HeaderText = "Horas Reales"
        Me.ColHorasReales.Name = "ColHorasReales"
        Me.ColHorasReales.Width = 96
        '
        'ColHorasFacturables
        '
        Me.ColHorasFacturables.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHorasFacturables.HeaderText = "Horas Facturables"
        Me.ColHorasFacturables.Name = "ColHorasFacturables"
        Me.ColHorasFacturables.Width = 108
        '
        'ColPrecioMOServicio
        '
        Me.ColPrecioMOServicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPrecioMOServicio.HeaderText = "Precio MO Servicio"
        Me.ColPrecioMOServicio.Name = "ColPrecioMOServicio"
        Me.ColPrecioMOServicio.Width = 113
        '
        'ColImporteMOServicio
        '
        Me.ColImporteMOServicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColImporteMOServicio.HeaderText = "Importe MO Servicio"
        Me.ColImporteMOServicio.Name = "ColImporteMOServicio"
        Me.ColImporteMOServicio.Width = 117
        '
        'ColTotalMOServicio
        '
        Me.ColTotalMOServicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTotalMOServicio.HeaderText = "Total MO Servicio"
        Me.ColTotalMOServicio.Name = "ColTotalMOServicio"
        Me.ColTotalMOServicio.Width = 107
        '
        'ColFacturas
        '
        Me.ColFacturas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFacturas.HeaderText = "Facturas"
        Me.ColFacturas.Name = "ColFacturas"
        Me.ColFacturas.Width = 73
        '
        'ColClasificacion
        '
        Me.ColClasificacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColClasificacion.HeaderText = "Clasificacion"
        Me.ColClasificacion.Name = "ColClasificacion"
        Me.ColClasificacion.Width = 91
        '
        'ColTipo
        '
        Me.ColTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTipo.HeaderText = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.Width = 53
        '
        'ColFacturaActual
        '
        Me.ColFacturaActual.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFacturaActual.HeaderText = "Factura Actual"
        Me.ColFacturaActual.Name = "ColFacturaActual"
        Me.ColFacturaActual.Width = 93
        '
        'ColFacturaAnterior
        '
        Me.ColFacturaAnterior.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFacturaAnterior.HeaderText = "Factura Anterior"
        Me.ColFacturaAnterior.Name = "ColFacturaAnterior"
        Me.ColFacturaAnterior.Width = 98
        '
        'ColHorasFacturadas
        '
        Me.ColHorasFacturadas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHorasFacturadas.HeaderText = "Horas Facturadas"
        Me.ColHorasFacturadas.Name = "ColHorasFacturadas"
        Me.ColHorasFacturadas.Width = 106
        '
        'ColPrecioUnitario
        '
        Me.ColPrecioUnitario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPrecioUnitario.HeaderText = "Precio Unitario"
        Me.ColPrecioUnitario.Name = "ColPrecioUnitario"
        Me.ColPrecioUnitario.Width = 93
        '
        'ColImporteMOFactura
        '
        Me.ColImporteMOFactura.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColImporteMOFactura.HeaderText = "Importe MO Factura"
        Me.ColImporteMOFactura.Name = "ColImporteMOFactura"
        Me.ColImporteMOFactura.Width = 115
        '
        'ColTotalMOFactura
        '
        Me.ColTotalMOFactura.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTotalMOFactura.HeaderText = "Total MO Factura"
        Me.ColTotalMOFactura.Name = "ColTotalMOFactura"
        Me.ColTotalMOFactura.Width = 105
        '
        'ColComision
        '
        Me.ColComision.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColComision.HeaderText = "Comision"
        Me.ColComision.Name = "ColComision"
        Me.ColComision.Width = 74
        '
        'frmComisiones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(847, 432)
        Me.Controls.Add(Me.SSTab)
        Me.Name = "frmComisiones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Catalogo de Empleados"
        Me.SSTab.ResumeLayout(False)
        Me.TabConsulta.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabConsulta As System.Windows.Forms.TabPage
    Public WithEvents FrameConsultas As System.Windows.Forms.GroupBox
    Private WithEvents BtnReporte As System.Windows.Forms.Button
    Private WithEvents cmdRefrescar As System.Windows.Forms.Button
    Public WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdBuscaEmpleadoFiltro As System.Windows.Forms.Button
    Friend WithEvents txtEmpleadoFiltro As System.Windows.Forms.TextBox
    Friend WithEvents txtId_EmpleadoFiltro As System.Windows.Forms.TextBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents DpFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DpFechaIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents CboMoneda As System.Windows.Forms.ComboBox
    Public WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtComision As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTotalMO As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents cmdSalir As System.Windows.Forms.Button
    Friend WithEvents ColTipoServicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCaso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMovimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId_MO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArticuloMO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHorasReales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHorasFacturables As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecioMOServicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColImporteMOServicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTotalMOServicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFacturas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColClasificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFacturaActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFacturaAnterior As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHorasFacturadas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecioUnitario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColImporteMOFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTotalMOFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColComision As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
