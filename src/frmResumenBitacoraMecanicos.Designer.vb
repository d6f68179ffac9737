<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResumenBitacoraMecanicos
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResumenBitacoraMecanicos))
        Me.SSTab = New System.Windows.Forms.TabControl
        Me.TabConsulta = New System.Windows.Forms.TabPage
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.ColPuesto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColLunes = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ColMartes = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ColMiercoles = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ColJueves = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ColViernes = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ColSabado = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ColDomingo = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ColHrsLaboradas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColHrsFact = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ColHrsNoFact = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColEficiencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabGraficaProduccion = New System.Windows.Forms.TabPage
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.FrameAcciones = New System.Windows.Forms.Panel
        Me.CboSemana = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CboMes = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CboEjercicio = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtnReporte = New System.Windows.Forms.Button
        Me.cmdSalir = New System.Windows.Forms.Button
        Me.cmdRefrescar = New System.Windows.Forms.Button
        Me.SSTab.SuspendLayout()
        Me.TabConsulta.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabGraficaProduccion.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameAcciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Controls.Add(Me.TabGraficaProduccion)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(784, 328)
        Me.SSTab.TabIndex = 6
        '
        'TabConsulta
        '
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Location = New System.Drawing.Point(4, 22)
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConsulta.Size = New System.Drawing.Size(776, 302)
        Me.TabConsulta.TabIndex = 0
        Me.TabConsulta.Text = "Consulta de Informacion de Produccion"
        Me.TabConsulta.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColPuesto, Me.ColNombre, Me.ColLunes, Me.ColMartes, Me.ColMiercoles, Me.ColJueves, Me.ColViernes, Me.ColSabado, Me.ColDomingo, Me.ColHrsLaboradas, Me.ColHrsFact, Me.ColHrsNoFact, Me.ColEficiencia})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Grid.Size = New System.Drawing.Size(770, 296)
        Me.Grid.TabIndex = 3
        '
        'ColPuesto
        '
        Me.ColPuesto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPuesto.HeaderText = "Puesto"
        Me.ColPuesto.Name = "ColPuesto"
        Me.ColPuesto.ReadOnly = True
        Me.ColPuesto.Width = 65
        '
        'ColNombre
        '
        Me.ColNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNombre.HeaderText = "Nombre"
        Me.ColNombre.Name = "ColNombre"
        Me.ColNombre.ReadOnly = True
        Me.ColNombre.Width = 69
        '
        'ColLunes
        '
        Me.ColLunes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColLunes.HeaderText = "Lunes"
        Me.ColLunes.Name = "ColLunes"
        Me.ColLunes.ReadOnly = True
        Me.ColLunes.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColLunes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColLunes.Width = 61
        '
        'ColMartes
        '
        Me.ColMartes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMartes.HeaderText = "Martes"
        Me.ColMartes.Name = "ColMartes"
        Me.ColMartes.ReadOnly = True
        Me.ColMartes.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColMartes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColMartes.Width = 64
        '
        'ColMiercoles
        '
        Me.ColMiercoles.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMiercoles.HeaderText = "Miercoles"
        Me.ColMiercoles.Name = "ColMiercoles"
        Me.ColMiercoles.ReadOnly = True
        Me.ColMiercoles.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColMiercoles.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColMiercoles.Width = 77
        '
        'ColJueves
        '
        Me.ColJueves.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColJueves.HeaderText = "Jueves"
        Me.ColJueves.Name = "ColJueves"
        Me.ColJueves.ReadOnly = True
        Me.ColJueves.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColJueves.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColJueves.Width = 66
        '
        'ColViernes
        '
        Me.ColViernes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColViernes.HeaderText = "Viernes"
        Me.ColViernes.Name = "ColViernes"
        Me.ColViernes.ReadOnly = True
        Me.ColViernes.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColViernes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColViernes.Width = 67
        '
        'ColSabado
        '
        Me.ColSabado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSabado.HeaderText = "Sabado"
        Me.ColSabado.Name = "ColSabado"
        Me.ColSabado.ReadOnly = True
        Me.ColSabado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSabado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColSabado.Width = 69
        '
        'ColDomingo
        '
        Me.ColDomingo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDomingo.HeaderText = "Domingo"
        Me.ColDomingo.Name = "ColDomingo"
        Me.ColDomingo.ReadOnly = True
        Me.ColDomingo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDomingo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColDomingo.Width = 74
        '
        'ColHrsLaboradas
        '
        Me.ColHrsLaboradas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHrsLaboradas.HeaderText = "Horas Laboradas"
        Me.ColHrsLaboradas.Name = "ColHrsLaboradas"
        Me.ColHrsLaboradas.ReadOnly = True
        Me.ColHrsLaboradas.Width = 104
        '
        'ColHrsFact
        '
        Me.ColHrsFact.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHrsFact.HeaderText = "Horas Facturadas"
        Me.ColHrsFact.Name = "ColHrsFact"
        Me.ColHrsFact.ReadOnly = True
        Me.ColHrsFact.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColHrsFact.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColHrsFact.Width = 106
        '
        'ColHrsNoFact
        '
        Me.ColHrsNoFact.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHrsNoFact.HeaderText = "Horas NO Facturadas"
        Me.ColHrsNoFact.Name = "ColHrsNoFact"
        Me.ColHrsNoFact.ReadOnly = True
        Me.ColHrsNoFact.Width = 123
        '
        'ColEficiencia
        '
        Me.ColEficiencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColEficiencia.HeaderText = "Eficiencia"
        Me.ColEficiencia.Name = "ColEficiencia"
        Me.ColEficiencia.ReadOnly = True
        Me.ColEficiencia.Width = 78
        '
        'TabGraficaProduccion
        '
        Me.TabGraficaProduccion.Controls.Add(Me.Chart1)
        Me.TabGraficaProduccion.Location = New System.Drawing.Point(4, 22)
        Me.TabGraficaProduccion.Name = "TabGraficaProduccion"
        Me.TabGraficaProduccion.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGraficaProduccion.Size = New System.Drawing.Size(776, 302)
        Me.TabGraficaProduccion.TabIndex = 1
        Me.TabGraficaProduccion.Text = "Grafica de Produccion Mensual de Leche"
        Me.TabGraficaProduccion.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Chart1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.DiagonalLeft
        ChartArea1.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.All
        ChartArea1.AxisY2.TitleAlignment = System.Drawing.StringAlignment.Far
        ChartArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChartArea1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.HorizontalCenter
        ChartArea1.BackSecondaryColor = System.Drawing.Color.White
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.Name = "ChartArea1"
        ChartArea1.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Pastel
        Me.Chart1.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Red}
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.LabelAngle = 90
        Series1.MarkerSize = 1
        Series1.Name = "Series1"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series2.Name = "Series2"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(770, 296)
        Me.Chart1.TabIndex = 2
        Me.Chart1.Text = "Grafica de Produccion"
        Title1.Name = "Grafica Mensual de Produccion de Leche"
        Me.Chart1.Titles.Add(Title1)
        '
        'FrameAcciones
        '
        Me.FrameAcciones.Controls.Add(Me.CboSemana)
        Me.FrameAcciones.Controls.Add(Me.Label2)
        Me.FrameAcciones.Controls.Add(Me.CboMes)
        Me.FrameAcciones.Controls.Add(Me.Label1)
        Me.FrameAcciones.Controls.Add(Me.CboEjercicio)
        Me.FrameAcciones.Controls.Add(Me.Label4)
        Me.FrameAcciones.Controls.Add(Me.BtnReporte)
        Me.FrameAcciones.Controls.Add(Me.cmdSalir)
        Me.FrameAcciones.Controls.Add(Me.cmdRefrescar)
        Me.FrameAcciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameAcciones.Location = New System.Drawing.Point(0, 335)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(784, 57)
        Me.FrameAcciones.TabIndex = 5
        '
        'CboSemana
        '
        Me.CboSemana.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboSemana.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.CboSemana.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSemana.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CboSemana.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSemana.ForeColor = System.Drawing.Color.Black
        Me.CboSemana.FormattingEnabled = True
        Me.CboSemana.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.CboSemana.Location = New System.Drawing.Point(391, 7)
        Me.CboSemana.Name = "CboSemana"
        Me.CboSemana.Size = New System.Drawing.Size(75, 22)
        Me.CboSemana.TabIndex = 236
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(330, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 235
        Me.Label2.Text = "Semana  :"
        '
        'CboMes
        '
        Me.CboMes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMes.FormattingEnabled = True
        Me.CboMes.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.CboMes.Location = New System.Drawing.Point(221, 7)
        Me.CboMes.Name = "CboMes"
        Me.CboMes.Size = New System.Drawing.Size(100, 21)
        Me.CboMes.TabIndex = 234
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(181, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 233
        Me.Label1.Text = "Mes  :"
        '
        'CboEjercicio
        '
        Me.CboEjercicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEjercicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEjercicio.FormattingEnabled = True
        Me.CboEjercicio.Location = New System.Drawing.Point(72, 7)
        Me.CboEjercicio.Name = "CboEjercicio"
        Me.CboEjercicio.Size = New System.Drawing.Size(100, 21)
        Me.CboEjercicio.TabIndex = 231
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 232
        Me.Label4.Text = "Ejercicio  :"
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
        Me.BtnReporte.Location = New System.Drawing.Point(606, 7)
        Me.BtnReporte.Name = "BtnReporte"
        Me.BtnReporte.Size = New System.Drawing.Size(85, 45)
        Me.BtnReporte.TabIndex = 36
        Me.BtnReporte.Text = "&Reporte "
        Me.BtnReporte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnReporte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnReporte.UseVisualStyleBackColor = False
        '
        'cmdSalir
        '
        Me.cmdSalir.BackColor = System.Drawing.Color.White
        Me.cmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalir.ForeColor = System.Drawing.Color.Black
        Me.cmdSalir.Image = CType(resources.GetObject("cmdSalir.Image"), System.Drawing.Image)
        Me.cmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalir.Location = New System.Drawing.Point(693, 7)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(85, 45)
        Me.cmdSalir.TabIndex = 37
        Me.cmdSalir.Text = "Salir"
        Me.cmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSalir.UseVisualStyleBackColor = False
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
        Me.cmdRefrescar.Location = New System.Drawing.Point(519, 7)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(85, 45)
        Me.cmdRefrescar.TabIndex = 32
        Me.cmdRefrescar.Text = "&Refrescar"
        Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefrescar.UseVisualStyleBackColor = False
        '
        'frmResumenBitacoraMecanicos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 392)
        Me.Controls.Add(Me.SSTab)
        Me.Controls.Add(Me.FrameAcciones)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmResumenBitacoraMecanicos"
        Me.Text = "Resumen Semanal de Bitacora de Mecanicos"
        Me.SSTab.ResumeLayout(False)
        Me.TabConsulta.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabGraficaProduccion.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabConsulta As System.Windows.Forms.TabPage
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents TabGraficaProduccion As System.Windows.Forms.TabPage
    Friend WithEvents FrameAcciones As System.Windows.Forms.Panel
    Friend WithEvents CboMes As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboEjercicio As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents BtnReporte As System.Windows.Forms.Button
    Private WithEvents cmdSalir As System.Windows.Forms.Button
    Private WithEvents cmdRefrescar As System.Windows.Forms.Button
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CboSemana As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColPuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColLunes As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColMartes As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColMiercoles As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColJueves As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColViernes As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColSabado As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColDomingo As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColHrsLaboradas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHrsFact As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColHrsNoFact As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEficiencia As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
