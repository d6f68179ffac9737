<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCerrarCasoCRM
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFolioCaso = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIdCliente = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGeneraCaso = New System.Windows.Forms.TextBox()
        Me.txtId_Genera = New System.Windows.Forms.TextBox()
        Me.gpEstatus = New System.Windows.Forms.GroupBox()
        Me.OptActivo = New System.Windows.Forms.RadioButton()
        Me.OptDetenido = New System.Windows.Forms.RadioButton()
        Me.OptCancelado = New System.Windows.Forms.RadioButton()
        Me.OptRechazado = New System.Windows.Forms.RadioButton()
        Me.OptFinalizado = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNuevoEstatus = New System.Windows.Forms.TextBox()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.gpEstatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtFolioCaso)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtIdCliente)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtGeneraCaso)
        Me.GroupBox1.Controls.Add(Me.txtId_Genera)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Caso"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Folio Caso # :"
        '
        'txtFolioCaso
        '
        Me.txtFolioCaso.Enabled = False
        Me.txtFolioCaso.Location = New System.Drawing.Point(110, 19)
        Me.txtFolioCaso.Name = "txtFolioCaso"
        Me.txtFolioCaso.Size = New System.Drawing.Size(100, 20)
        Me.txtFolioCaso.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cliente :"
        '
        'txtIdCliente
        '
        Me.txtIdCliente.Enabled = False
        Me.txtIdCliente.Location = New System.Drawing.Point(110, 45)
        Me.txtIdCliente.Name = "txtIdCliente"
        Me.txtIdCliente.Size = New System.Drawing.Size(100, 20)
        Me.txtIdCliente.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Genero :"
        '
        'txtGeneraCaso
        '
        Me.txtGeneraCaso.Enabled = False
        Me.txtGeneraCaso.Location = New System.Drawing.Point(110, 71)
        Me.txtGeneraCaso.Name = "txtGeneraCaso"
        Me.txtGeneraCaso.Size = New System.Drawing.Size(100, 20)
        Me.txtGeneraCaso.TabIndex = 5
        '
        'txtId_Genera
        '
        Me.txtId_Genera.Location = New System.Drawing.Point(220, 71)
        Me.txtId_Genera.Name = "txtId_Genera"
        Me.txtId_Genera.Size = New System.Drawing.Size(60, 20)
        Me.txtId_Genera.TabIndex = 6
        Me.txtId_Genera.Visible = False
        '
        'gpEstatus
        '
        Me.gpEstatus.Controls.Add(Me.OptActivo)
        Me.gpEstatus.Controls.Add(Me.OptDetenido)
        Me.gpEstatus.Controls.Add(Me.OptCancelado)
        Me.gpEstatus.Controls.Add(Me.OptRechazado)
        Me.gpEstatus.Controls.Add(Me.OptFinalizado)
        Me.gpEstatus.Location = New System.Drawing.Point(12, 118)
        Me.gpEstatus.Name = "gpEstatus"
        Me.gpEstatus.Size = New System.Drawing.Size(360, 75)
        Me.gpEstatus.TabIndex = 1
        Me.gpEstatus.TabStop = False
        Me.gpEstatus.Text = "Nuevo Estatus del Caso"
        '
        'OptActivo
        '
        Me.OptActivo.AutoSize = True
        Me.OptActivo.Location = New System.Drawing.Point(10, 20)
        Me.OptActivo.Name = "OptActivo"
        Me.OptActivo.Size = New System.Drawing.Size(65, 17)
        Me.OptActivo.TabIndex = 0
        Me.OptActivo.Text = "ACTIVO"
        Me.OptActivo.UseVisualStyleBackColor = True
        '
        'OptDetenido
        '
        Me.OptDetenido.AutoSize = True
        Me.OptDetenido.Location = New System.Drawing.Point(120, 20)
        Me.OptDetenido.Name = "OptDetenido"
        Me.OptDetenido.Size = New System.Drawing.Size(80, 17)
        Me.OptDetenido.TabIndex = 1
        Me.OptDetenido.Text = "DETENIDO"
        Me.OptDetenido.UseVisualStyleBackColor = True
        '
        'OptCancelado
        '
        Me.OptCancelado.AutoSize = True
        Me.OptCancelado.Location = New System.Drawing.Point(230, 20)
        Me.OptCancelado.Name = "OptCancelado"
        Me.OptCancelado.Size = New System.Drawing.Size(90, 17)
        Me.OptCancelado.TabIndex = 2
        Me.OptCancelado.Text = "CANCELADO"
        Me.OptCancelado.UseVisualStyleBackColor = True
        '
        'OptRechazado
        '
        Me.OptRechazado.AutoSize = True
        Me.OptRechazado.Location = New System.Drawing.Point(10, 46)
        Me.OptRechazado.Name = "OptRechazado"
        Me.OptRechazado.Size = New System.Drawing.Size(95, 17)
        Me.OptRechazado.TabIndex = 3
        Me.OptRechazado.Text = "RECHAZADO"
        Me.OptRechazado.UseVisualStyleBackColor = True
        '
        'OptFinalizado
        '
        Me.OptFinalizado.AutoSize = True
        Me.OptFinalizado.Location = New System.Drawing.Point(120, 46)
        Me.OptFinalizado.Name = "OptFinalizado"
        Me.OptFinalizado.Size = New System.Drawing.Size(90, 17)
        Me.OptFinalizado.TabIndex = 4
        Me.OptFinalizado.Text = "FINALIZADO"
        Me.OptFinalizado.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 205)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Nuevo Estatus :"
        '
        'txtNuevoEstatus
        '
        Me.txtNuevoEstatus.Enabled = False
        Me.txtNuevoEstatus.Location = New System.Drawing.Point(122, 202)
        Me.txtNuevoEstatus.Name = "txtNuevoEstatus"
        Me.txtNuevoEstatus.Size = New System.Drawing.Size(150, 20)
        Me.txtNuevoEstatus.TabIndex = 3
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Location = New System.Drawing.Point(196, 236)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(85, 28)
        Me.cmdAceptar.TabIndex = 4
        Me.cmdAceptar.Text = "Aceptar"
        Me.cmdAceptar.UseVisualStyleBackColor = True
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Location = New System.Drawing.Point(287, 236)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(85, 28)
        Me.cmdCancelar.TabIndex = 5
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.UseVisualStyleBackColor = True
        '
        'frmCerrarCasoCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 276)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gpEstatus)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNuevoEstatus)
        Me.Controls.Add(Me.cmdAceptar)
        Me.Controls.Add(Me.cmdCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCerrarCasoCRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modificar Estatus del Caso"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gpEstatus.ResumeLayout(False)
        Me.gpEstatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFolioCaso As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIdCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtGeneraCaso As System.Windows.Forms.TextBox
    Friend WithEvents txtId_Genera As System.Windows.Forms.TextBox
    Friend WithEvents gpEstatus As System.Windows.Forms.GroupBox
    Friend WithEvents OptActivo As System.Windows.Forms.RadioButton
    Friend WithEvents OptDetenido As System.Windows.Forms.RadioButton
    Friend WithEvents OptCancelado As System.Windows.Forms.RadioButton
    Friend WithEvents OptRechazado As System.Windows.Forms.RadioButton
    Friend WithEvents OptFinalizado As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNuevoEstatus As System.Windows.Forms.TextBox
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
End Class
