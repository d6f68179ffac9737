<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelImagen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelImagen))
        Me.pBox = New System.Windows.Forms.PictureBox()
        Me.TxtImagen = New System.Windows.Forms.TextBox()
        Me.CmdRegresar = New System.Windows.Forms.Button()
        CType(Me.pBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pBox
        '
        Me.pBox.BackColor = System.Drawing.Color.White
        Me.pBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pBox.Location = New System.Drawing.Point(0, 0)
        Me.pBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pBox.Name = "pBox"
        Me.pBox.Size = New System.Drawing.Size(778, 812)
        Me.pBox.TabIndex = 363
        Me.pBox.TabStop = False
        '
        'TxtImagen
        '
        Me.TxtImagen.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtImagen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImagen.Location = New System.Drawing.Point(15, 652)
        Me.TxtImagen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtImagen.Name = "TxtImagen"
        Me.TxtImagen.Size = New System.Drawing.Size(199, 24)
        Me.TxtImagen.TabIndex = 364
        Me.TxtImagen.Visible = False
        '
        'CmdRegresar
        '
        Me.CmdRegresar.BackColor = System.Drawing.Color.White
        Me.CmdRegresar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRegresar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRegresar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRegresar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRegresar.Image = CType(resources.GetObject("CmdRegresar.Image"), System.Drawing.Image)
        Me.CmdRegresar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdRegresar.Location = New System.Drawing.Point(668, 760)
        Me.CmdRegresar.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdRegresar.Name = "CmdRegresar"
        Me.CmdRegresar.Size = New System.Drawing.Size(107, 49)
        Me.CmdRegresar.TabIndex = 365
        Me.CmdRegresar.Text = "&Regresar"
        Me.CmdRegresar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdRegresar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdRegresar.UseVisualStyleBackColor = False
        '
        'FrmSelImagen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 812)
        Me.Controls.Add(Me.CmdRegresar)
        Me.Controls.Add(Me.TxtImagen)
        Me.Controls.Add(Me.pBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSelImagen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmSelImagen"
        CType(Me.pBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents pBox As PictureBox
    Friend WithEvents TxtImagen As TextBox
    Private WithEvents CmdRegresar As Button
End Class
