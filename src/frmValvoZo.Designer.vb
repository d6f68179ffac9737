<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmValvoZo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmValvoZo))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.dlgDialog = New System.Windows.Forms.OpenFileDialog()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbCat = New System.Windows.Forms.PictureBox()
        CType(Me.pbCat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'dlgDialog
        '
        Me.dlgDialog.FileName = "OpenFileDialog1"
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "alfa-Clientes.png")
        Me.imgList.Images.SetKeyName(1, "alfa-Taller.png")
        Me.imgList.Images.SetKeyName(2, "alfa-Tesoreria.png")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(581, 206)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 37)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = ".net"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pbCat
        '
        Me.pbCat.BackColor = System.Drawing.Color.Transparent
        Me.pbCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbCat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbCat.Image = CType(resources.GetObject("pbCat.Image"), System.Drawing.Image)
        Me.pbCat.Location = New System.Drawing.Point(0, 0)
        Me.pbCat.Margin = New System.Windows.Forms.Padding(4)
        Me.pbCat.Name = "pbCat"
        Me.pbCat.Size = New System.Drawing.Size(665, 252)
        Me.pbCat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCat.TabIndex = 9
        Me.pbCat.TabStop = False
        '
        'frmValvoZo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(665, 252)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbCat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmValvoZo"
        Me.Opacity = 0.9R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TransparencyKey = System.Drawing.Color.Gainsboro
        CType(Me.pbCat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents dlgDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents pbCat As System.Windows.Forms.PictureBox
End Class
