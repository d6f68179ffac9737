<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAltaFoliosCheckList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAltaFoliosCheckList))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtRangoFolio1 = New System.Windows.Forms.TextBox()
        Me.TxtRangoFolio2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GbRangoFolios = New System.Windows.Forms.GroupBox()
        Me.txtSerie = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.TxtRangoSelect1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtRangoSelect2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmdImprimir = New System.Windows.Forms.Button()
        Me.ChkPorRango = New System.Windows.Forms.CheckBox()
        Me.cmdAgregar = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CboResponsable = New System.Windows.Forms.ComboBox()
        Me.txtSerieConsulta = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColResponsable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FOLIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUsado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColOperacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FUM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID_usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GbRangoFolios.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(80, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(265, 167)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 8
        '
        'TxtRangoFolio1
        '
        Me.TxtRangoFolio1.Location = New System.Drawing.Point(145, 10)
        Me.TxtRangoFolio1.MaxLength = 4
        Me.TxtRangoFolio1.Name = "TxtRangoFolio1"
        Me.TxtRangoFolio1.Size = New System.Drawing.Size(76, 20)
        Me.TxtRangoFolio1.TabIndex = 7
        '
        'TxtRangoFolio2
        '
        Me.TxtRangoFolio2.Location = New System.Drawing.Point(246, 10)
        Me.TxtRangoFolio2.MaxLength = 4
        Me.TxtRangoFolio2.Name = "TxtRangoFolio2"
        Me.TxtRangoFolio2.Size = New System.Drawing.Size(76, 20)
        Me.TxtRangoFolio2.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(227, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "al"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(118, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "De"
        '
        'GbRangoFolios
        '
        Me.GbRangoFolios.Controls.Add(Me.txtSerie)
        Me.GbRangoFolios.Controls.Add(Me.Label7)
        Me.GbRangoFolios.Controls.Add(Me.TxtRangoFolio1)
        Me.GbRangoFolios.Controls.Add(Me.Label4)
        Me.GbRangoFolios.Controls.Add(Me.TxtRangoFolio2)
        Me.GbRangoFolios.Controls.Add(Me.Label3)
        Me.GbRangoFolios.Location = New System.Drawing.Point(424, 2)
        Me.GbRangoFolios.Name = "GbRangoFolios"
        Me.GbRangoFolios.Size = New System.Drawing.Size(330, 34)
        Me.GbRangoFolios.TabIndex = 14
        Me.GbRangoFolios.TabStop = False
        '
        'txtSerie
        '
        Me.txtSerie.Location = New System.Drawing.Point(36, 10)
        Me.txtSerie.MaxLength = 3
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(76, 20)
        Me.txtSerie.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Serie"
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.BackColor = System.Drawing.Color.White
        Me.CmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRefrescar.Image = CType(resources.GetObject("CmdRefrescar.Image"), System.Drawing.Image)
        Me.CmdRefrescar.Location = New System.Drawing.Point(428, 32)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(90, 45)
        Me.CmdRefrescar.TabIndex = 19
        Me.CmdRefrescar.Text = "Refrescar"
        Me.CmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdRefrescar.UseVisualStyleBackColor = False
        '
        'TxtRangoSelect1
        '
        Me.TxtRangoSelect1.Location = New System.Drawing.Point(167, 48)
        Me.TxtRangoSelect1.MaxLength = 3
        Me.TxtRangoSelect1.Name = "TxtRangoSelect1"
        Me.TxtRangoSelect1.Size = New System.Drawing.Size(76, 20)
        Me.TxtRangoSelect1.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(140, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "De"
        '
        'TxtRangoSelect2
        '
        Me.TxtRangoSelect2.Location = New System.Drawing.Point(268, 48)
        Me.TxtRangoSelect2.MaxLength = 3
        Me.TxtRangoSelect2.Name = "TxtRangoSelect2"
        Me.TxtRangoSelect2.Size = New System.Drawing.Size(76, 20)
        Me.TxtRangoSelect2.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(249, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Al"
        '
        'CmdImprimir
        '
        Me.CmdImprimir.BackColor = System.Drawing.Color.White
        Me.CmdImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdImprimir.Image = CType(resources.GetObject("CmdImprimir.Image"), System.Drawing.Image)
        Me.CmdImprimir.Location = New System.Drawing.Point(524, 32)
        Me.CmdImprimir.Name = "CmdImprimir"
        Me.CmdImprimir.Size = New System.Drawing.Size(90, 45)
        Me.CmdImprimir.TabIndex = 24
        Me.CmdImprimir.Text = "Imprimir"
        Me.CmdImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdImprimir.UseVisualStyleBackColor = False
        '
        'ChkPorRango
        '
        Me.ChkPorRango.AutoSize = True
        Me.ChkPorRango.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPorRango.Location = New System.Drawing.Point(143, 25)
        Me.ChkPorRango.Name = "ChkPorRango"
        Me.ChkPorRango.Size = New System.Drawing.Size(219, 17)
        Me.ChkPorRango.TabIndex = 25
        Me.ChkPorRango.Text = "Ver Por Rangos                          "
        Me.ChkPorRango.UseVisualStyleBackColor = True
        '
        'cmdAgregar
        '
        Me.cmdAgregar.BackColor = System.Drawing.Color.White
        Me.cmdAgregar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAgregar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAgregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAgregar.ForeColor = System.Drawing.Color.Black
        Me.cmdAgregar.Image = CType(resources.GetObject("cmdAgregar.Image"), System.Drawing.Image)
        Me.cmdAgregar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAgregar.Location = New System.Drawing.Point(567, 42)
        Me.cmdAgregar.Name = "cmdAgregar"
        Me.cmdAgregar.Size = New System.Drawing.Size(90, 32)
        Me.cmdAgregar.TabIndex = 556
        Me.cmdAgregar.Text = "&Agregar"
        Me.cmdAgregar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAgregar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAgregar.UseVisualStyleBackColor = False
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
        Me.CmdSalir.Location = New System.Drawing.Point(657, 32)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(90, 45)
        Me.CmdSalir.TabIndex = 557
        Me.CmdSalir.Text = "Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'cmdEliminar
        '
        Me.cmdEliminar.BackColor = System.Drawing.Color.White
        Me.cmdEliminar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdEliminar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEliminar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEliminar.ForeColor = System.Drawing.Color.Black
        Me.cmdEliminar.Image = CType(resources.GetObject("cmdEliminar.Image"), System.Drawing.Image)
        Me.cmdEliminar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEliminar.Location = New System.Drawing.Point(663, 42)
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.Size = New System.Drawing.Size(95, 32)
        Me.cmdEliminar.TabIndex = 558
        Me.cmdEliminar.Text = "&Eliminar"
        Me.cmdEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdEliminar.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(5, 12)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(78, 13)
        Me.Label32.TabIndex = 560
        Me.Label32.Text = "Responsable  :"
        '
        'CboResponsable
        '
        Me.CboResponsable.BackColor = System.Drawing.Color.White
        Me.CboResponsable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboResponsable.FormattingEnabled = True
        Me.CboResponsable.Location = New System.Drawing.Point(83, 9)
        Me.CboResponsable.Name = "CboResponsable"
        Me.CboResponsable.Size = New System.Drawing.Size(335, 21)
        Me.CboResponsable.TabIndex = 559
        '
        'txtSerieConsulta
        '
        Me.txtSerieConsulta.Location = New System.Drawing.Point(44, 48)
        Me.txtSerieConsulta.MaxLength = 3
        Me.txtSerieConsulta.Name = "txtSerieConsulta"
        Me.txtSerieConsulta.Size = New System.Drawing.Size(76, 20)
        Me.txtSerieConsulta.TabIndex = 561
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 562
        Me.Label8.Text = "Serie"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.CmdRefrescar)
        Me.GroupBox1.Controls.Add(Me.txtSerieConsulta)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TxtRangoSelect2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtRangoSelect1)
        Me.GroupBox1.Controls.Add(Me.CmdImprimir)
        Me.GroupBox1.Controls.Add(Me.CmdSalir)
        Me.GroupBox1.Controls.Add(Me.ChkPorRango)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 362)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(764, 89)
        Me.GroupBox1.TabIndex = 563
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.OldLace
        Me.GroupBox2.Controls.Add(Me.GbRangoFolios)
        Me.GroupBox2.Controls.Add(Me.cmdAgregar)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.cmdEliminar)
        Me.GroupBox2.Controls.Add(Me.CboResponsable)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(764, 80)
        Me.GroupBox2.TabIndex = 564
        Me.GroupBox2.TabStop = False
        '
        'Grid
        '
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColResponsable, Me.ColSerie, Me.FOLIO, Me.ColUsado, Me.ColOperacion, Me.ColMovimiento, Me.FUM, Me.ID_usuario})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Grid.Location = New System.Drawing.Point(0, 86)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(764, 276)
        Me.Grid.TabIndex = 565
        '
        'ColResponsable
        '
        Me.ColResponsable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColResponsable.HeaderText = "Responsable"
        Me.ColResponsable.Name = "ColResponsable"
        Me.ColResponsable.Width = 94
        '
        'ColSerie
        '
        Me.ColSerie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerie.HeaderText = "Serie"
        Me.ColSerie.Name = "ColSerie"
        Me.ColSerie.Width = 56
        '
        'FOLIO
        '
        Me.FOLIO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FOLIO.HeaderText = "Folio"
        Me.FOLIO.Name = "FOLIO"
        Me.FOLIO.Width = 54
        '
        'ColUsado
        '
        Me.ColUsado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColUsado.HeaderText = "Usado"
        Me.ColUsado.Name = "ColUsado"
        Me.ColUsado.Width = 44
        '
        'ColOperacion
        '
        Me.ColOperacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColOperacion.HeaderText = "Operacion"
        Me.ColOperacion.Name = "ColOperacion"
        Me.ColOperacion.Width = 81
        '
        'ColMovimiento
        '
        Me.ColMovimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMovimiento.HeaderText = "Movimiento"
        Me.ColMovimiento.Name = "ColMovimiento"
        Me.ColMovimiento.Width = 86
        '
        'FUM
        '
        Me.FUM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FUM.HeaderText = "Fum"
        Me.FUM.Name = "FUM"
        Me.FUM.Width = 52
        '
        'ID_usuario
        '
        Me.ID_usuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ID_usuario.HeaderText = "Id Usuario"
        Me.ID_usuario.Name = "ID_usuario"
        Me.ID_usuario.Width = 80
        '
        'frmAltaFoliosCheckList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(764, 451)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAltaFoliosCheckList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Alta de folios"
        Me.GbRangoFolios.ResumeLayout(False)
        Me.GbRangoFolios.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtRangoFolio1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtRangoFolio2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GbRangoFolios As System.Windows.Forms.GroupBox
    Public WithEvents CmdRefrescar As System.Windows.Forms.Button
    Friend WithEvents TxtRangoSelect1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtRangoSelect2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents CmdImprimir As System.Windows.Forms.Button
    Friend WithEvents ChkPorRango As System.Windows.Forms.CheckBox
    Private WithEvents cmdAgregar As System.Windows.Forms.Button
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents cmdEliminar As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents CboResponsable As System.Windows.Forms.ComboBox
    Friend WithEvents txtSerie As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSerieConsulta As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ColResponsable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FOLIO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUsado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColOperacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMovimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID_usuario As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
