Partial Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServicioTaller))
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ColArticulos2.Name = "ColArticulos2"
        Me.ColArticulos2.Width = 91
        Me.ColHorasMoR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHorasMoR.HeaderText = "Horas MO Reales"
        Me.ColHorasMoR.Name = "ColHorasMoR"
        Me.ColHorasMoR.Width = 136
        Me.ColHorasMoCob.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHorasMoCob.HeaderText = "Horas MO Facturables"
        Me.ColHorasMoCob.Name = "ColHorasMoCob"
        Me.ColHorasMoCob.Width = 163
        Me.ColCostoTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCostoTotal.HeaderText = "Costo_Total"
        Me.ColCostoTotal.Name = "ColCostoTotal"
        Me.ColCostoTotal.Width = 113
        Me.colPrecioVtaTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colPrecioVtaTotal.HeaderText = "Importe Vta Total"
        Me.colPrecioVtaTotal.Name = "colPrecioVtaTotal"
        Me.colPrecioVtaTotal.Width = 104
        Me.ColEstatus2.HeaderText = "Estatus"
        Me.ColEstatus2.Name = "ColEstatus2"
        Me.ColEstatus2.Width = 80
        Me.ColFum2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFum2.HeaderText = "Fum"
        Me.ColFum2.Name = "ColFum2"
        Me.ColFum2.Width = 64
        Me.EsPropia.HeaderText = "EsPropia"
        Me.EsPropia.Name = "EsPropia"
        Me.EsPropia.Visible = False
        Me.ColTipoCaso.HeaderText = "TipoCaso"
        Me.ColTipoCaso.Name = "ColTipoCaso"
        Me.ColTipoCaso.Visible = False
        Me.ColEstatusCaso.HeaderText = "Estatus Caso"
        Me.ColEstatusCaso.Name = "ColEstatusCaso"
        Me.ColEstatusCaso.Visible = False
        '
        'TabDatos
        '
        Me.TabDatos.Controls.Add(Me.Frm_Datos)
        Me.TabDatos.Location = New System.Drawing.Point(4, 26)
        Me.TabDatos.Margin = New System.Windows.Forms.Padding(4)
        Me.TabDatos.Name = "TabDatos"
        Me.TabDatos.Padding = New System.Windows.Forms.Padding(4)
        Me.TabDatos.Size = New System.Drawing.Size(1159, 438)
        Me.TabDatos.TabIndex = 7
        Me.TabDatos.Text = "Recepcion Maquinaria"
        Me.TabDatos.UseVisualStyleBackColor = True
        '
        'Frm_Datos
        '
        Me.Frm_Datos.BackColor = System.Drawing.Color.Moccasin
        Me.Frm_Datos.Controls.Add(Me.GroupBox5)
        Me.Frm_Datos.Controls.Add(Me.GroupBox7)
        Me.Frm_Datos.Controls.Add(Me.gBoxInspeccionMaq)
        Me.Frm_Datos.Controls.Add(Me.lblEstatusServicio)
        Me.Frm_Datos.Controls.Add(Me.Label38)
        Me.Frm_Datos.Controls.Add(Me.GroupBox1)
        Me.Frm_Datos.Controls.Add(Me.GroupBox2)
        Me.Frm_Datos.Controls.Add(Me.GroupBox4)
        Me.Frm_Datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Datos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Datos.Location = New System.Drawing.Point(4, 4)
        Me.Frm_Datos.Margin = New System.Windows.Forms.Padding(4)
        Me.Frm_Datos.Name = "Frm_Datos"
        Me.Frm_Datos.Padding = New System.Windows.Forms.Padding(4)
        Me.Frm_Datos.Size = New System.Drawing.Size(1151, 430)
        Me.Frm_Datos.TabIndex = 294
        Me.Frm_Datos.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.txtHorasServicio)
        Me.GroupBox5.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(791, 169)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(217, 58)
        Me.GroupBox5.TabIndex = 61
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "       Horas de Servicio Actual      "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(111, 18)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 18)
        Me.Label24.TabIndex = 275
        Me.Label24.Text = "Horas"
        '
        'txtHorasServicio
        '
        Me.txtHorasServicio.Enabled = False
        Me.txtHorasServicio.Location = New System.Drawing.Point(20, 16)
        Me.txtHorasServicio.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHorasServicio.Name = "txtHorasServicio"
        Me.txtHorasServicio.Size = New System.Drawing.Size(85, 24)
        Me.txtHorasServicio.TabIndex = 62
        Me.txtHorasServicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.CboRecibio)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.CboMecanico_R)
        Me.GroupBox7.Controls.Add(Me.TxtConcepto_R)
        Me.GroupBox7.Controls.Add(Me.Label45)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 236)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(1020, 64)
        Me.GroupBox7.TabIndex = 366
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = " Detalles Recepcion Maquinaria"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(552, 36)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(92, 17)
        Me.Label32.TabIndex = 382
        Me.Label32.Text = "Recibio         :"
        '
        'CboRecibio
        '
        Me.CboRecibio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboRecibio.Enabled = False
        Me.CboRecibio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboRecibio.FormattingEnabled = True
        Me.CboRecibio.Location = New System.Drawing.Point(655, 33)
        Me.CboRecibio.Margin = New System.Windows.Forms.Padding(4)
        Me.CboRecibio.Name = "CboRecibio"
        Me.CboRecibio.Size = New System.Drawing.Size(360, 25)
        Me.CboRecibio.TabIndex = 379
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(551, 10)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(93, 17)
        Me.Label33.TabIndex = 381
        Me.Label33.Text = "Mecanico      :"
        '
        'CboMecanico_R
        '
        Me.CboMecanico_R.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboMecanico_R.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboMecanico_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboMecanico_R.Enabled = False
        Me.CboMecanico_R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMecanico_R.FormattingEnabled = True
        Me.CboMecanico_R.Location = New System.Drawing.Point(656, 6)
        Me.CboMecanico_R.Margin = New System.Windows.Forms.Padding(4)
        Me.CboMecanico_R.Name = "CboMecanico_R"
        Me.CboMecanico_R.Size = New System.Drawing.Size(359, 25)
        Me.CboMecanico_R.TabIndex = 378
        '
        'TxtConcepto_R
        '
        Me.TxtConcepto_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtConcepto_R.Enabled = False
        Me.TxtConcepto_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConcepto_R.Location = New System.Drawing.Point(108, 16)
        Me.TxtConcepto_R.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtConcepto_R.MaxLength = 75
        Me.TxtConcepto_R.Multiline = True
        Me.TxtConcepto_R.Name = "TxtConcepto_R"
        Me.TxtConcepto_R.Size = New System.Drawing.Size(424, 41)
        Me.TxtConcepto_R.TabIndex = 377
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(4, 22)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, 17)
        Me.Label45.TabIndex = 380
        Me.Label45.Text = "Concepto    :"
        '
        'gBoxInspeccionMaq
        '
        Me.gBoxInspeccionMaq.BackColor = System.Drawing.Color.LightGray
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtSerieInspeccionMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label65)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtResponsableCheckList)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label63)
        Me.gBoxInspeccionMaq.Controls.Add(Me.dpFechaChekList)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label64)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label62)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtAPais)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtFolioInspeccionMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtAEdo)
        Me.gBoxInspeccionMaq.Controls.Add(Me.btnBuscaFolioInsMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtACiudad)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtADir)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDePais)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeEdo)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeCiudad)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeDir)
        Me.gBoxInspeccionMaq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gBoxInspeccionMaq.Location = New System.Drawing.Point(3, 308)
        Me.gBoxInspeccionMaq.Margin = New System.Windows.Forms.Padding(4)
        Me.gBoxInspeccionMaq.Name = "gBoxInspeccionMaq"
        Me.gBoxInspeccionMaq.Padding = New System.Windows.Forms.Padding(4)
        Me.gBoxInspeccionMaq.Size = New System.Drawing.Size(1020, 110)
        Me.gBoxInspeccionMaq.TabIndex = 551
        Me.gBoxInspeccionMaq.TabStop = False
        Me.gBoxInspeccionMaq.Text = "Inspeccion Maquinaria"
        '
        'txtSerieInspeccionMaq
        '
        Me.txtSerieInspeccionMaq.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSerieInspeccionMaq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSerieInspeccionMaq.Enabled = False
        Me.txtSerieInspeccionMaq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieInspeccionMaq.ForeColor = System.Drawing.Color.Black
        Me.txtSerieInspeccionMaq.Location = New System.Drawing.Point(32, 18)
        Me.txtSerieInspeccionMaq.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSerieInspeccionMaq.Name = "txtSerieInspeccionMaq"
        Me.txtSerieInspeccionMaq.Size = New System.Drawing.Size(60, 17)
        Me.txtSerieInspeccionMaq.TabIndex = 578
        Me.txtSerieInspeccionMaq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(432, 0)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(186, 17)
        Me.Label65.TabIndex = 577
        Me.Label65.Text = "Responsable Check List   :"
        '
        'txtResponsableCheckList
        '
        Me.txtResponsableCheckList.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtResponsableCheckList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtResponsableCheckList.Enabled = False
        Me.txtResponsableCheckList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponsableCheckList.Location = New System.Drawing.Point(316, 20)
        Me.txtResponsableCheckList.Margin = New System.Windows.Forms.Padding(4)
        Me.txtResponsableCheckList.MaxLength = 60
        Me.txtResponsableCheckList.Name = "txtResponsableCheckList"
        Me.txtResponsableCheckList.Size = New System.Drawing.Size(432, 17)
        Me.txtResponsableCheckList.TabIndex = 576
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(491, 38)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(35, 17)
        Me.Label63.TabIndex = 575
        Me.Label63.Text = "A   :"
        '
        'dpFechaChekList
        '
        Me.dpFechaChekList.Enabled = False
        Me.dpFechaChekList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFechaChekList.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechaChekList.Location = New System.Drawing.Point(849, 15)
        Me.dpFechaChekList.Margin = New System.Windows.Forms.Padding(4)
        Me.dpFechaChekList.Name = "dpFechaChekList"
        Me.dpFechaChekList.Size = New System.Drawing.Size(159, 24)
        Me.dpFechaChekList.TabIndex = 552
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(852, -2)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(144, 17)
        Me.Label64.TabIndex = 553
        Me.Label64.Text = "Fecha Inspeccion   :"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(5, 42)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(43, 17)
        Me.Label62.TabIndex = 552
        Me.Label62.Text = "De   :"
        '
        'txtAPais
        '
        Me.txtAPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtAPais.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAPais.Enabled = False
        Me.txtAPais.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPais.Location = New System.Drawing.Point(843, 80)
        Me.txtAPais.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAPais.MaxLength = 60
        Me.txtAPais.Name = "txtAPais"
        Me.txtAPais.Size = New System.Drawing.Size(133, 17)
        Me.txtAPais.TabIndex = 574
        '
        'txtFolioInspeccionMaq
        '
        Me.txtFolioInspeccionMaq.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFolioInspeccionMaq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFolioInspeccionMaq.Enabled = False
        Me.txtFolioInspeccionMaq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolioInspeccionMaq.ForeColor = System.Drawing.Color.Black
        Me.txtFolioInspeccionMaq.Location = New System.Drawing.Point(96, 18)
        Me.txtFolioInspeccionMaq.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFolioInspeccionMaq.Name = "txtFolioInspeccionMaq"
        Me.txtFolioInspeccionMaq.Size = New System.Drawing.Size(89, 17)
        Me.txtFolioInspeccionMaq.TabIndex = 379
        Me.txtFolioInspeccionMaq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAEdo
        '
        Me.txtAEdo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtAEdo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAEdo.Enabled = False
        Me.txtAEdo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAEdo.Location = New System.Drawing.Point(691, 80)
        Me.txtAEdo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAEdo.MaxLength = 60
        Me.txtAEdo.Name = "txtAEdo"
        Me.txtAEdo.Size = New System.Drawing.Size(147, 17)
        Me.txtAEdo.TabIndex = 573
        '
        'btnBuscaFolioInsMaq
        '
        Me.btnBuscaFolioInsMaq.Enabled = False
        Me.btnBuscaFolioInsMaq.Image = CType(resources.GetObject("btnBuscaFolioInsMaq.Image"), System.Drawing.Image)
        Me.btnBuscaFolioInsMaq.Location = New System.Drawing.Point(185, 12)
        Me.btnBuscaFolioInsMaq.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBuscaFolioInsMaq.Name = "btnBuscaFolioInsMaq"
        Me.btnBuscaFolioInsMaq.Size = New System.Drawing.Size(28, 28)
        Me.btnBuscaFolioInsMaq.TabIndex = 380
        Me.btnBuscaFolioInsMaq.UseVisualStyleBackColor = True
        '
        'txtACiudad
        '
        Me.txtACiudad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtACiudad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtACiudad.Enabled = False
        Me.txtACiudad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACiudad.Location = New System.Drawing.Point(495, 80)
        Me.txtACiudad.Margin = New System.Windows.Forms.Padding(4)
        Me.txtACiudad.MaxLength = 60
        Me.txtACiudad.Name = "txtACiudad"
        Me.txtACiudad.Size = New System.Drawing.Size(188, 17)
        Me.txtACiudad.TabIndex = 572
        '
        'txtADir
        '
        Me.txtADir.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtADir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtADir.Enabled = False
        Me.txtADir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADir.Location = New System.Drawing.Point(495, 53)
        Me.txtADir.Margin = New System.Windows.Forms.Padding(4)
        Me.txtADir.MaxLength = 100
        Me.txtADir.Multiline = True
        Me.txtADir.Name = "txtADir"
        Me.txtADir.Size = New System.Drawing.Size(481, 22)
        Me.txtADir.TabIndex = 571
        '
        'txtDePais
        '
        Me.txtDePais.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDePais.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDePais.Enabled = False
        Me.txtDePais.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDePais.Location = New System.Drawing.Point(356, 80)
        Me.txtDePais.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDePais.MaxLength = 60
        Me.txtDePais.Name = "txtDePais"
        Me.txtDePais.Size = New System.Drawing.Size(133, 17)
        Me.txtDePais.TabIndex = 569
        '
        'txtDeEdo
        '
        Me.txtDeEdo.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDeEdo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDeEdo.Enabled = False
        Me.txtDeEdo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeEdo.Location = New System.Drawing.Point(204, 80)
        Me.txtDeEdo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeEdo.MaxLength = 60
        Me.txtDeEdo.Name = "txtDeEdo"
        Me.txtDeEdo.Size = New System.Drawing.Size(147, 17)
        Me.txtDeEdo.TabIndex = 568
        '
        'txtDeCiudad
        '
        Me.txtDeCiudad.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDeCiudad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDeCiudad.Enabled = False
        Me.txtDeCiudad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeCiudad.Location = New System.Drawing.Point(8, 80)
        Me.txtDeCiudad.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeCiudad.MaxLength = 60
        Me.txtDeCiudad.Name = "txtDeCiudad"
        Me.txtDeCiudad.Size = New System.Drawing.Size(188, 17)
        Me.txtDeCiudad.TabIndex = 23
        '
        'txtDeDir
        '
        Me.txtDeDir.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDeDir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDeDir.Enabled = False
        Me.txtDeDir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeDir.Location = New System.Drawing.Point(8, 53)
        Me.txtDeDir.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeDir.MaxLength = 100
        Me.txtDeDir.Multiline = True
        Me.txtDeDir.Name = "txtDeDir"
        Me.txtDeDir.Size = New System.Drawing.Size(481, 22)
        Me.txtDeDir.TabIndex = 22
        '
        'lblEstatusServicio
        '
        Me.lblEstatusServicio.AutoSize = True
        Me.lblEstatusServicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEstatusServicio.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatusServicio.Location = New System.Drawing.Point(692, -4)
        Me.lblEstatusServicio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEstatusServicio.Name = "lblEstatusServicio"
        Me.lblEstatusServicio.Size = New System.Drawing.Size(94, 21)
        Me.lblEstatusServicio.TabIndex = 378
        Me.lblEstatusServicio.Text = "SERVICIO"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label38.Location = New System.Drawing.Point(537, -4)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(139, 21)
        Me.Label38.TabIndex = 377
        Me.Label38.Text = "Estatus Servicio :"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox1.Controls.Add(Me.txtEstatusCli)
        Me.GroupBox1.Controls.Add(Me.TxtNomCliente)
        Me.GroupBox1.Controls.Add(Me.TxtId_Cliente)
        Me.GroupBox1.Controls.Add(Me.BtnBuscaCliente)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(4, 106)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1143, 52)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        '
        'txtEstatusCli
        '
        Me.txtEstatusCli.BackColor = System.Drawing.Color.White
        Me.txtEstatusCli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEstatusCli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstatusCli.ForeColor = System.Drawing.Color.Teal
        Me.txtEstatusCli.Location = New System.Drawing.Point(249, 20)
        Me.txtEstatusCli.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtEstatusCli.Name = "txtEstatusCli"
        Me.txtEstatusCli.Size = New System.Drawing.Size(62, 16)
        Me.txtEstatusCli.TabIndex = 431
        Me.txtEstatusCli.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtEstatusCli.Visible = False
        '
        'TxtNomCliente
        '
        Me.TxtNomCliente.BackColor = System.Drawing.Color.White
        Me.TxtNomCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtNomCliente.Enabled = False
        Me.TxtNomCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomCliente.ForeColor = System.Drawing.Color.Teal
        Me.TxtNomCliente.Location = New System.Drawing.Point(248, 17)
        Me.TxtNomCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNomCliente.Name = "TxtNomCliente"
        Me.TxtNomCliente.Size = New System.Drawing.Size(428, 17)
        Me.TxtNomCliente.TabIndex = 29
        '
        'TxtId_Cliente
        '
        Me.TxtId_Cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Cliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtId_Cliente.Enabled = False
        Me.TxtId_Cliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Cliente.Location = New System.Drawing.Point(119, 17)
        Me.TxtId_Cliente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtId_Cliente.Name = "TxtId_Cliente"
        Me.TxtId_Cliente.Size = New System.Drawing.Size(93, 17)
        Me.TxtId_Cliente.TabIndex = 45
        Me.TxtId_Cliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnBuscaCliente
        '
        Me.BtnBuscaCliente.Enabled = False
        Me.BtnBuscaCliente.Image = CType(resources.GetObject("BtnBuscaCliente.Image"), System.Drawing.Image)
        Me.BtnBuscaCliente.Location = New System.Drawing.Point(215, 12)
        Me.BtnBuscaCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscaCliente.Name = "BtnBuscaCliente"
        Me.BtnBuscaCliente.Size = New System.Drawing.Size(28, 28)
        Me.BtnBuscaCliente.TabIndex = 46
        Me.BtnBuscaCliente.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(9, 16)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 17)
        Me.Label34.TabIndex = 291
        Me.Label34.Text = "Cliente           :"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox2.Controls.Add(Me.CboTipoServicio)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.CboClasificacionServ)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.TxtId_Recepcion)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.CboSucursalProveedor)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.CboTaller)
        Me.GroupBox2.Controls.Add(Me.dpEntrega)
        Me.GroupBox2.Controls.Add(Me.DpFechaRec)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(4, 21)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(1143, 85)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        '
        'CboTipoServicio
        '
        Me.CboTipoServicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboTipoServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoServicio.FormattingEnabled = True
        Me.CboTipoServicio.Location = New System.Drawing.Point(111, 10)
        Me.CboTipoServicio.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTipoServicio.Name = "CboTipoServicio"
        Me.CboTipoServicio.Size = New System.Drawing.Size(172, 25)
        Me.CboTipoServicio.TabIndex = 385
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 49)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 17)
        Me.Label10.TabIndex = 384
        Me.Label10.Text = "Clasificacion :"
        '
        'CboClasificacionServ
        '
        Me.CboClasificacionServ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboClasificacionServ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClasificacionServ.FormattingEnabled = True
        Me.CboClasificacionServ.Items.AddRange(New Object() {"PREVENTIVO", "CORRECTIVO"})
        Me.CboClasificacionServ.Location = New System.Drawing.Point(111, 47)
        Me.CboClasificacionServ.Margin = New System.Windows.Forms.Padding(4)
        Me.CboClasificacionServ.Name = "CboClasificacionServ"
        Me.CboClasificacionServ.Size = New System.Drawing.Size(157, 25)
        Me.CboClasificacionServ.TabIndex = 383
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(5, 16)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 17)
        Me.Label18.TabIndex = 382
        Me.Label18.Text = "Tipo Servicio :"
        '
        'TxtId_Recepcion
        '
        Me.TxtId_Recepcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Recepcion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtId_Recepcion.Enabled = False
        Me.TxtId_Recepcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Recepcion.Location = New System.Drawing.Point(891, 21)
        Me.TxtId_Recepcion.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtId_Recepcion.Name = "TxtId_Recepcion"
        Me.TxtId_Recepcion.Size = New System.Drawing.Size(113, 17)
        Me.TxtId_Recepcion.TabIndex = 38
        Me.TxtId_Recepcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(835, 21)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 17)
        Me.Label15.TabIndex = 380
        Me.Label15.Text = "Folio   :"
        '
        'CboSucursalProveedor
        '
        Me.CboSucursalProveedor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboSucursalProveedor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboSucursalProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CboSucursalProveedor.Enabled = False
        Me.CboSucursalProveedor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSucursalProveedor.FormattingEnabled = True
        Me.CboSucursalProveedor.Items.AddRange(New Object() {"GASTOS", "FLETES INTERNOS", "VIAJ"})
        Me.CboSucursalProveedor.Location = New System.Drawing.Point(416, 14)
        Me.CboSucursalProveedor.Margin = New System.Windows.Forms.Padding(4)
        Me.CboSucursalProveedor.Name = "CboSucursalProveedor"
        Me.CboSucursalProveedor.Size = New System.Drawing.Size(179, 25)
        Me.CboSucursalProveedor.TabIndex = 41
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(311, 17)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 17)
        Me.Label16.TabIndex = 364
        Me.Label16.Text = "Proveedor    :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(312, 52)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 17)
        Me.Label17.TabIndex = 363
        Me.Label17.Text = "Taller            :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(604, 54)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 17)
        Me.Label21.TabIndex = 362
        Me.Label21.Text = "F Entrega :"
        '
        'CboTaller
        '
        Me.CboTaller.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboTaller.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboTaller.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CboTaller.Enabled = False
        Me.CboTaller.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTaller.FormattingEnabled = True
        Me.CboTaller.Items.AddRange(New Object() {"GASTOS", "FLETES INTERNOS", "VIAJ"})
        Me.CboTaller.Location = New System.Drawing.Point(416, 47)
        Me.CboTaller.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTaller.Name = "CboTaller"
        Me.CboTaller.Size = New System.Drawing.Size(179, 25)
        Me.CboTaller.TabIndex = 40
        '
        'dpEntrega
        '
        Me.dpEntrega.CalendarMonthBackground = System.Drawing.Color.White
        Me.dpEntrega.Enabled = False
        Me.dpEntrega.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpEntrega.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpEntrega.Location = New System.Drawing.Point(692, 49)
        Me.dpEntrega.Margin = New System.Windows.Forms.Padding(4)
        Me.dpEntrega.Name = "dpEntrega"
        Me.dpEntrega.Size = New System.Drawing.Size(121, 24)
        Me.dpEntrega.TabIndex = 43
        '
        'DpFechaRec
        '
        Me.DpFechaRec.Enabled = False
        Me.DpFechaRec.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFechaRec.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaRec.Location = New System.Drawing.Point(692, 16)
        Me.DpFechaRec.Margin = New System.Windows.Forms.Padding(4)
        Me.DpFechaRec.Name = "DpFechaRec"
        Me.DpFechaRec.Size = New System.Drawing.Size(121, 24)
        Me.DpFechaRec.TabIndex = 42
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(603, 21)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 17)
        Me.Label26.TabIndex = 283
        Me.Label26.Text = "Recepcion   :"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox4.Controls.Add(Me.TxtId_Maquinaria_R)
        Me.GroupBox4.Controls.Add(Me.BtnBuscaMaquinaria)
        Me.GroupBox4.Controls.Add(Me.TxtMarca_R)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.TxtTipoMaquinaria_R)
        Me.GroupBox4.Controls.Add(Me.TxtModelo_R)
        Me.GroupBox4.Controls.Add(Me.TxtSerie_R)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Location = New System.Drawing.Point(4, 162)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(769, 64)
        Me.GroupBox4.TabIndex = 54
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " "
        '
        'TxtId_Maquinaria_R
        '
        Me.TxtId_Maquinaria_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Maquinaria_R.Enabled = False
        Me.TxtId_Maquinaria_R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Maquinaria_R.ForeColor = System.Drawing.Color.Black
        Me.TxtId_Maquinaria_R.Location = New System.Drawing.Point(89, 7)
        Me.TxtId_Maquinaria_R.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtId_Maquinaria_R.Name = "TxtId_Maquinaria_R"
        Me.TxtId_Maquinaria_R.Size = New System.Drawing.Size(61, 24)
        Me.TxtId_Maquinaria_R.TabIndex = 55
        Me.TxtId_Maquinaria_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnBuscaMaquinaria
        '
        Me.BtnBuscaMaquinaria.Enabled = False
        Me.BtnBuscaMaquinaria.Image = CType(resources.GetObject("BtnBuscaMaquinaria.Image"), System.Drawing.Image)
        Me.BtnBuscaMaquinaria.Location = New System.Drawing.Point(151, 6)
        Me.BtnBuscaMaquinaria.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscaMaquinaria.Name = "BtnBuscaMaquinaria"
        Me.BtnBuscaMaquinaria.Size = New System.Drawing.Size(28, 28)
        Me.BtnBuscaMaquinaria.TabIndex = 56
        Me.BtnBuscaMaquinaria.UseVisualStyleBackColor = True
        '
        'TxtMarca_R
        '
        Me.TxtMarca_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtMarca_R.Enabled = False
        Me.TxtMarca_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMarca_R.ForeColor = System.Drawing.Color.White
        Me.TxtMarca_R.Location = New System.Drawing.Point(233, 6)
        Me.TxtMarca_R.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMarca_R.Name = "TxtMarca_R"
        Me.TxtMarca_R.Size = New System.Drawing.Size(219, 24)
        Me.TxtMarca_R.TabIndex = 57
        Me.TxtMarca_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(0, 12)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 17)
        Me.Label22.TabIndex = 365
        Me.Label22.Text = "Maquinaria  :"
        '
        'TxtTipoMaquinaria_R
        '
        Me.TxtTipoMaquinaria_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtTipoMaquinaria_R.Enabled = False
        Me.TxtTipoMaquinaria_R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipoMaquinaria_R.ForeColor = System.Drawing.Color.White
        Me.TxtTipoMaquinaria_R.Location = New System.Drawing.Point(508, 30)
        Me.TxtTipoMaquinaria_R.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTipoMaquinaria_R.Name = "TxtTipoMaquinaria_R"
        Me.TxtTipoMaquinaria_R.Size = New System.Drawing.Size(229, 24)
        Me.TxtTipoMaquinaria_R.TabIndex = 60
        Me.TxtTipoMaquinaria_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtModelo_R
        '
        Me.TxtModelo_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtModelo_R.Enabled = False
        Me.TxtModelo_R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModelo_R.ForeColor = System.Drawing.Color.White
        Me.TxtModelo_R.Location = New System.Drawing.Point(233, 30)
        Me.TxtModelo_R.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtModelo_R.Name = "TxtModelo_R"
        Me.TxtModelo_R.Size = New System.Drawing.Size(219, 24)
        Me.TxtModelo_R.TabIndex = 58
        Me.TxtModelo_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtSerie_R
        '
        Me.TxtSerie_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtSerie_R.Enabled = False
        Me.TxtSerie_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerie_R.ForeColor = System.Drawing.Color.Black
        Me.TxtSerie_R.Location = New System.Drawing.Point(508, 7)
        Me.TxtSerie_R.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSerie_R.Name = "TxtSerie_R"
        Me.TxtSerie_R.Size = New System.Drawing.Size(229, 24)
        Me.TxtSerie_R.TabIndex = 59
        Me.TxtSerie_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(461, 11)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(46, 17)
        Me.Label27.TabIndex = 274
        Me.Label27.Text = "Serie :"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(187, 12)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(73, 17)
        Me.Label28.TabIndex = 307
        Me.Label28.Text = "Marca      :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(461, 33)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 17)
        Me.Label29.TabIndex = 279
        Me.Label29.Text = "Tipo   :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(184, 34)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(76, 17)
        Me.Label31.TabIndex = 278
        Me.Label31.Text = "Modelo     :"
        '
        'TabPedidos
        '
        Me.TabPedidos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPedidos.Controls.Add(Me.GridPedidos)
        Me.TabPedidos.Controls.Add(Me.FrmDatos)
        Me.TabPedidos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPedidos.Location = New System.Drawing.Point(4, 26)
        Me.TabPedidos.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPedidos.Name = "TabPedidos"
        Me.TabPedidos.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPedidos.Size = New System.Drawing.Size(1159, 438)
        Me.TabPedidos.TabIndex = 0
        Me.TabPedidos.Text = "Pedidos"
        '
        'GridPedidos
        '
        Me.GridPedidos.AllowUserToAddRows = False
        Me.GridPedidos.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.GridPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColActualizar, Me.ColPedido, Me.Fecha, Me.ColTipo, Me.Autorizacion, Me.CodDWH, Me.Estatus, Me.Articulos, Me.Cantidad, Me.CostoTotal, Me.PrecioVentaTotal, Me.ColFum, Me.ColUsuario})
        Me.GridPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPedidos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridPedidos.Location = New System.Drawing.Point(4, 143)
        Me.GridPedidos.Margin = New System.Windows.Forms.Padding(4)
        Me.GridPedidos.Name = "GridPedidos"
        Me.GridPedidos.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.GridPedidos.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridPedidos.Size = New System.Drawing.Size(1151, 291)
        Me.GridPedidos.TabIndex = 363
        '
        'ColActualizar
        '
        Me.ColActualizar.Frozen = True
        Me.ColActualizar.HeaderText = "Act"
        Me.ColActualizar.Name = "ColActualizar"
        Me.ColActualizar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColActualizar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColActualizar.Width = 35
        '
        'ColPedido
        '
        Me.ColPedido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPedido.HeaderText = "Pedido"
        Me.ColPedido.Name = "ColPedido"
        Me.ColPedido.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColPedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColPedido.Width = 78
        '
        'Fecha
        '
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Width = 80
        '
        'ColTipo
        '
        Me.ColTipo.HeaderText = "TipoPedido"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.Width = 80
        '
        'Autorizacion
        '
        Me.Autorizacion.HeaderText = "Autorizacion"
        Me.Autorizacion.Name = "Autorizacion"
        Me.Autorizacion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Autorizacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Autorizacion.Width = 70
        '
        'CodDWH
        '
        Me.CodDWH.HeaderText = "CodDWH"
        Me.CodDWH.Name = "CodDWH"
        Me.CodDWH.Width = 60
        '
        'Estatus
        '
        Me.Estatus.HeaderText = "Estatus"
        Me.Estatus.Name = "Estatus"
        Me.Estatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Estatus.Width = 85
        '
        'Articulos
        '
        Me.Articulos.HeaderText = "#Art"
        Me.Articulos.Name = "Articulos"
        Me.Articulos.Width = 45
        '
        'Cantidad
        '
        Me.Cantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Width = 91
        '
        'CostoTotal
        '
        Me.CostoTotal.HeaderText = "Costo_Total"
        Me.CostoTotal.Name = "CostoTotal"
        Me.CostoTotal.Width = 90
        '
        'PrecioVentaTotal
        '
        Me.PrecioVentaTotal.HeaderText = "Precio_Venta_Total"
        Me.PrecioVentaTotal.Name = "PrecioVentaTotal"
        Me.PrecioVentaTotal.Width = 120
        '
        'ColFum
        '
        Me.ColFum.HeaderText = "Fum"
        Me.ColFum.Name = "ColFum"
        Me.ColFum.Width = 125
        '
        'ColUsuario
        '
        Me.ColUsuario.HeaderText = "Id Usuario"
        Me.ColUsuario.Name = "ColUsuario"
        '
        'TabMO
        '
        Me.TabMO.Controls.Add(Me.GridMO)
        Me.TabMO.Controls.Add(Me.GroupBox6)
        Me.TabMO.Location = New System.Drawing.Point(4, 26)
        Me.TabMO.Margin = New System.Windows.Forms.Padding(4)
        Me.TabMO.Name = "TabMO"
        Me.TabMO.Padding = New System.Windows.Forms.Padding(4)
        Me.TabMO.Size = New System.Drawing.Size(1159, 438)
        Me.TabMO.TabIndex = 8
        Me.TabMO.Text = "Mano Obra"
        Me.TabMO.UseVisualStyleBackColor = True
        '
        'GridMO
        '
        Me.GridMO.AllowUserToAddRows = False
        Me.GridMO.BackgroundColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle77.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle77.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle77.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle77.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle77.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMO.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle77
        Me.GridMO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColRenglon, Me.ColFecha, Me.ColClasificacion, Me.ColTipoMO, Me.ColEmpleado, Me.ColInicio, Me.ColFin, Me.ColHorasReales, Me.ColHrsFacturables, Me.ColDescripcion, Me.ColPrecio, Me.ColImporte, Me.ColIva, Me.ColImpuesto, Me.ColSubtotal, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.ColPedidoMO})
        Me.GridMO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMO.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridMO.Location = New System.Drawing.Point(4, 54)
        Me.GridMO.Margin = New System.Windows.Forms.Padding(4)
        Me.GridMO.Name = "GridMO"
        DataGridViewCellStyle79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridMO.RowsDefaultCellStyle = DataGridViewCellStyle79
        Me.GridMO.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.GridMO.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridMO.Size = New System.Drawing.Size(1151, 380)
        Me.GridMO.TabIndex = 374
        '
        'ColRenglon
        '
        Me.ColRenglon.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColRenglon.Frozen = True
        Me.ColRenglon.HeaderText = "Renglon"
        Me.ColRenglon.Name = "ColRenglon"
        Me.ColRenglon.Width = 90
        '
        'ColFecha
        '
        Me.ColFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFecha.Frozen = True
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 76
        '
        'ColClasificacion
        '
        Me.ColClasificacion.Frozen = True
        Me.ColClasificacion.HeaderText = "Clasificacion"
        Me.ColClasificacion.Name = "ColClasificacion"
        '
        'ColTipoMO
        '
        Me.ColTipoMO.Frozen = True
        Me.ColTipoMO.HeaderText = "Tipo MO"
        Me.ColTipoMO.Name = "ColTipoMO"
        '
        'ColEmpleado
        '
        Me.ColEmpleado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle86.BackColor = System.Drawing.Color.Gold
        DataGridViewCellStyle86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.Color.Navy
        Me.ColEmpleado.DefaultCellStyle = DataGridViewCellStyle86
        Me.ColEmpleado.Frozen = True
        Me.ColEmpleado.HeaderText = "Empleado"
        Me.ColEmpleado.Name = "ColEmpleado"
        '
        'ColInicio
        '
        Me.ColInicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle87.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle87.ForeColor = System.Drawing.Color.Black
        Me.ColInicio.DefaultCellStyle = DataGridViewCellStyle87
        Me.ColInicio.HeaderText = "Inicio"
        Me.ColInicio.Name = "ColInicio"
        Me.ColInicio.Width = 69
        '
        'ColFin
        '
        Me.ColFin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle88.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ColFin.DefaultCellStyle = DataGridViewCellStyle88
        Me.ColFin.HeaderText = "Fin"
        Me.ColFin.Name = "ColFin"
        Me.ColFin.Width = 56
        '
        'ColHorasReales
        '
        Me.ColHorasReales.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHorasReales.HeaderText = "Horas Reales"
        Me.ColHorasReales.Name = "ColHorasReales"
        Me.ColHorasReales.Width = 113
        '
        'ColHrsFacturables
        '
        Me.ColHrsFacturables.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHrsFacturables.HeaderText = "Horas Facturables"
        Me.ColHrsFacturables.Name = "ColHrsFacturables"
        Me.ColHrsFacturables.Width = 140
        '
        'ColDescripcion
        '
        Me.ColDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDescripcion.HeaderText = "Descripcion"
        Me.ColDescripcion.Name = "ColDescripcion"
        Me.ColDescripcion.Width = 111
        '
        'ColPrecio
        '
        Me.ColPrecio.HeaderText = "Precio Hora"
        Me.ColPrecio.Name = "ColPrecio"
        '
        'ColImporte
        '
        Me.ColImporte.HeaderText = "Importe"
        Me.ColImporte.Name = "ColImporte"
        '
        'ColIva
        '
        Me.ColIva.HeaderText = "Iva"
        Me.ColIva.Name = "ColIva"
        '
        'ColImpuesto
        '
        Me.ColImpuesto.HeaderText = "Impuestos"
        Me.ColImpuesto.Name = "ColImpuesto"
        '
        'ColSubtotal
        '
        Me.ColSubtotal.HeaderText = "Subtotal"
        Me.ColSubtotal.Name = "ColSubtotal"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.HeaderText = "Fum"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 64
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.HeaderText = "Id Usuario"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 93
        '
        'ColPedidoMO
        '
        Me.ColPedidoMO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPedidoMO.HeaderText = "Pedido MO"
        Me.ColPedidoMO.Name = "ColPedidoMO"
        Me.ColPedidoMO.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.CboTipoMO)
        Me.GroupBox6.Controls.Add(Me.Label68)
        Me.GroupBox6.Controls.Add(Me.CboClasificacion)
        Me.GroupBox6.Controls.Add(Me.Label67)
        Me.GroupBox6.Controls.Add(Me.Label66)
        Me.GroupBox6.Controls.Add(Me.txtPrecioTotalHrs)
        Me.GroupBox6.Controls.Add(Me.dtpHrFin)
        Me.GroupBox6.Controls.Add(Me.dtpHrInicio)
        Me.GroupBox6.Controls.Add(Me.Label61)
        Me.GroupBox6.Controls.Add(Me.txtHrsFacturables)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.txtTotalHoras)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.txtPrecioVta)
        Me.GroupBox6.Controls.Add(Me.Button2)
        Me.GroupBox6.Controls.Add(Me.txtServicioMO)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.txtCasoMO)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.BtnEliminarMO)
        Me.GroupBox6.Controls.Add(Me.TxtNomEmpleado)
        Me.GroupBox6.Controls.Add(Me.TxtCodigo)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.BtnBuscaEmpleado)
        Me.GroupBox6.Controls.Add(Me.TxtId_Empleado)
        Me.GroupBox6.Controls.Add(Me.TxtId_Registro)
        Me.GroupBox6.Controls.Add(Me.BtnAgregarMO)
    End Sub

End Class
