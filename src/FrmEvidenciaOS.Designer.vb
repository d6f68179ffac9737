<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEvidenciaOS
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
        Me.btn1 = New System.Windows.Forms.Button()
        Me.pb1 = New System.Windows.Forms.PictureBox()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.pb3 = New System.Windows.Forms.PictureBox()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.pb2 = New System.Windows.Forms.PictureBox()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.pb4 = New System.Windows.Forms.PictureBox()
        Me.TxtMovimiento = New System.Windows.Forms.TextBox()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.pb8 = New System.Windows.Forms.PictureBox()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.pn6 = New System.Windows.Forms.PictureBox()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.pb7 = New System.Windows.Forms.PictureBox()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.pb5 = New System.Windows.Forms.PictureBox()
        Me.btn10 = New System.Windows.Forms.Button()
        Me.pb10 = New System.Windows.Forms.PictureBox()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.pb9 = New System.Windows.Forms.PictureBox()
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(11, 166)
        Me.btn1.Margin = New System.Windows.Forms.Padding(4)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(231, 48)
        Me.btn1.TabIndex = 364
        Me.btn1.Text = "Buscar Imagen frontal"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'pb1
        '
        Me.pb1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pb1.Location = New System.Drawing.Point(11, 1)
        Me.pb1.Margin = New System.Windows.Forms.Padding(4)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(231, 182)
        Me.pb1.TabIndex = 363
        Me.pb1.TabStop = False
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(249, 168)
        Me.btn3.Margin = New System.Windows.Forms.Padding(4)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(231, 48)
        Me.btn3.TabIndex = 366
        Me.btn3.Text = "Buscar Imagen trasera"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'pb3
        '
        Me.pb3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pb3.Location = New System.Drawing.Point(249, 1)
        Me.pb3.Margin = New System.Windows.Forms.Padding(4)
        Me.pb3.Name = "pb3"
        Me.pb3.Size = New System.Drawing.Size(231, 182)
        Me.pb3.TabIndex = 365
        Me.pb3.TabStop = False
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(11, 411)
        Me.btn2.Margin = New System.Windows.Forms.Padding(4)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(231, 48)
        Me.btn2.TabIndex = 368
        Me.btn2.Text = "Buscar Imagen izquierda"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'pb2
        '
        Me.pb2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pb2.Location = New System.Drawing.Point(11, 246)
        Me.pb2.Margin = New System.Windows.Forms.Padding(4)
        Me.pb2.Name = "pb2"
        Me.pb2.Size = New System.Drawing.Size(231, 182)
        Me.pb2.TabIndex = 367
        Me.pb2.TabStop = False
        '
        'btn4
        '
        Me.btn4.Location = New System.Drawing.Point(249, 411)
        Me.btn4.Margin = New System.Windows.Forms.Padding(4)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(231, 48)
        Me.btn4.TabIndex = 370
        Me.btn4.Text = "Buscar Imagen derecha"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'pb4
        '
        Me.pb4.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pb4.Location = New System.Drawing.Point(249, 246)
        Me.pb4.Margin = New System.Windows.Forms.Padding(4)
        Me.pb4.Name = "pb4"
        Me.pb4.Size = New System.Drawing.Size(231, 182)
        Me.pb4.TabIndex = 369
        Me.pb4.TabStop = False
        '
        'TxtMovimiento
        '
        Me.TxtMovimiento.Enabled = False
        Me.TxtMovimiento.Location = New System.Drawing.Point(1203, 7)
        Me.TxtMovimiento.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMovimiento.MaxLength = 6
        Me.TxtMovimiento.Name = "TxtMovimiento"
        Me.TxtMovimiento.Size = New System.Drawing.Size(160, 22)
        Me.TxtMovimiento.TabIndex = 372
        '
        'btn8
        '
        Me.btn8.Location = New System.Drawing.Point(727, 411)
        Me.btn8.Margin = New System.Windows.Forms.Padding(4)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(231, 48)
        Me.btn8.TabIndex = 393
        Me.btn8.Text = "Buscar Imagen derecha"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'pb8
        '
        Me.pb8.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pb8.Location = New System.Drawing.Point(727, 246)
        Me.pb8.Margin = New System.Windows.Forms.Padding(4)
        Me.pb8.Name = "pb8"
        Me.pb8.Size = New System.Drawing.Size(231, 182)
        Me.pb8.TabIndex = 392
        Me.pb8.TabStop = False
        '
        'btn6
        '
        Me.btn6.Location = New System.Drawing.Point(489, 411)
        Me.btn6.Margin = New System.Windows.Forms.Padding(4)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(231, 48)
        Me.btn6.TabIndex = 391
        Me.btn6.Text = "Buscar Imagen izquierda"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'pn6
        '
        Me.pn6.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pn6.Location = New System.Drawing.Point(489, 246)
        Me.pn6.Margin = New System.Windows.Forms.Padding(4)
        Me.pn6.Name = "pb6"
        Me.pn6.Size = New System.Drawing.Size(231, 182)
        Me.pn6.TabIndex = 390
        Me.pn6.TabStop = False
        '
        'btn7
        '
        Me.btn7.Location = New System.Drawing.Point(727, 168)
        Me.btn7.Margin = New System.Windows.Forms.Padding(4)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(231, 48)
        Me.btn7.TabIndex = 389
        Me.btn7.Text = "Buscar Imagen trasera"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'pb7
        '
        Me.pb7.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pb7.Location = New System.Drawing.Point(727, 1)
        Me.pb7.Margin = New System.Windows.Forms.Padding(4)
        Me.pb7.Name = "pb7"
        Me.pb7.Size = New System.Drawing.Size(231, 182)
        Me.pb7.TabIndex = 388
        Me.pb7.TabStop = False
        '
        'btn5
        '
        Me.btn5.Location = New System.Drawing.Point(489, 166)
        Me.btn5.Margin = New System.Windows.Forms.Padding(4)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(231, 48)
        Me.btn5.TabIndex = 387
        Me.btn5.Text = "Buscar Imagen frontal"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'pb5
        '
        Me.pb5.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pb5.Location = New System.Drawing.Point(489, 1)
        Me.pb5.Margin = New System.Windows.Forms.Padding(4)
        Me.pb5.Name = "pb5"
        Me.pb5.Size = New System.Drawing.Size(231, 182)
        Me.pb5.TabIndex = 386
        Me.pb5.TabStop = False
        '
        'btn10
        '
        Me.btn10.Location = New System.Drawing.Point(967, 413)
        Me.btn10.Margin = New System.Windows.Forms.Padding(4)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(231, 48)
        Me.btn10.TabIndex = 397
        Me.btn10.Text = "Buscar Imagen izquierda"
        Me.btn10.UseVisualStyleBackColor = True
        '
        'pb10
        '
        Me.pb10.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pb10.Location = New System.Drawing.Point(967, 248)
        Me.pb10.Margin = New System.Windows.Forms.Padding(4)
        Me.pb10.Name = "pb10"
        Me.pb10.Size = New System.Drawing.Size(231, 182)
        Me.pb10.TabIndex = 396
        Me.pb10.TabStop = False
        '
        'btn9
        '
        Me.btn9.Location = New System.Drawing.Point(967, 168)
        Me.btn9.Margin = New System.Windows.Forms.Padding(4)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(231, 48)
        Me.btn9.TabIndex = 395
        Me.btn9.Text = "Buscar Imagen frontal"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'pb9
        '
        Me.pb9.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pb9.Location = New System.Drawing.Point(967, 3)
        Me.pb9.Margin = New System.Windows.Forms.Padding(4)
        Me.pb9.Name = "pb9"
        Me.pb9.Size = New System.Drawing.Size(231, 182)
        Me.pb9.TabIndex = 394
        Me.pb9.TabStop = False
        '
        'FrmEvidenciaOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1206, 468)
        Me.Controls.Add(Me.btn10)
        Me.Controls.Add(Me.pb10)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.pb9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.pb8)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.pn6)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.pb7)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.pb5)
        Me.Controls.Add(Me.TxtMovimiento)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.pb4)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.pb2)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.pb3)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.pb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmEvidenciaOS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Maquinaria en venta"
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents pb1 As PictureBox
    Private WithEvents btn1 As Button
    Private WithEvents btn3 As Button
    Private WithEvents pb3 As PictureBox
    Private WithEvents btn2 As Button
    Private WithEvents pb2 As PictureBox
    Private WithEvents btn4 As Button
    Private WithEvents pb4 As PictureBox
    Friend WithEvents TxtMovimiento As TextBox
    Private WithEvents btn8 As Button
    Private WithEvents pb8 As PictureBox
    Private WithEvents btn6 As Button
    Private WithEvents pn6 As PictureBox
    Private WithEvents btn7 As Button
    Private WithEvents pb7 As PictureBox
    Private WithEvents btn5 As Button
    Private WithEvents pb5 As PictureBox
    Private WithEvents btn10 As Button
    Private WithEvents pb10 As PictureBox
    Private WithEvents btn9 As Button
    Private WithEvents pb9 As PictureBox
End Class
