<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPedidoArticulosTaller
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPedidoArticulosTaller))
        Me.FramePedido = New System.Windows.Forms.GroupBox()
        Me.txtCostoMax = New System.Windows.Forms.TextBox()
        Me.txtCostoMin = New System.Windows.Forms.TextBox()
        Me.txtAccion = New System.Windows.Forms.TextBox()
        Me.txtImporteC = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtImporteP = New System.Windows.Forms.TextBox()
        Me.txtIva = New System.Windows.Forms.TextBox()
        Me.txtTotalP = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtImpuestoP = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPrecioVta = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDepto = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMarca = New System.Windows.Forms.TextBox()
        Me.txtId_Cliente = New System.Windows.Forms.TextBox()
        Me.txtTotalC = New System.Windows.Forms.TextBox()
        Me.TxtImpuestosC = New System.Windows.Forms.TextBox()
        Me.lblE3 = New System.Windows.Forms.Label()
        Me.TxtDisponible = New System.Windows.Forms.TextBox()
        Me.lblE2 = New System.Windows.Forms.Label()
        Me.TxtPedida = New System.Windows.Forms.TextBox()
        Me.lblE1 = New System.Windows.Forms.Label()
        Me.TxtExistencia = New System.Windows.Forms.TextBox()
        Me.cmdBuscaArtiConsulta = New System.Windows.Forms.Button()
        Me.txtNomArticulo = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtDivision = New System.Windows.Forms.TextBox()
        Me.txtCodigoReferencia = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtSucursal = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TxtFormato = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtPedido = New System.Windows.Forms.TextBox()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblC1 = New System.Windows.Forms.Label()
        Me.TxtArticulo = New System.Windows.Forms.TextBox()
        Me.TxtCosto = New System.Windows.Forms.TextBox()
        Me.lblC2 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtUm = New System.Windows.Forms.TextBox()
        Me.TxtPrecioLista = New System.Windows.Forms.TextBox()
        Me.FramePedido.SuspendLayout()
        Me.SuspendLayout()
        '
        'FramePedido
        '
        Me.FramePedido.BackColor = System.Drawing.SystemColors.Control
        Me.FramePedido.Controls.Add(Me.TxtPrecioLista)
        Me.FramePedido.Controls.Add(Me.txtCostoMax)
        Me.FramePedido.Controls.Add(Me.txtCostoMin)
        Me.FramePedido.Controls.Add(Me.txtAccion)
        Me.FramePedido.Controls.Add(Me.txtImporteC)
        Me.FramePedido.Controls.Add(Me.Label12)
        Me.FramePedido.Controls.Add(Me.txtImporteP)
        Me.FramePedido.Controls.Add(Me.txtIva)
        Me.FramePedido.Controls.Add(Me.txtTotalP)
        Me.FramePedido.Controls.Add(Me.Label11)
        Me.FramePedido.Controls.Add(Me.Label7)
        Me.FramePedido.Controls.Add(Me.txtImpuestoP)
        Me.FramePedido.Controls.Add(Me.Label8)
        Me.FramePedido.Controls.Add(Me.Label6)
        Me.FramePedido.Controls.Add(Me.Label2)
        Me.FramePedido.Controls.Add(Me.txtPrecioVta)
        Me.FramePedido.Controls.Add(Me.Label3)
        Me.FramePedido.Controls.Add(Me.txtDepto)
        Me.FramePedido.Controls.Add(Me.Label1)
        Me.FramePedido.Controls.Add(Me.txtMarca)
        Me.FramePedido.Controls.Add(Me.txtId_Cliente)
        Me.FramePedido.Controls.Add(Me.txtTotalC)
        Me.FramePedido.Controls.Add(Me.TxtImpuestosC)
        Me.FramePedido.Controls.Add(Me.lblE3)
        Me.FramePedido.Controls.Add(Me.TxtDisponible)
        Me.FramePedido.Controls.Add(Me.lblE2)
        Me.FramePedido.Controls.Add(Me.TxtPedida)
        Me.FramePedido.Controls.Add(Me.lblE1)
        Me.FramePedido.Controls.Add(Me.TxtExistencia)
        Me.FramePedido.Controls.Add(Me.cmdBuscaArtiConsulta)
        Me.FramePedido.Controls.Add(Me.txtNomArticulo)
        Me.FramePedido.Controls.Add(Me.Button2)
        Me.FramePedido.Controls.Add(Me.Label20)
        Me.FramePedido.Controls.Add(Me.txtDivision)
        Me.FramePedido.Controls.Add(Me.txtCodigoReferencia)
        Me.FramePedido.Controls.Add(Me.Label17)
        Me.FramePedido.Controls.Add(Me.Label9)
        Me.FramePedido.Controls.Add(Me.TxtCantidad)
        Me.FramePedido.Controls.Add(Me.Label10)
        Me.FramePedido.Controls.Add(Me.TxtSucursal)
        Me.FramePedido.Controls.Add(Me.Button1)
        Me.FramePedido.Controls.Add(Me.TxtFormato)
        Me.FramePedido.Controls.Add(Me.Label5)
        Me.FramePedido.Controls.Add(Me.TxtPedido)
        Me.FramePedido.Controls.Add(Me.CmdCancela)
        Me.FramePedido.Controls.Add(Me.CmdAceptar)
        Me.FramePedido.Controls.Add(Me.CmdSalir)
        Me.FramePedido.Controls.Add(Me.Label4)
        Me.FramePedido.Controls.Add(Me.lblC1)
        Me.FramePedido.Controls.Add(Me.TxtArticulo)
        Me.FramePedido.Controls.Add(Me.TxtCosto)
        Me.FramePedido.Controls.Add(Me.lblC2)
        Me.FramePedido.Controls.Add(Me.Label34)
        Me.FramePedido.Controls.Add(Me.Label19)
        Me.FramePedido.Controls.Add(Me.txtUm)
        Me.FramePedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FramePedido.Location = New System.Drawing.Point(0, 0)
        Me.FramePedido.Name = "FramePedido"
        Me.FramePedido.Size = New System.Drawing.Size(502, 250)
        Me.FramePedido.TabIndex = 11
        Me.FramePedido.TabStop = False
        Me.FramePedido.Text = "Detalle del Pedido de Compra"
        '
        'txtCostoMax
        '
        Me.txtCostoMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCostoMax.Enabled = False
        Me.txtCostoMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostoMax.Location = New System.Drawing.Point(169, 217)
        Me.txtCostoMax.Name = "txtCostoMax"
        Me.txtCostoMax.Size = New System.Drawing.Size(90, 21)
        Me.txtCostoMax.TabIndex = 404
        Me.txtCostoMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCostoMax.Visible = False
        '
        'txtCostoMin
        '
        Me.txtCostoMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCostoMin.Enabled = False
        Me.txtCostoMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostoMin.Location = New System.Drawing.Point(169, 195)
        Me.txtCostoMin.Name = "txtCostoMin"
        Me.txtCostoMin.Size = New System.Drawing.Size(90, 21)
        Me.txtCostoMin.TabIndex = 403
        Me.txtCostoMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCostoMin.Visible = False
        '
        'txtAccion
        '
        Me.txtAccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAccion.Enabled = False
        Me.txtAccion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccion.Location = New System.Drawing.Point(516, 73)
        Me.txtAccion.Multiline = True
        Me.txtAccion.Name = "txtAccion"
        Me.txtAccion.Size = New System.Drawing.Size(38, 21)
        Me.txtAccion.TabIndex = 401
        Me.txtAccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAccion.Visible = False
        '
        'txtImporteC
        '
        Me.txtImporteC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtImporteC.Enabled = False
        Me.txtImporteC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteC.Location = New System.Drawing.Point(73, 119)
        Me.txtImporteC.Name = "txtImporteC"
        Me.txtImporteC.Size = New System.Drawing.Size(90, 21)
        Me.txtImporteC.TabIndex = 400
        Me.txtImporteC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 123)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 399
        Me.Label12.Text = "Subtotal :"
        '
        'txtImporteP
        '
        Me.txtImporteP.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtImporteP.Enabled = False
        Me.txtImporteP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteP.Location = New System.Drawing.Point(244, 118)
        Me.txtImporteP.Name = "txtImporteP"
        Me.txtImporteP.Size = New System.Drawing.Size(90, 21)
        Me.txtImporteP.TabIndex = 398
        Me.txtImporteP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIva
        '
        Me.txtIva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIva.Enabled = False
        Me.txtIva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIva.Location = New System.Drawing.Point(250, 33)
        Me.txtIva.Name = "txtIva"
        Me.txtIva.Size = New System.Drawing.Size(58, 21)
        Me.txtIva.TabIndex = 397
        Me.txtIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalP
        '
        Me.txtTotalP.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotalP.Enabled = False
        Me.txtTotalP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalP.Location = New System.Drawing.Point(244, 163)
        Me.txtTotalP.Name = "txtTotalP"
        Me.txtTotalP.Size = New System.Drawing.Size(90, 21)
        Me.txtTotalP.TabIndex = 396
        Me.txtTotalP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(171, 166)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 13)
        Me.Label11.TabIndex = 395
        Me.Label11.Text = "Precio Neto :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(171, 145)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 394
        Me.Label7.Text = "Impuestos :"
        '
        'txtImpuestoP
        '
        Me.txtImpuestoP.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtImpuestoP.Enabled = False
        Me.txtImpuestoP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpuestoP.Location = New System.Drawing.Point(244, 141)
        Me.txtImpuestoP.Name = "txtImpuestoP"
        Me.txtImpuestoP.Size = New System.Drawing.Size(90, 21)
        Me.txtImpuestoP.TabIndex = 392
        Me.txtImpuestoP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(171, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 393
        Me.Label8.Text = "Subtotal :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 390
        Me.Label6.Text = "Impuestos :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(169, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 389
        Me.Label2.Text = "Precio Venta :"
        '
        'txtPrecioVta
        '
        Me.txtPrecioVta.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrecioVta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioVta.Location = New System.Drawing.Point(244, 97)
        Me.txtPrecioVta.Name = "txtPrecioVta"
        Me.txtPrecioVta.Size = New System.Drawing.Size(90, 21)
        Me.txtPrecioVta.TabIndex = 14
        Me.txtPrecioVta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(241, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 387
        Me.Label3.Text = "Division"
        '
        'txtDepto
        '
        Me.txtDepto.BackColor = System.Drawing.Color.White
        Me.txtDepto.Enabled = False
        Me.txtDepto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepto.Location = New System.Drawing.Point(407, 11)
        Me.txtDepto.Name = "txtDepto"
        Me.txtDepto.Size = New System.Drawing.Size(90, 21)
        Me.txtDepto.TabIndex = 386
        Me.txtDepto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(431, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 385
        Me.Label1.Text = "Depto"
        '
        'txtMarca
        '
        Me.txtMarca.BackColor = System.Drawing.Color.White
        Me.txtMarca.Enabled = False
        Me.txtMarca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarca.Location = New System.Drawing.Point(311, 11)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(90, 21)
        Me.txtMarca.TabIndex = 384
        Me.txtMarca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtId_Cliente
        '
        Me.txtId_Cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtId_Cliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtId_Cliente.Enabled = False
        Me.txtId_Cliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_Cliente.Location = New System.Drawing.Point(516, 51)
        Me.txtId_Cliente.Multiline = True
        Me.txtId_Cliente.Name = "txtId_Cliente"
        Me.txtId_Cliente.Size = New System.Drawing.Size(90, 21)
        Me.txtId_Cliente.TabIndex = 382
        Me.txtId_Cliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtId_Cliente.Visible = False
        '
        'txtTotalC
        '
        Me.txtTotalC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotalC.Enabled = False
        Me.txtTotalC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalC.Location = New System.Drawing.Point(73, 162)
        Me.txtTotalC.Name = "txtTotalC"
        Me.txtTotalC.Size = New System.Drawing.Size(90, 21)
        Me.txtTotalC.TabIndex = 376
        Me.txtTotalC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtImpuestosC
        '
        Me.TxtImpuestosC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtImpuestosC.Enabled = False
        Me.TxtImpuestosC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpuestosC.Location = New System.Drawing.Point(73, 141)
        Me.TxtImpuestosC.Name = "TxtImpuestosC"
        Me.TxtImpuestosC.Size = New System.Drawing.Size(90, 21)
        Me.TxtImpuestosC.TabIndex = 21
        Me.TxtImpuestosC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblE3
        '
        Me.lblE3.AutoSize = True
        Me.lblE3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE3.Location = New System.Drawing.Point(350, 142)
        Me.lblE3.Name = "lblE3"
        Me.lblE3.Size = New System.Drawing.Size(71, 13)
        Me.lblE3.TabIndex = 374
        Me.lblE3.Text = "Disponible :"
        '
        'TxtDisponible
        '
        Me.TxtDisponible.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDisponible.Enabled = False
        Me.TxtDisponible.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDisponible.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtDisponible.Location = New System.Drawing.Point(421, 138)
        Me.TxtDisponible.Name = "TxtDisponible"
        Me.TxtDisponible.Size = New System.Drawing.Size(74, 21)
        Me.TxtDisponible.TabIndex = 373
        Me.TxtDisponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblE2
        '
        Me.lblE2.AutoSize = True
        Me.lblE2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE2.Location = New System.Drawing.Point(350, 120)
        Me.lblE2.Name = "lblE2"
        Me.lblE2.Size = New System.Drawing.Size(57, 13)
        Me.lblE2.TabIndex = 372
        Me.lblE2.Text = "Pedidos :"
        '
        'TxtPedida
        '
        Me.TxtPedida.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPedida.Enabled = False
        Me.TxtPedida.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPedida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPedida.Location = New System.Drawing.Point(421, 116)
        Me.TxtPedida.Name = "TxtPedida"
        Me.TxtPedida.Size = New System.Drawing.Size(75, 21)
        Me.TxtPedida.TabIndex = 370
        Me.TxtPedida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblE1
        '
        Me.lblE1.AutoSize = True
        Me.lblE1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE1.Location = New System.Drawing.Point(350, 98)
        Me.lblE1.Name = "lblE1"
        Me.lblE1.Size = New System.Drawing.Size(70, 13)
        Me.lblE1.TabIndex = 369
        Me.lblE1.Text = "Existencia :"
        '
        'TxtExistencia
        '
        Me.TxtExistencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtExistencia.Enabled = False
        Me.TxtExistencia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExistencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtExistencia.Location = New System.Drawing.Point(421, 93)
        Me.TxtExistencia.Name = "TxtExistencia"
        Me.TxtExistencia.Size = New System.Drawing.Size(75, 21)
        Me.TxtExistencia.TabIndex = 368
        Me.TxtExistencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdBuscaArtiConsulta
        '
        Me.cmdBuscaArtiConsulta.Enabled = False
        Me.cmdBuscaArtiConsulta.Image = CType(resources.GetObject("cmdBuscaArtiConsulta.Image"), System.Drawing.Image)
        Me.cmdBuscaArtiConsulta.Location = New System.Drawing.Point(92, 31)
        Me.cmdBuscaArtiConsulta.Name = "cmdBuscaArtiConsulta"
        Me.cmdBuscaArtiConsulta.Size = New System.Drawing.Size(21, 23)
        Me.cmdBuscaArtiConsulta.TabIndex = 12
        Me.cmdBuscaArtiConsulta.UseVisualStyleBackColor = True
        '
        'txtNomArticulo
        '
        Me.txtNomArticulo.BackColor = System.Drawing.Color.White
        Me.txtNomArticulo.Enabled = False
        Me.txtNomArticulo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomArticulo.Location = New System.Drawing.Point(10, 55)
        Me.txtNomArticulo.Name = "txtNomArticulo"
        Me.txtNomArticulo.Size = New System.Drawing.Size(487, 21)
        Me.txtNomArticulo.TabIndex = 13
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(10, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(485, 10)
        Me.Button2.TabIndex = 364
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(329, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 13)
        Me.Label20.TabIndex = 362
        Me.Label20.Text = "Marca"
        '
        'txtDivision
        '
        Me.txtDivision.BackColor = System.Drawing.Color.White
        Me.txtDivision.Enabled = False
        Me.txtDivision.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDivision.Location = New System.Drawing.Point(219, 11)
        Me.txtDivision.Name = "txtDivision"
        Me.txtDivision.Size = New System.Drawing.Size(90, 21)
        Me.txtDivision.TabIndex = 15
        Me.txtDivision.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCodigoReferencia
        '
        Me.txtCodigoReferencia.BackColor = System.Drawing.Color.White
        Me.txtCodigoReferencia.Enabled = False
        Me.txtCodigoReferencia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoReferencia.Location = New System.Drawing.Point(117, 33)
        Me.txtCodigoReferencia.Name = "txtCodigoReferencia"
        Me.txtCodigoReferencia.Size = New System.Drawing.Size(90, 21)
        Me.txtCodigoReferencia.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(-3, 221)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 13)
        Me.Label17.TabIndex = 356
        Me.Label17.Text = "Formato       :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(353, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 353
        Me.Label9.Text = "Cantidad  :"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.BackColor = System.Drawing.Color.White
        Me.TxtCantidad.Enabled = False
        Me.TxtCantidad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCantidad.Location = New System.Drawing.Point(420, 160)
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.Size = New System.Drawing.Size(74, 21)
        Me.TxtCantidad.TabIndex = 15
        Me.TxtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(329, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 352
        Me.Label10.Text = "Almacen  :"
        '
        'TxtSucursal
        '
        Me.TxtSucursal.BackColor = System.Drawing.Color.White
        Me.TxtSucursal.Enabled = False
        Me.TxtSucursal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSucursal.Location = New System.Drawing.Point(384, 33)
        Me.TxtSucursal.Name = "TxtSucursal"
        Me.TxtSucursal.Size = New System.Drawing.Size(113, 21)
        Me.TxtSucursal.TabIndex = 351
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(6, 183)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(490, 11)
        Me.Button1.TabIndex = 348
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TxtFormato
        '
        Me.TxtFormato.BackColor = System.Drawing.Color.White
        Me.TxtFormato.Enabled = False
        Me.TxtFormato.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFormato.Location = New System.Drawing.Point(73, 217)
        Me.TxtFormato.Name = "TxtFormato"
        Me.TxtFormato.Size = New System.Drawing.Size(90, 21)
        Me.TxtFormato.TabIndex = 26
        Me.TxtFormato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-3, 198)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 347
        Me.Label5.Text = "Pedido          :"
        '
        'TxtPedido
        '
        Me.TxtPedido.BackColor = System.Drawing.Color.White
        Me.TxtPedido.Enabled = False
        Me.TxtPedido.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPedido.Location = New System.Drawing.Point(73, 195)
        Me.TxtPedido.Name = "TxtPedido"
        Me.TxtPedido.Size = New System.Drawing.Size(90, 21)
        Me.TxtPedido.TabIndex = 25
        Me.TxtPedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CmdCancela
        '
        Me.CmdCancela.BackColor = System.Drawing.Color.White
        Me.CmdCancela.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdCancela.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancela.Image = CType(resources.GetObject("CmdCancela.Image"), System.Drawing.Image)
        Me.CmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdCancela.Location = New System.Drawing.Point(343, 199)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(75, 43)
        Me.CmdCancela.TabIndex = 17
        Me.CmdCancela.Text = "&Cancelar"
        Me.CmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdCancela.UseVisualStyleBackColor = False
        '
        'CmdAceptar
        '
        Me.CmdAceptar.BackColor = System.Drawing.Color.White
        Me.CmdAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdAceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAceptar.Image = CType(resources.GetObject("CmdAceptar.Image"), System.Drawing.Image)
        Me.CmdAceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdAceptar.Location = New System.Drawing.Point(265, 199)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(75, 43)
        Me.CmdAceptar.TabIndex = 16
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'CmdSalir
        '
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalir.Location = New System.Drawing.Point(420, 199)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(74, 43)
        Me.CmdSalir.TabIndex = 26
        Me.CmdSalir.Text = "&Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(215, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 344
        Me.Label4.Text = "IVA :"
        '
        'lblC1
        '
        Me.lblC1.AutoSize = True
        Me.lblC1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC1.Location = New System.Drawing.Point(6, 100)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(42, 13)
        Me.lblC1.TabIndex = 341
        Me.lblC1.Text = "Costo :"
        '
        'TxtArticulo
        '
        Me.TxtArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtArticulo.Enabled = False
        Me.TxtArticulo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArticulo.Location = New System.Drawing.Point(10, 32)
        Me.TxtArticulo.Multiline = True
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.Size = New System.Drawing.Size(90, 21)
        Me.TxtArticulo.TabIndex = 11
        Me.TxtArticulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtCosto
        '
        Me.TxtCosto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtCosto.Enabled = False
        Me.TxtCosto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCosto.Location = New System.Drawing.Point(73, 97)
        Me.TxtCosto.Name = "TxtCosto"
        Me.TxtCosto.Size = New System.Drawing.Size(90, 21)
        Me.TxtCosto.TabIndex = 17
        Me.TxtCosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblC2
        '
        Me.lblC2.AutoSize = True
        Me.lblC2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC2.Location = New System.Drawing.Point(9, 163)
        Me.lblC2.Name = "lblC2"
        Me.lblC2.Size = New System.Drawing.Size(65, 13)
        Me.lblC2.TabIndex = 343
        Me.lblC2.Text = "Costo Neto:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(10, 17)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(71, 13)
        Me.Label34.TabIndex = 340
        Me.Label34.Text = "Articulo        :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(126, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 13)
        Me.Label19.TabIndex = 360
        Me.Label19.Text = "Codigo Ref :"
        '
        'txtUm
        '
        Me.txtUm.BackColor = System.Drawing.Color.White
        Me.txtUm.Enabled = False
        Me.txtUm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUm.Location = New System.Drawing.Point(119, 31)
        Me.txtUm.Name = "txtUm"
        Me.txtUm.Size = New System.Drawing.Size(90, 21)
        Me.txtUm.TabIndex = 402
        Me.txtUm.Visible = False
        '
        'TxtPrecioLista
        '
        Me.TxtPrecioLista.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPrecioLista.Enabled = False
        Me.TxtPrecioLista.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrecioLista.Location = New System.Drawing.Point(404, 55)
        Me.TxtPrecioLista.Name = "TxtPrecioLista"
        Me.TxtPrecioLista.Size = New System.Drawing.Size(90, 21)
        Me.TxtPrecioLista.TabIndex = 405
        Me.TxtPrecioLista.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPrecioLista.Visible = False
        '
        'FrmPedidoArticulosTaller
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(502, 250)
        Me.Controls.Add(Me.FramePedido)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPedidoArticulosTaller"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Articulos del Pedido"
        Me.FramePedido.ResumeLayout(False)
        Me.FramePedido.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FramePedido As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtSucursal As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TxtFormato As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtPedido As System.Windows.Forms.TextBox
    Private WithEvents CmdCancela As System.Windows.Forms.Button
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblC2 As System.Windows.Forms.Label
    Friend WithEvents lblC1 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TxtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents TxtCosto As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoReferencia As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtDivision As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmdBuscaArtiConsulta As System.Windows.Forms.Button
    Friend WithEvents txtNomArticulo As System.Windows.Forms.TextBox
    Friend WithEvents lblE3 As System.Windows.Forms.Label
    Friend WithEvents TxtDisponible As System.Windows.Forms.TextBox
    Friend WithEvents lblE2 As System.Windows.Forms.Label
    Friend WithEvents TxtPedida As System.Windows.Forms.TextBox
    Friend WithEvents lblE1 As System.Windows.Forms.Label
    Friend WithEvents TxtExistencia As System.Windows.Forms.TextBox
    Friend WithEvents TxtImpuestosC As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalC As System.Windows.Forms.TextBox
    Friend WithEvents txtId_Cliente As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDepto As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMarca As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtImpuestoP As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPrecioVta As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalP As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtIva As System.Windows.Forms.TextBox
    Friend WithEvents txtImporteC As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtImporteP As System.Windows.Forms.TextBox
    Friend WithEvents txtAccion As System.Windows.Forms.TextBox
    Friend WithEvents txtUm As TextBox
    Friend WithEvents txtCostoMax As System.Windows.Forms.TextBox
    Friend WithEvents txtCostoMin As System.Windows.Forms.TextBox
    Friend WithEvents TxtPrecioLista As TextBox
End Class
