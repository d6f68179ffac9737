<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelMaquinaria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelMaquinaria))
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.TxtEstatusTaller = New System.Windows.Forms.TextBox()
        Me.TxtId_cliente = New System.Windows.Forms.TextBox()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFiltro = New System.Windows.Forms.TextBox()
        Me.ColIdMaquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMarca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColModelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoMaquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieMotor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieTransmision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEnServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtValidaEstatus = New System.Windows.Forms.TextBox()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameOpciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColIdMaquinaria, Me.ColMarca, Me.ColModelo, Me.ColTipoMaquinaria, Me.ColSerie, Me.ColSerieMotor, Me.ColSerieTransmision, Me.ColEnServicio})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(764, 286)
        Me.Grid.TabIndex = 5
        '
        'FrameOpciones
        '
        Me.FrameOpciones.Controls.Add(Me.txtValidaEstatus)
        Me.FrameOpciones.Controls.Add(Me.TxtEstatusTaller)
        Me.FrameOpciones.Controls.Add(Me.TxtId_cliente)
        Me.FrameOpciones.Controls.Add(Me.Barra)
        Me.FrameOpciones.Controls.Add(Me.cmdCancelar)
        Me.FrameOpciones.Controls.Add(Me.cmdAceptar)
        Me.FrameOpciones.Controls.Add(Me.cmdRefrescar)
        Me.FrameOpciones.Controls.Add(Me.Label1)
        Me.FrameOpciones.Controls.Add(Me.txtFiltro)
        Me.FrameOpciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameOpciones.Location = New System.Drawing.Point(0, 292)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(764, 90)
        Me.FrameOpciones.TabIndex = 1
        Me.FrameOpciones.TabStop = False
        Me.FrameOpciones.Text = "Busqueda de Maquinaria de Clientes"
        '
        'TxtEstatusTaller
        '
        Me.TxtEstatusTaller.Location = New System.Drawing.Point(349, 65)
        Me.TxtEstatusTaller.Name = "TxtEstatusTaller"
        Me.TxtEstatusTaller.Size = New System.Drawing.Size(97, 20)
        Me.TxtEstatusTaller.TabIndex = 24
        Me.TxtEstatusTaller.Visible = False
        '
        'TxtId_cliente
        '
        Me.TxtId_cliente.Location = New System.Drawing.Point(281, 65)
        Me.TxtId_cliente.Name = "TxtId_cliente"
        Me.TxtId_cliente.Size = New System.Drawing.Size(62, 20)
        Me.TxtId_cliente.TabIndex = 23
        Me.TxtId_cliente.Visible = False
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(10, 17)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(748, 22)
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
        Me.cmdCancelar.Location = New System.Drawing.Point(658, 46)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(100, 40)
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
        Me.cmdAceptar.Location = New System.Drawing.Point(555, 46)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(100, 40)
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
        Me.cmdRefrescar.Location = New System.Drawing.Point(452, 46)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(100, 40)
        Me.cmdRefrescar.TabIndex = 1
        Me.cmdRefrescar.Text = "Consultar"
        Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefrescar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Serie a Buscar  : "
        '
        'txtFiltro
        '
        Me.txtFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltro.Location = New System.Drawing.Point(10, 65)
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(265, 21)
        Me.txtFiltro.TabIndex = 0
        '
        'ColIdMaquinaria
        '
        Me.ColIdMaquinaria.Frozen = True
        Me.ColIdMaquinaria.HeaderText = "Id "
        Me.ColIdMaquinaria.Name = "ColIdMaquinaria"
        Me.ColIdMaquinaria.Width = 50
        '
        'ColMarca
        '
        Me.ColMarca.HeaderText = "Marca"
        Me.ColMarca.Name = "ColMarca"
        Me.ColMarca.Width = 150
        '
        'ColModelo
        '
        Me.ColModelo.HeaderText = "Modelo"
        Me.ColModelo.Name = "ColModelo"
        Me.ColModelo.Width = 150
        '
        'ColTipoMaquinaria
        '
        Me.ColTipoMaquinaria.HeaderText = "TipoMaquinaria"
        Me.ColTipoMaquinaria.Name = "ColTipoMaquinaria"
        Me.ColTipoMaquinaria.Width = 180
        '
        'ColSerie
        '
        Me.ColSerie.HeaderText = "Serie Chasis"
        Me.ColSerie.Name = "ColSerie"
        Me.ColSerie.Width = 180
        '
        'ColSerieMotor
        '
        Me.ColSerieMotor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerieMotor.HeaderText = "Serie Motor"
        Me.ColSerieMotor.Name = "ColSerieMotor"
        Me.ColSerieMotor.Width = 86
        '
        'ColSerieTransmision
        '
        Me.ColSerieTransmision.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerieTransmision.HeaderText = "Serie Transmision"
        Me.ColSerieTransmision.Name = "ColSerieTransmision"
        Me.ColSerieTransmision.Width = 105
        '
        'ColEnServicio
        '
        Me.ColEnServicio.HeaderText = "EnServicio"
        Me.ColEnServicio.Name = "ColEnServicio"
        Me.ColEnServicio.Visible = False
        '
        'txtValidaEstatus
        '
        Me.txtValidaEstatus.Location = New System.Drawing.Point(281, 42)
        Me.txtValidaEstatus.Name = "txtValidaEstatus"
        Me.txtValidaEstatus.Size = New System.Drawing.Size(62, 20)
        Me.txtValidaEstatus.TabIndex = 25
        Me.txtValidaEstatus.Visible = False
        '
        'frmSelMaquinaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 382)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Controls.Add(Me.Grid)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelMaquinaria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccionar Unidad de Cliente"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameOpciones.ResumeLayout(False)
        Me.FrameOpciones.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents FrameOpciones As System.Windows.Forms.GroupBox
    Friend WithEvents txtFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents cmdCancelar As System.Windows.Forms.Button
    Private WithEvents cmdAceptar As System.Windows.Forms.Button
    Private WithEvents cmdRefrescar As System.Windows.Forms.Button
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents TxtId_cliente As System.Windows.Forms.TextBox
    Friend WithEvents TxtEstatusTaller As System.Windows.Forms.TextBox
    Friend WithEvents ColIdMaquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMarca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColModelo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoMaquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerieMotor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerieTransmision As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEnServicio As DataGridViewTextBoxColumn
    Friend WithEvents txtValidaEstatus As TextBox
End Class
