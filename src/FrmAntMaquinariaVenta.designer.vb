Imports Guifreaks.NavigationBar
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAntMaquinariaVenta
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Me.btnbuscar = New System.Windows.Forms.Button()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnbuscar2 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnbuscar3 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnbuscar4 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtId_maquinaria = New System.Windows.Forms.TextBox()
        Me.TxtPrecio = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbMoneda = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtHoras = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtAno = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmdInsertar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbUbicacion = New System.Windows.Forms.ComboBox()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnbuscar
        '
        Me.btnbuscar.Location = New System.Drawing.Point(233, 164)
        Me.btnbuscar.Name = "btnbuscar"
        Me.btnbuscar.Size = New System.Drawing.Size(173, 39)
        Me.btnbuscar.TabIndex = 364
        Me.btnbuscar.Text = "Buscar Imagen frontal"
        Me.btnbuscar.UseVisualStyleBackColor = True
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pictureBox1.Location = New System.Drawing.Point(233, 30)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(173, 148)
        Me.pictureBox1.TabIndex = 363
        Me.pictureBox1.TabStop = False
        '
        'btnbuscar2
        '
        Me.btnbuscar2.Location = New System.Drawing.Point(412, 166)
        Me.btnbuscar2.Name = "btnbuscar2"
        Me.btnbuscar2.Size = New System.Drawing.Size(173, 39)
        Me.btnbuscar2.TabIndex = 366
        Me.btnbuscar2.Text = "Buscar Imagen trasera"
        Me.btnbuscar2.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox2.Location = New System.Drawing.Point(412, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(173, 148)
        Me.PictureBox2.TabIndex = 365
        Me.PictureBox2.TabStop = False
        '
        'btnbuscar3
        '
        Me.btnbuscar3.Location = New System.Drawing.Point(233, 363)
        Me.btnbuscar3.Name = "btnbuscar3"
        Me.btnbuscar3.Size = New System.Drawing.Size(173, 39)
        Me.btnbuscar3.TabIndex = 368
        Me.btnbuscar3.Text = "Buscar Imagen izquierda"
        Me.btnbuscar3.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox3.Location = New System.Drawing.Point(233, 229)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(173, 148)
        Me.PictureBox3.TabIndex = 367
        Me.PictureBox3.TabStop = False
        '
        'btnbuscar4
        '
        Me.btnbuscar4.Location = New System.Drawing.Point(412, 363)
        Me.btnbuscar4.Name = "btnbuscar4"
        Me.btnbuscar4.Size = New System.Drawing.Size(173, 39)
        Me.btnbuscar4.TabIndex = 370
        Me.btnbuscar4.Text = "Buscar Imagen derecha"
        Me.btnbuscar4.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox4.Location = New System.Drawing.Point(412, 229)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(173, 148)
        Me.PictureBox4.TabIndex = 369
        Me.PictureBox4.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 371
        Me.Label1.Text = "ID:"
        '
        'TxtId_maquinaria
        '
        Me.TxtId_maquinaria.Enabled = False
        Me.TxtId_maquinaria.Location = New System.Drawing.Point(84, 30)
        Me.TxtId_maquinaria.MaxLength = 6
        Me.TxtId_maquinaria.Name = "TxtId_maquinaria"
        Me.TxtId_maquinaria.Size = New System.Drawing.Size(121, 20)
        Me.TxtId_maquinaria.TabIndex = 372
        '
        'TxtPrecio
        '
        Me.TxtPrecio.Location = New System.Drawing.Point(84, 56)
        Me.TxtPrecio.MaxLength = 10
        Me.TxtPrecio.Name = "TxtPrecio"
        Me.TxtPrecio.Size = New System.Drawing.Size(121, 20)
        Me.TxtPrecio.TabIndex = 374
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 373
        Me.Label2.Text = "Precio:"
        '
        'CmbMoneda
        '
        Me.CmbMoneda.FormattingEnabled = True
        Me.CmbMoneda.Items.AddRange(New Object() {"DOLARES", "PESOS"})
        Me.CmbMoneda.Location = New System.Drawing.Point(84, 82)
        Me.CmbMoneda.Name = "CmbMoneda"
        Me.CmbMoneda.Size = New System.Drawing.Size(121, 21)
        Me.CmbMoneda.TabIndex = 375
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 376
        Me.Label3.Text = "Moneda:"
        '
        'TxtHoras
        '
        Me.TxtHoras.Location = New System.Drawing.Point(84, 135)
        Me.TxtHoras.MaxLength = 4
        Me.TxtHoras.Name = "TxtHoras"
        Me.TxtHoras.Size = New System.Drawing.Size(121, 20)
        Me.TxtHoras.TabIndex = 380
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 379
        Me.Label4.Text = "Horas:"
        '
        'TxtAno
        '
        Me.TxtAno.Location = New System.Drawing.Point(84, 109)
        Me.TxtAno.MaxLength = 4
        Me.TxtAno.Name = "TxtAno"
        Me.TxtAno.Size = New System.Drawing.Size(121, 20)
        Me.TxtAno.TabIndex = 378
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 377
        Me.Label5.Text = "Año:"
        '
        'CmdInsertar
        '
        Me.CmdInsertar.Location = New System.Drawing.Point(27, 338)
        Me.CmdInsertar.Name = "CmdInsertar"
        Me.CmdInsertar.Size = New System.Drawing.Size(178, 39)
        Me.CmdInsertar.TabIndex = 381
        Me.CmdInsertar.Text = "Aceptar"
        Me.CmdInsertar.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Location = New System.Drawing.Point(27, 383)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(178, 39)
        Me.CmdCancelar.TabIndex = 382
        Me.CmdCancelar.Text = "Cerrar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(29, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 383
        Me.Label6.Text = "Ubicación:"
        '
        'CmbUbicacion
        '
        Me.CmbUbicacion.FormattingEnabled = True
        Me.CmbUbicacion.Items.AddRange(New Object() {"DOLARES", "PESOS"})
        Me.CmbUbicacion.Location = New System.Drawing.Point(32, 184)
        Me.CmbUbicacion.Name = "CmbUbicacion"
        Me.CmbUbicacion.Size = New System.Drawing.Size(173, 21)
        Me.CmbUbicacion.TabIndex = 385
        '
        'FrmMaquinariaVenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(613, 437)
        Me.Controls.Add(Me.CmbUbicacion)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.CmdInsertar)
        Me.Controls.Add(Me.TxtHoras)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtAno)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmbMoneda)
        Me.Controls.Add(Me.TxtPrecio)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtId_maquinaria)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnbuscar4)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.btnbuscar3)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.btnbuscar2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btnbuscar)
        Me.Controls.Add(Me.pictureBox1)
        Me.Name = "FrmMaquinariaVenta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Maquinaria en venta"
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents btnbuscar As System.Windows.Forms.Button
    Private WithEvents btnbuscar2 As System.Windows.Forms.Button
    Private WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Private WithEvents btnbuscar3 As System.Windows.Forms.Button
    Private WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Private WithEvents btnbuscar4 As System.Windows.Forms.Button
    Private WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtId_maquinaria As System.Windows.Forms.TextBox
    Friend WithEvents TxtPrecio As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbMoneda As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtHoras As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtAno As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmdInsertar As System.Windows.Forms.Button
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbUbicacion As ComboBox
End Class
