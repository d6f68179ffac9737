<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInspeccionMaquinaria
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
        Me.FrameOrigen = New System.Windows.Forms.GroupBox()
        Me.lbl_Origen = New System.Windows.Forms.Label()
        Me.lblMovimientoOrigen = New System.Windows.Forms.Label()
        Me.lblTipo = New System.Windows.Forms.Label()
        Me.txtAccion = New System.Windows.Forms.TextBox()
        Me.GpoCheckList = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboResponsable = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboFolio = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSerie = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFolio = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtHoras = New System.Windows.Forms.TextBox()
        Me.GpoMaquinaria = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtId_Maquinaria = New System.Windows.Forms.TextBox()
        Me.BtnBuscaMaquinaria = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNomCliente = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTipoMaquinaria = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMarca = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtModelo = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSerieChasis = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSerieMotor = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSerieTransmision = New System.Windows.Forms.TextBox()
        Me.GpoTraslado = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDeDir = New System.Windows.Forms.TextBox()
        Me.txtDeCiudad = New System.Windows.Forms.TextBox()
        Me.txtDeEdo = New System.Windows.Forms.TextBox()
        Me.txtDePais = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtADir = New System.Windows.Forms.TextBox()
        Me.txtACiudad = New System.Windows.Forms.TextBox()
        Me.txtAEdo = New System.Windows.Forms.TextBox()
        Me.txtAPais = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtChofer = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CboTipoTransporte = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtTransporte = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtPlacas = New System.Windows.Forms.TextBox()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.FrameOrigen.SuspendLayout()
        Me.GpoCheckList.SuspendLayout()
        Me.GpoMaquinaria.SuspendLayout()
        Me.GpoTraslado.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrameOrigen
        '
        Me.FrameOrigen.Controls.Add(Me.lbl_Origen)
        Me.FrameOrigen.Controls.Add(Me.lblMovimientoOrigen)
        Me.FrameOrigen.Controls.Add(Me.lblTipo)
        Me.FrameOrigen.Controls.Add(Me.txtAccion)
        Me.FrameOrigen.Location = New System.Drawing.Point(12, 6)
        Me.FrameOrigen.Name = "FrameOrigen"
        Me.FrameOrigen.Size = New System.Drawing.Size(736, 50)
        Me.FrameOrigen.TabIndex = 0
        Me.FrameOrigen.TabStop = False
        Me.FrameOrigen.Text = "Origen"
        '
        'lbl_Origen
        '
        Me.lbl_Origen.AutoSize = True
        Me.lbl_Origen.Location = New System.Drawing.Point(12, 22)
        Me.lbl_Origen.Name = "lbl_Origen"
        Me.lbl_Origen.Size = New System.Drawing.Size(0, 13)
        Me.lbl_Origen.TabIndex = 0
        '
        'lblMovimientoOrigen
        '
        Me.lblMovimientoOrigen.AutoSize = True
        Me.lblMovimientoOrigen.Location = New System.Drawing.Point(420, 22)
        Me.lblMovimientoOrigen.Name = "lblMovimientoOrigen"
        Me.lblMovimientoOrigen.Size = New System.Drawing.Size(0, 13)
        Me.lblMovimientoOrigen.TabIndex = 1
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Location = New System.Drawing.Point(600, 22)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(0, 13)
        Me.lblTipo.TabIndex = 2
        '
        'txtAccion
        '
        Me.txtAccion.Location = New System.Drawing.Point(680, 19)
        Me.txtAccion.Name = "txtAccion"
        Me.txtAccion.Size = New System.Drawing.Size(40, 20)
        Me.txtAccion.TabIndex = 3
        Me.txtAccion.Visible = False
        '
        'GpoCheckList
        '
        Me.GpoCheckList.Controls.Add(Me.Label1)
        Me.GpoCheckList.Controls.Add(Me.CboResponsable)
        Me.GpoCheckList.Controls.Add(Me.Label2)
        Me.GpoCheckList.Controls.Add(Me.CboFolio)
        Me.GpoCheckList.Controls.Add(Me.Label3)
        Me.GpoCheckList.Controls.Add(Me.txtSerie)
        Me.GpoCheckList.Controls.Add(Me.Label4)
        Me.GpoCheckList.Controls.Add(Me.txtFolio)
        Me.GpoCheckList.Controls.Add(Me.Label5)
        Me.GpoCheckList.Controls.Add(Me.DpFecha)
        Me.GpoCheckList.Controls.Add(Me.Label6)
        Me.GpoCheckList.Controls.Add(Me.txtHoras)
        Me.GpoCheckList.Location = New System.Drawing.Point(12, 62)
        Me.GpoCheckList.Name = "GpoCheckList"
        Me.GpoCheckList.Size = New System.Drawing.Size(736, 80)
        Me.GpoCheckList.TabIndex = 1
        Me.GpoCheckList.TabStop = False
        Me.GpoCheckList.Text = "Check List"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Responsable :"
        '
        'CboResponsable
        '
        Me.CboResponsable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboResponsable.FormattingEnabled = True
        Me.CboResponsable.Location = New System.Drawing.Point(100, 19)
        Me.CboResponsable.Name = "CboResponsable"
        Me.CboResponsable.Size = New System.Drawing.Size(260, 21)
        Me.CboResponsable.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(380, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Folio Libre :"
        '
        'CboFolio
        '
        Me.CboFolio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFolio.FormattingEnabled = True
        Me.CboFolio.Location = New System.Drawing.Point(460, 19)
        Me.CboFolio.Name = "CboFolio"
        Me.CboFolio.Size = New System.Drawing.Size(150, 21)
        Me.CboFolio.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Serie :"
        '
        'txtSerie
        '
        Me.txtSerie.Enabled = False
        Me.txtSerie.Location = New System.Drawing.Point(100, 48)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(80, 20)
        Me.txtSerie.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(190, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Folio :"
        '
        'txtFolio
        '
        Me.txtFolio.Enabled = False
        Me.txtFolio.Location = New System.Drawing.Point(235, 48)
        Me.txtFolio.Name = "txtFolio"
        Me.txtFolio.Size = New System.Drawing.Size(80, 20)
        Me.txtFolio.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(330, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Fecha :"
        '
        'DpFecha
        '
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(380, 48)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(100, 20)
        Me.DpFecha.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(500, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Horas :"
        '
        'txtHoras
        '
        Me.txtHoras.Location = New System.Drawing.Point(550, 48)
        Me.txtHoras.Name = "txtHoras"
        Me.txtHoras.Size = New System.Drawing.Size(80, 20)
        Me.txtHoras.TabIndex = 11
        '
        'GpoMaquinaria
        '
        Me.GpoMaquinaria.Controls.Add(Me.Label7)
        Me.GpoMaquinaria.Controls.Add(Me.TxtId_Maquinaria)
        Me.GpoMaquinaria.Controls.Add(Me.BtnBuscaMaquinaria)
        Me.GpoMaquinaria.Controls.Add(Me.Label8)
        Me.GpoMaquinaria.Controls.Add(Me.txtNomCliente)
        Me.GpoMaquinaria.Controls.Add(Me.Label9)
        Me.GpoMaquinaria.Controls.Add(Me.txtTipoMaquinaria)
        Me.GpoMaquinaria.Controls.Add(Me.Label10)
        Me.GpoMaquinaria.Controls.Add(Me.txtMarca)
        Me.GpoMaquinaria.Controls.Add(Me.Label11)
        Me.GpoMaquinaria.Controls.Add(Me.txtModelo)
        Me.GpoMaquinaria.Controls.Add(Me.Label12)
        Me.GpoMaquinaria.Controls.Add(Me.txtSerieChasis)
        Me.GpoMaquinaria.Controls.Add(Me.Label13)
        Me.GpoMaquinaria.Controls.Add(Me.txtSerieMotor)
        Me.GpoMaquinaria.Controls.Add(Me.Label14)
        Me.GpoMaquinaria.Controls.Add(Me.txtSerieTransmision)
        Me.GpoMaquinaria.Location = New System.Drawing.Point(12, 148)
        Me.GpoMaquinaria.Name = "GpoMaquinaria"
        Me.GpoMaquinaria.Size = New System.Drawing.Size(736, 110)
        Me.GpoMaquinaria.TabIndex = 2
        Me.GpoMaquinaria.TabStop = False
        Me.GpoMaquinaria.Text = "Maquinaria"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Id Maquinaria :"
        '
        'TxtId_Maquinaria
        '
        Me.TxtId_Maquinaria.Location = New System.Drawing.Point(100, 19)
        Me.TxtId_Maquinaria.Name = "TxtId_Maquinaria"
        Me.TxtId_Maquinaria.Size = New System.Drawing.Size(70, 20)
        Me.TxtId_Maquinaria.TabIndex = 1
        '
        'BtnBuscaMaquinaria
        '
        Me.BtnBuscaMaquinaria.Location = New System.Drawing.Point(175, 18)
        Me.BtnBuscaMaquinaria.Name = "BtnBuscaMaquinaria"
        Me.BtnBuscaMaquinaria.Size = New System.Drawing.Size(30, 22)
        Me.BtnBuscaMaquinaria.TabIndex = 2
        Me.BtnBuscaMaquinaria.Text = "..."
        Me.BtnBuscaMaquinaria.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(220, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Cliente :"
        '
        'txtNomCliente
        '
        Me.txtNomCliente.Enabled = False
        Me.txtNomCliente.Location = New System.Drawing.Point(275, 19)
        Me.txtNomCliente.Name = "txtNomCliente"
        Me.txtNomCliente.Size = New System.Drawing.Size(445, 20)
        Me.txtNomCliente.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Tipo :"
        '
        'txtTipoMaquinaria
        '
        Me.txtTipoMaquinaria.Enabled = False
        Me.txtTipoMaquinaria.Location = New System.Drawing.Point(100, 48)
        Me.txtTipoMaquinaria.Name = "txtTipoMaquinaria"
        Me.txtTipoMaquinaria.Size = New System.Drawing.Size(150, 20)
        Me.txtTipoMaquinaria.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(260, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Marca :"
        '
        'txtMarca
        '
        Me.txtMarca.Enabled = False
        Me.txtMarca.Location = New System.Drawing.Point(310, 48)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(150, 20)
        Me.txtMarca.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(470, 51)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Modelo :"
        '
        'txtModelo
        '
        Me.txtModelo.Enabled = False
        Me.txtModelo.Location = New System.Drawing.Point(530, 48)
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Size = New System.Drawing.Size(190, 20)
        Me.txtModelo.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Serie Chasis :"
        '
        'txtSerieChasis
        '
        Me.txtSerieChasis.Enabled = False
        Me.txtSerieChasis.Location = New System.Drawing.Point(100, 77)
        Me.txtSerieChasis.Name = "txtSerieChasis"
        Me.txtSerieChasis.Size = New System.Drawing.Size(150, 20)
        Me.txtSerieChasis.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(260, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "S. Motor :"
        '
        'txtSerieMotor
        '
        Me.txtSerieMotor.Enabled = False
        Me.txtSerieMotor.Location = New System.Drawing.Point(320, 77)
        Me.txtSerieMotor.Name = "txtSerieMotor"
        Me.txtSerieMotor.Size = New System.Drawing.Size(150, 20)
        Me.txtSerieMotor.TabIndex = 14
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(480, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "S. Transm. :"
        '
        'txtSerieTransmision
        '
        Me.txtSerieTransmision.Enabled = False
        Me.txtSerieTransmision.Location = New System.Drawing.Point(555, 77)
        Me.txtSerieTransmision.Name = "txtSerieTransmision"
        Me.txtSerieTransmision.Size = New System.Drawing.Size(165, 20)
        Me.txtSerieTransmision.TabIndex = 16
        '
        'GpoTraslado
        '
        Me.GpoTraslado.Controls.Add(Me.Label15)
        Me.GpoTraslado.Controls.Add(Me.txtDeDir)
        Me.GpoTraslado.Controls.Add(Me.txtDeCiudad)
        Me.GpoTraslado.Controls.Add(Me.txtDeEdo)
        Me.GpoTraslado.Controls.Add(Me.txtDePais)
        Me.GpoTraslado.Controls.Add(Me.Label16)
        Me.GpoTraslado.Controls.Add(Me.txtADir)
        Me.GpoTraslado.Controls.Add(Me.txtACiudad)
        Me.GpoTraslado.Controls.Add(Me.txtAEdo)
        Me.GpoTraslado.Controls.Add(Me.txtAPais)
        Me.GpoTraslado.Controls.Add(Me.Label17)
        Me.GpoTraslado.Controls.Add(Me.txtChofer)
        Me.GpoTraslado.Controls.Add(Me.Label18)
        Me.GpoTraslado.Controls.Add(Me.CboTipoTransporte)
        Me.GpoTraslado.Controls.Add(Me.Label19)
        Me.GpoTraslado.Controls.Add(Me.txtTransporte)
        Me.GpoTraslado.Controls.Add(Me.Label20)
        Me.GpoTraslado.Controls.Add(Me.txtPlacas)
        Me.GpoTraslado.Location = New System.Drawing.Point(12, 264)
        Me.GpoTraslado.Name = "GpoTraslado"
        Me.GpoTraslado.Size = New System.Drawing.Size(736, 140)
        Me.GpoTraslado.TabIndex = 3
        Me.GpoTraslado.TabStop = False
        Me.GpoTraslado.Text = "Traslado"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "De :"
        '
        'txtDeDir
        '
        Me.txtDeDir.Location = New System.Drawing.Point(100, 19)
        Me.txtDeDir.Name = "txtDeDir"
        Me.txtDeDir.Size = New System.Drawing.Size(250, 20)
        Me.txtDeDir.TabIndex = 1
        '
        'txtDeCiudad
        '
        Me.txtDeCiudad.Location = New System.Drawing.Point(355, 19)
        Me.txtDeCiudad.Name = "txtDeCiudad"
        Me.txtDeCiudad.Size = New System.Drawing.Size(120, 20)
        Me.txtDeCiudad.TabIndex = 2
        '
        'txtDeEdo
        '
        Me.txtDeEdo.Location = New System.Drawing.Point(480, 19)
        Me.txtDeEdo.Name = "txtDeEdo"
        Me.txtDeEdo.Size = New System.Drawing.Size(120, 20)
        Me.txtDeEdo.TabIndex = 3
        '
        'txtDePais
        '
        Me.txtDePais.Location = New System.Drawing.Point(605, 19)
        Me.txtDePais.Name = "txtDePais"
        Me.txtDePais.Size = New System.Drawing.Size(115, 20)
        Me.txtDePais.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 51)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "A :"
        '
        'txtADir
        '
        Me.txtADir.Location = New System.Drawing.Point(100, 48)
        Me.txtADir.Name = "txtADir"
        Me.txtADir.Size = New System.Drawing.Size(250, 20)
        Me.txtADir.TabIndex = 6
        '
        'txtACiudad
        '
        Me.txtACiudad.Location = New System.Drawing.Point(355, 48)
        Me.txtACiudad.Name = "txtACiudad"
        Me.txtACiudad.Size = New System.Drawing.Size(120, 20)
        Me.txtACiudad.TabIndex = 7
        '
        'txtAEdo
        '
        Me.txtAEdo.Location = New System.Drawing.Point(480, 48)
        Me.txtAEdo.Name = "txtAEdo"
        Me.txtAEdo.Size = New System.Drawing.Size(120, 20)
        Me.txtAEdo.TabIndex = 8
        '
        'txtAPais
        '
        Me.txtAPais.Location = New System.Drawing.Point(605, 48)
        Me.txtAPais.Name = "txtAPais"
        Me.txtAPais.Size = New System.Drawing.Size(115, 20)
        Me.txtAPais.TabIndex = 9
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Chofer :"
        '
        'txtChofer
        '
        Me.txtChofer.Location = New System.Drawing.Point(100, 77)
        Me.txtChofer.Name = "txtChofer"
        Me.txtChofer.Size = New System.Drawing.Size(250, 20)
        Me.txtChofer.TabIndex = 11
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(360, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(102, 13)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Tipo Transporte :"
        '
        'CboTipoTransporte
        '
        Me.CboTipoTransporte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoTransporte.FormattingEnabled = True
        Me.CboTipoTransporte.Location = New System.Drawing.Point(460, 77)
        Me.CboTipoTransporte.Name = "CboTipoTransporte"
        Me.CboTipoTransporte.Size = New System.Drawing.Size(120, 21)
        Me.CboTipoTransporte.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 109)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 13)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Transporte :"
        '
        'txtTransporte
        '
        Me.txtTransporte.Location = New System.Drawing.Point(100, 106)
        Me.txtTransporte.Name = "txtTransporte"
        Me.txtTransporte.Size = New System.Drawing.Size(250, 20)
        Me.txtTransporte.TabIndex = 15
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(360, 109)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Placas :"
        '
        'txtPlacas
        '
        Me.txtPlacas.Location = New System.Drawing.Point(460, 106)
        Me.txtPlacas.Name = "txtPlacas"
        Me.txtPlacas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlacas.TabIndex = 17
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(560, 412)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(90, 30)
        Me.CmdAceptar.TabIndex = 4
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Location = New System.Drawing.Point(658, 412)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(90, 30)
        Me.CmdCancelar.TabIndex = 5
        Me.CmdCancelar.Text = "&Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'FrmInspeccionMaquinaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 452)
        Me.Controls.Add(Me.FrameOrigen)
        Me.Controls.Add(Me.GpoCheckList)
        Me.Controls.Add(Me.GpoMaquinaria)
        Me.Controls.Add(Me.GpoTraslado)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInspeccionMaquinaria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Check List de Maquinaria"
        Me.FrameOrigen.ResumeLayout(False)
        Me.FrameOrigen.PerformLayout()
        Me.GpoCheckList.ResumeLayout(False)
        Me.GpoCheckList.PerformLayout()
        Me.GpoMaquinaria.ResumeLayout(False)
        Me.GpoMaquinaria.PerformLayout()
        Me.GpoTraslado.ResumeLayout(False)
        Me.GpoTraslado.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FrameOrigen As System.Windows.Forms.GroupBox
    Public WithEvents lbl_Origen As System.Windows.Forms.Label
    Public WithEvents lblMovimientoOrigen As System.Windows.Forms.Label
    Public WithEvents lblTipo As System.Windows.Forms.Label
    Public WithEvents txtAccion As System.Windows.Forms.TextBox
    Friend WithEvents GpoCheckList As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboResponsable As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CboFolio As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txtSerie As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents txtFolio As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtHoras As System.Windows.Forms.TextBox
    Friend WithEvents GpoMaquinaria As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents TxtId_Maquinaria As System.Windows.Forms.TextBox
    Friend WithEvents BtnBuscaMaquinaria As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents txtNomCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents txtTipoMaquinaria As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents txtMarca As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents txtModelo As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents txtSerieChasis As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents txtSerieMotor As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents txtSerieTransmision As System.Windows.Forms.TextBox
    Friend WithEvents GpoTraslado As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtDeDir As System.Windows.Forms.TextBox
    Friend WithEvents txtDeCiudad As System.Windows.Forms.TextBox
    Friend WithEvents txtDeEdo As System.Windows.Forms.TextBox
    Friend WithEvents txtDePais As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtADir As System.Windows.Forms.TextBox
    Friend WithEvents txtACiudad As System.Windows.Forms.TextBox
    Friend WithEvents txtAEdo As System.Windows.Forms.TextBox
    Friend WithEvents txtAPais As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtChofer As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CboTipoTransporte As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtTransporte As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPlacas As System.Windows.Forms.TextBox
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
End Class
