<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelServicioTaller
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelServicioTaller))
    Me.Grid = New System.Windows.Forms.DataGridView()
    Me.FrameOpciones = New System.Windows.Forms.GroupBox()
    Me.rbtnOpcBuscar2 = New System.Windows.Forms.RadioButton()
    Me.rbtnOpcBuscar = New System.Windows.Forms.RadioButton()
    Me.Barra = New System.Windows.Forms.ProgressBar()
    Me.cmdCancelar = New System.Windows.Forms.Button()
    Me.cmdAceptar = New System.Windows.Forms.Button()
    Me.cmdRefrescar = New System.Windows.Forms.Button()
    Me.cmbEstatus = New System.Windows.Forms.ComboBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtFiltro = New System.Windows.Forms.TextBox()
    Me.txtMovFiltro = New System.Windows.Forms.TextBox()
    Me.Label47 = New System.Windows.Forms.Label()
    Me.TxtSerieFiltro = New System.Windows.Forms.TextBox()
    Me.Label51 = New System.Windows.Forms.Label()
    Me.txtId_Empleado = New System.Windows.Forms.TextBox()
    Me.ColMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ColTipoServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ColTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ColTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ColMarca = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ColModelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ColSerie = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.colCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ColConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Col_Id_Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ColMecanico = New System.Windows.Forms.DataGridViewTextBoxColumn()
    CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FrameOpciones.SuspendLayout()
    Me.SuspendLayout()
    '
    'Grid
    '
    Me.Grid.AllowUserToAddRows = False
    Me.Grid.AllowUserToDeleteRows = False
    Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColMovimiento, Me.ColTipoServicio, Me.ColTaller, Me.ColTipo, Me.ColMarca, Me.ColModelo, Me.ColSerie, Me.colCliente, Me.ColConcepto, Me.ColEstatus, Me.Col_Id_Empleado, Me.ColMecanico})
    Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
    Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.Grid.Location = New System.Drawing.Point(0, 0)
    Me.Grid.Name = "Grid"
    Me.Grid.Size = New System.Drawing.Size(784, 292)
    Me.Grid.TabIndex = 5
    '
    'FrameOpciones
    '
    Me.FrameOpciones.Controls.Add(Me.txtId_Empleado)
    Me.FrameOpciones.Controls.Add(Me.txtMovFiltro)
    Me.FrameOpciones.Controls.Add(Me.Label47)
    Me.FrameOpciones.Controls.Add(Me.TxtSerieFiltro)
    Me.FrameOpciones.Controls.Add(Me.Label51)
    Me.FrameOpciones.Controls.Add(Me.rbtnOpcBuscar2)
    Me.FrameOpciones.Controls.Add(Me.rbtnOpcBuscar)
    Me.FrameOpciones.Controls.Add(Me.Barra)
    Me.FrameOpciones.Controls.Add(Me.cmdCancelar)
    Me.FrameOpciones.Controls.Add(Me.cmdAceptar)
    Me.FrameOpciones.Controls.Add(Me.cmdRefrescar)
    Me.FrameOpciones.Controls.Add(Me.cmbEstatus)
    Me.FrameOpciones.Controls.Add(Me.Label1)
    Me.FrameOpciones.Controls.Add(Me.txtFiltro)
    Me.FrameOpciones.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.FrameOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FrameOpciones.Location = New System.Drawing.Point(0, 301)
    Me.FrameOpciones.Name = "FrameOpciones"
    Me.FrameOpciones.Size = New System.Drawing.Size(784, 90)
    Me.FrameOpciones.TabIndex = 1
    Me.FrameOpciones.TabStop = False
    Me.FrameOpciones.Text = "Busqueda de Servicios de Taller"
    '
    'rbtnOpcBuscar2
    '
    Me.rbtnOpcBuscar2.AutoSize = True
    Me.rbtnOpcBuscar2.Location = New System.Drawing.Point(16, 48)
    Me.rbtnOpcBuscar2.Name = "rbtnOpcBuscar2"
    Me.rbtnOpcBuscar2.Size = New System.Drawing.Size(71, 17)
    Me.rbtnOpcBuscar2.TabIndex = 24
    Me.rbtnOpcBuscar2.Text = "Concepto"
    Me.rbtnOpcBuscar2.UseVisualStyleBackColor = True
    '
    'rbtnOpcBuscar
    '
    Me.rbtnOpcBuscar.AutoSize = True
    Me.rbtnOpcBuscar.Checked = True
    Me.rbtnOpcBuscar.Location = New System.Drawing.Point(16, 33)
    Me.rbtnOpcBuscar.Name = "rbtnOpcBuscar"
    Me.rbtnOpcBuscar.Size = New System.Drawing.Size(57, 17)
    Me.rbtnOpcBuscar.TabIndex = 23
    Me.rbtnOpcBuscar.TabStop = True
    Me.rbtnOpcBuscar.Text = "Cliente"
    Me.rbtnOpcBuscar.UseVisualStyleBackColor = True
    '
    'Barra
    '
    Me.Barra.Location = New System.Drawing.Point(10, 17)
    Me.Barra.Name = "Barra"
    Me.Barra.Size = New System.Drawing.Size(767, 10)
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
    Me.cmdCancelar.Location = New System.Drawing.Point(677, 46)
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
    Me.cmdAceptar.Location = New System.Drawing.Point(574, 46)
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
    Me.cmdRefrescar.Location = New System.Drawing.Point(471, 46)
    Me.cmdRefrescar.Name = "cmdRefrescar"
    Me.cmdRefrescar.Size = New System.Drawing.Size(100, 40)
    Me.cmdRefrescar.TabIndex = 1
    Me.cmdRefrescar.Text = "Consultar"
    Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.cmdRefrescar.UseVisualStyleBackColor = False
    '
    'cmbEstatus
    '
    Me.cmbEstatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.cmbEstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbEstatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbEstatus.FormattingEnabled = True
    Me.cmbEstatus.Items.AddRange(New Object() {"Servicio", "Terminado"})
    Me.cmbEstatus.Location = New System.Drawing.Point(354, 66)
    Me.cmbEstatus.Name = "cmbEstatus"
    Me.cmbEstatus.Size = New System.Drawing.Size(110, 21)
    Me.cmbEstatus.TabIndex = 4
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(354, 47)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(50, 13)
    Me.Label1.TabIndex = 3
    Me.Label1.Text = "Estatus :"
    '
    'txtFiltro
    '
    Me.txtFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.txtFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.txtFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFiltro.Location = New System.Drawing.Point(10, 65)
    Me.txtFiltro.Name = "txtFiltro"
    Me.txtFiltro.Size = New System.Drawing.Size(153, 21)
    Me.txtFiltro.TabIndex = 0
    '
    'txtMovFiltro
    '
    Me.txtMovFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.txtMovFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtMovFiltro.Location = New System.Drawing.Point(250, 66)
    Me.txtMovFiltro.Name = "txtMovFiltro"
    Me.txtMovFiltro.Size = New System.Drawing.Size(98, 21)
    Me.txtMovFiltro.TabIndex = 402
    '
    'Label47
    '
    Me.Label47.AutoSize = True
    Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label47.Location = New System.Drawing.Point(183, 71)
    Me.Label47.Name = "Label47"
    Me.Label47.Size = New System.Drawing.Size(68, 13)
    Me.Label47.TabIndex = 403
    Me.Label47.Text = "Movimiento :"
    '
    'TxtSerieFiltro
    '
    Me.TxtSerieFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.TxtSerieFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtSerieFiltro.Location = New System.Drawing.Point(250, 44)
    Me.TxtSerieFiltro.Name = "TxtSerieFiltro"
    Me.TxtSerieFiltro.Size = New System.Drawing.Size(98, 21)
    Me.TxtSerieFiltro.TabIndex = 400
    '
    'Label51
    '
    Me.Label51.AutoSize = True
    Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label51.Location = New System.Drawing.Point(185, 48)
    Me.Label51.Name = "Label51"
    Me.Label51.Size = New System.Drawing.Size(53, 13)
    Me.Label51.TabIndex = 401
    Me.Label51.Text = "Serie      :"
    '
    'txtId_Empleado
    '
    Me.txtId_Empleado.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.txtId_Empleado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtId_Empleado.Location = New System.Drawing.Point(736, 6)
    Me.txtId_Empleado.Name = "txtId_Empleado"
    Me.txtId_Empleado.Size = New System.Drawing.Size(41, 21)
    Me.txtId_Empleado.TabIndex = 404
    Me.txtId_Empleado.Visible = False
    '
    'ColMovimiento
    '
    Me.ColMovimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.ColMovimiento.HeaderText = "Movimiento"
    Me.ColMovimiento.Name = "ColMovimiento"
    Me.ColMovimiento.Width = 86
    '
    'ColTipoServicio
    '
    Me.ColTipoServicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.ColTipoServicio.HeaderText = "Tipo Servicio"
    Me.ColTipoServicio.Name = "ColTipoServicio"
    Me.ColTipoServicio.Width = 94
    '
    'ColTaller
    '
    Me.ColTaller.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.ColTaller.HeaderText = "Taller"
    Me.ColTaller.Name = "ColTaller"
    Me.ColTaller.Width = 58
    '
    'ColTipo
    '
    Me.ColTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.ColTipo.HeaderText = "Tipo "
    Me.ColTipo.Name = "ColTipo"
    Me.ColTipo.Width = 56
    '
    'ColMarca
    '
    Me.ColMarca.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.ColMarca.HeaderText = "Marca"
    Me.ColMarca.Name = "ColMarca"
    Me.ColMarca.Width = 62
    '
    'ColModelo
    '
    Me.ColModelo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.ColModelo.HeaderText = "Modelo"
    Me.ColModelo.Name = "ColModelo"
    Me.ColModelo.Width = 67
    '
    'ColSerie
    '
    Me.ColSerie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.ColSerie.HeaderText = "Serie"
    Me.ColSerie.Name = "ColSerie"
    Me.ColSerie.Width = 56
    '
    'colCliente
    '
    Me.colCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.colCliente.HeaderText = "Cliente"
    Me.colCliente.Name = "colCliente"
    Me.colCliente.Width = 64
    '
    'ColConcepto
    '
    Me.ColConcepto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.ColConcepto.HeaderText = "Concepto"
    Me.ColConcepto.Name = "ColConcepto"
    Me.ColConcepto.Width = 78
    '
    'ColEstatus
    '
    Me.ColEstatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.ColEstatus.HeaderText = "Estatus"
    Me.ColEstatus.Name = "ColEstatus"
    Me.ColEstatus.Width = 67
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
    Me.ColMecanico.Width = 79
    '
    'frmSelServicioTaller
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(784, 391)
    Me.Controls.Add(Me.FrameOpciones)
    Me.Controls.Add(Me.Grid)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmSelServicioTaller"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Seleccionar Servicio de Taller"
    CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.FrameOpciones.ResumeLayout(False)
    Me.FrameOpciones.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents FrameOpciones As System.Windows.Forms.GroupBox
    Friend WithEvents txtFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbEstatus As System.Windows.Forms.ComboBox
  Private WithEvents cmdCancelar As System.Windows.Forms.Button
  Private WithEvents cmdAceptar As System.Windows.Forms.Button
  Private WithEvents cmdRefrescar As System.Windows.Forms.Button
  Friend WithEvents Barra As System.Windows.Forms.ProgressBar
  Friend WithEvents rbtnOpcBuscar2 As System.Windows.Forms.RadioButton
  Friend WithEvents rbtnOpcBuscar As System.Windows.Forms.RadioButton
  Friend WithEvents txtMovFiltro As System.Windows.Forms.TextBox
  Friend WithEvents Label47 As System.Windows.Forms.Label
  Friend WithEvents TxtSerieFiltro As System.Windows.Forms.TextBox
  Friend WithEvents Label51 As System.Windows.Forms.Label
  Friend WithEvents txtId_Empleado As System.Windows.Forms.TextBox
  Friend WithEvents ColMovimiento As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ColTipoServicio As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ColTaller As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ColTipo As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ColMarca As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ColModelo As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ColSerie As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents colCliente As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ColConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ColEstatus As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Col_Id_Empleado As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ColMecanico As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
