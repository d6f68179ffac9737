<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelFolioInspeccionMaq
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelFolioInspeccionMaq))
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.txtId_Maquinaria = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CboResponsable = New System.Windows.Forms.ComboBox()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.txtFiltro = New System.Windows.Forms.TextBox()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColSeriechk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFolioChk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHoras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColResponsable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDeDir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDeCiudad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDeEdo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDePais = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColADir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColACiudad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAEdo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAPais = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColChofer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoTransporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTransporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPlacas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameOpciones.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrameOpciones
        '
        Me.FrameOpciones.Controls.Add(Me.txtId_Maquinaria)
        Me.FrameOpciones.Controls.Add(Me.Label1)
        Me.FrameOpciones.Controls.Add(Me.Label30)
        Me.FrameOpciones.Controls.Add(Me.CboResponsable)
        Me.FrameOpciones.Controls.Add(Me.Barra)
        Me.FrameOpciones.Controls.Add(Me.cmdCancelar)
        Me.FrameOpciones.Controls.Add(Me.cmdAceptar)
        Me.FrameOpciones.Controls.Add(Me.cmdRefrescar)
        Me.FrameOpciones.Controls.Add(Me.txtFiltro)
        Me.FrameOpciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameOpciones.Location = New System.Drawing.Point(0, 302)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(784, 90)
        Me.FrameOpciones.TabIndex = 6
        Me.FrameOpciones.TabStop = False
        '
        'txtId_Maquinaria
        '
        Me.txtId_Maquinaria.BackColor = System.Drawing.Color.White
        Me.txtId_Maquinaria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_Maquinaria.ForeColor = System.Drawing.Color.Maroon
        Me.txtId_Maquinaria.Location = New System.Drawing.Point(387, 64)
        Me.txtId_Maquinaria.MaxLength = 4
        Me.txtId_Maquinaria.Name = "txtId_Maquinaria"
        Me.txtId_Maquinaria.Size = New System.Drawing.Size(80, 20)
        Me.txtId_Maquinaria.TabIndex = 436
        Me.txtId_Maquinaria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtId_Maquinaria.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 432
        Me.Label1.Text = "Filtrar Palabra:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 68)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(78, 13)
        Me.Label30.TabIndex = 429
        Me.Label30.Text = "Responsable  :"
        '
        'CboResponsable
        '
        Me.CboResponsable.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboResponsable.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboResponsable.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboResponsable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboResponsable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboResponsable.FormattingEnabled = True
        Me.CboResponsable.Items.AddRange(New Object() {"TODOS"})
        Me.CboResponsable.Location = New System.Drawing.Point(90, 64)
        Me.CboResponsable.Name = "CboResponsable"
        Me.CboResponsable.Size = New System.Drawing.Size(200, 21)
        Me.CboResponsable.TabIndex = 428
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(490, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(290, 14)
        Me.Barra.TabIndex = 22
        '
        'cmdCancelar
        '
        Me.cmdCancelar.BackColor = System.Drawing.Color.White
        Me.cmdCancelar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Image = CType(resources.GetObject("cmdCancelar.Image"), System.Drawing.Image)
        Me.cmdCancelar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancelar.Location = New System.Drawing.Point(685, 41)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(95, 45)
        Me.cmdCancelar.TabIndex = 3
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancelar.UseVisualStyleBackColor = False
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.Color.White
        Me.cmdAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Image = CType(resources.GetObject("cmdAceptar.Image"), System.Drawing.Image)
        Me.cmdAceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAceptar.Location = New System.Drawing.Point(588, 41)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(95, 45)
        Me.cmdAceptar.TabIndex = 2
        Me.cmdAceptar.Text = "Aceptar"
        Me.cmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdAceptar.UseVisualStyleBackColor = False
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
        Me.cmdRefrescar.Location = New System.Drawing.Point(490, 41)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(95, 45)
        Me.cmdRefrescar.TabIndex = 1
        Me.cmdRefrescar.Text = "Consultar"
        Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefrescar.UseVisualStyleBackColor = False
        '
        'txtFiltro
        '
        Me.txtFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltro.Location = New System.Drawing.Point(90, 37)
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(200, 21)
        Me.txtFiltro.TabIndex = 0
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSeriechk, Me.ColFolioChk, Me.ColFecha, Me.ColHoras, Me.ColResponsable, Me.ColDeDir, Me.ColDeCiudad, Me.ColDeEdo, Me.ColDePais, Me.ColADir, Me.ColACiudad, Me.ColAEdo, Me.ColAPais, Me.ColChofer, Me.ColTipoTransporte, Me.ColTransporte, Me.ColPlacas})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.Name = "Grid"
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.Size = New System.Drawing.Size(784, 296)
        Me.Grid.TabIndex = 7
        '
        'ColSeriechk
        '
        Me.ColSeriechk.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSeriechk.Frozen = True
        Me.ColSeriechk.HeaderText = "Serie"
        Me.ColSeriechk.Name = "ColSeriechk"
        Me.ColSeriechk.Width = 56
        '
        'ColFolioChk
        '
        Me.ColFolioChk.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFolioChk.Frozen = True
        Me.ColFolioChk.HeaderText = "Folio"
        Me.ColFolioChk.Name = "ColFoliochk"
        Me.ColFolioChk.Width = 54
        '
        'ColFecha
        '
        Me.ColFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFecha.Frozen = True
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 62
        '
        'ColHoras
        '
        Me.ColHoras.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHoras.Frozen = True
        Me.ColHoras.HeaderText = "Horas"
        Me.ColHoras.Name = "ColHoras"
        Me.ColHoras.Width = 60
        '
        'ColResponsable
        '
        Me.ColResponsable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColResponsable.Frozen = True
        Me.ColResponsable.HeaderText = "Responsable"
        Me.ColResponsable.Name = "ColResponsable"
        Me.ColResponsable.Width = 94
        '
        'ColDeDir
        '
        Me.ColDeDir.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDeDir.Frozen = True
        Me.ColDeDir.HeaderText = "De...Dir"
        Me.ColDeDir.Name = "ColDeDir"
        Me.ColDeDir.Width = 68
        '
        'ColDeCiudad
        '
        Me.ColDeCiudad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDeCiudad.Frozen = True
        Me.ColDeCiudad.HeaderText = "De...Ciudad"
        Me.ColDeCiudad.Name = "ColDeCiudad"
        Me.ColDeCiudad.Width = 88
        '
        'ColDeEdo
        '
        Me.ColDeEdo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDeEdo.Frozen = True
        Me.ColDeEdo.HeaderText = "De...Edo"
        Me.ColDeEdo.Name = "ColDeEdo"
        Me.ColDeEdo.Width = 74
        '
        'ColDePais
        '
        Me.ColDePais.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDePais.Frozen = True
        Me.ColDePais.HeaderText = "De...Pais"
        Me.ColDePais.Name = "ColDePais"
        Me.ColDePais.Width = 75
        '
        'ColADir
        '
        Me.ColADir.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColADir.Frozen = True
        Me.ColADir.HeaderText = "A...Dir"
        Me.ColADir.Name = "ColADir"
        Me.ColADir.Width = 61
        '
        'ColACiudad
        '
        Me.ColACiudad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColACiudad.Frozen = True
        Me.ColACiudad.HeaderText = "A...Ciudad"
        Me.ColACiudad.Name = "ColACiudad"
        Me.ColACiudad.Width = 81
        '
        'ColAEdo
        '
        Me.ColAEdo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColAEdo.Frozen = True
        Me.ColAEdo.HeaderText = "A...Edo"
        Me.ColAEdo.Name = "ColAEdo"
        Me.ColAEdo.Width = 67
        '
        'ColAPais
        '
        Me.ColAPais.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColAPais.Frozen = True
        Me.ColAPais.HeaderText = "A...Pais"
        Me.ColAPais.Name = "ColAPais"
        Me.ColAPais.Width = 68
        '
        'ColChofer
        '
        Me.ColChofer.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColChofer.Frozen = True
        Me.ColChofer.HeaderText = "Chofer"
        Me.ColChofer.Name = "ColChofer"
        Me.ColChofer.Width = 63
        '
        'ColTipoTransporte
        '
        Me.ColTipoTransporte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTipoTransporte.HeaderText = "TipoTransporte"
        Me.ColTipoTransporte.Name = "ColTipoTransporte"
        Me.ColTipoTransporte.Width = 104
        '
        'ColTransporte
        '
        Me.ColTransporte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTransporte.HeaderText = "Transporte"
        Me.ColTransporte.Name = "ColTransporte"
        Me.ColTransporte.Width = 83
        '
        'ColPlacas
        '
        Me.ColPlacas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPlacas.HeaderText = "Placas"
        Me.ColPlacas.Name = "ColPlacas"
        Me.ColPlacas.Width = 64
        '
        'frmSelFolioInspeccionMaq
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 392)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSelFolioInspeccionMaq"
        Me.Text = "Seleccionar Folio de Inspeccion de Maquinaria"
        Me.FrameOpciones.ResumeLayout(False)
        Me.FrameOpciones.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FrameOpciones As System.Windows.Forms.GroupBox
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Private WithEvents cmdCancelar As System.Windows.Forms.Button
    Private WithEvents cmdAceptar As System.Windows.Forms.Button
    Private WithEvents cmdRefrescar As System.Windows.Forms.Button
    Friend WithEvents txtFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents CboResponsable As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtId_Maquinaria As System.Windows.Forms.TextBox
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ColSeriechk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFolioChk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHoras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColResponsable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDeDir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDeCiudad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDeEdo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDePais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColADir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColACiudad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAEdo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAPais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColChofer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoTransporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTransporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPlacas As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
