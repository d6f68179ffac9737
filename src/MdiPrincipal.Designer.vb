<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiPrincipal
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuPrincipal = New System.Windows.Forms.MenuStrip()
        Me.MnuCatalogos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTipoMaquinaria = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuModelos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMaquinaria = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMaquinariaMov = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMovimientosMaquinaria = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRentaMaquinaria = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInspeccionMaquinaria = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFoliosCheckList = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInspeccionDiaria = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTaller = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServicioTaller = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiciosContrato = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCasos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServicioMttoTaller = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAsigHerramienta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBitacora = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuComisionesMecanicos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuResumenBitacora = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAlmacen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInvFisicos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuNomina = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSincronizaChecador = New System.Windows.Forms.ToolStripMenuItem()
        Me.PnlEmpresa = New System.Windows.Forms.Panel()
        Me.LblEmpresa = New System.Windows.Forms.Label()
        Me.CboEmpresas = New System.Windows.Forms.ComboBox()
        Me.LblUsuario = New System.Windows.Forms.Label()
        Me.MenuPrincipal.SuspendLayout()
        Me.PnlEmpresa.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuPrincipal
        '
        Me.MenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCatalogos, Me.MnuMaquinariaMov, Me.MnuTaller, Me.MnuAlmacen, Me.MnuNomina})
        Me.MenuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.MenuPrincipal.Name = "MenuPrincipal"
        Me.MenuPrincipal.Size = New System.Drawing.Size(1024, 24)
        Me.MenuPrincipal.TabIndex = 0
        '
        'MnuCatalogos
        '
        Me.MnuCatalogos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuTipoMaquinaria, Me.MnuModelos, Me.MnuMaquinaria})
        Me.MnuCatalogos.Name = "MnuCatalogos"
        Me.MnuCatalogos.Text = "&Catálogos"
        '
        'MnuTipoMaquinaria
        '
        Me.MnuTipoMaquinaria.Name = "MnuTipoMaquinaria"
        Me.MnuTipoMaquinaria.Tag = "FrmTipoMaquinaria"
        Me.MnuTipoMaquinaria.Text = "Tipos de maquinaria"
        '
        'MnuModelos
        '
        Me.MnuModelos.Name = "MnuModelos"
        Me.MnuModelos.Tag = "FrmModelos"
        Me.MnuModelos.Text = "Modelos"
        '
        'MnuMaquinaria
        '
        Me.MnuMaquinaria.Name = "MnuMaquinaria"
        Me.MnuMaquinaria.Tag = "FrmMaquinaria"
        Me.MnuMaquinaria.Text = "Maquinaria"
        '
        'MnuMaquinariaMov
        '
        Me.MnuMaquinariaMov.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMovimientosMaquinaria, Me.MnuRentaMaquinaria, Me.MnuInspeccionMaquinaria, Me.MnuFoliosCheckList, Me.MnuInspeccionDiaria})
        Me.MnuMaquinariaMov.Name = "MnuMaquinariaMov"
        Me.MnuMaquinariaMov.Text = "&Maquinaria"
        '
        'MnuMovimientosMaquinaria
        '
        Me.MnuMovimientosMaquinaria.Name = "MnuMovimientosMaquinaria"
        Me.MnuMovimientosMaquinaria.Tag = "FrmMovimientosMaquinaria"
        Me.MnuMovimientosMaquinaria.Text = "Movimientos de maquinaria"
        '
        'MnuRentaMaquinaria
        '
        Me.MnuRentaMaquinaria.Name = "MnuRentaMaquinaria"
        Me.MnuRentaMaquinaria.Tag = "FrmRentaMaquinaria"
        Me.MnuRentaMaquinaria.Text = "Renta de maquinaria"
        '
        'MnuInspeccionMaquinaria
        '
        Me.MnuInspeccionMaquinaria.Name = "MnuInspeccionMaquinaria"
        Me.MnuInspeccionMaquinaria.Tag = "FrmAbcInspeccionMaquinaria"
        Me.MnuInspeccionMaquinaria.Text = "Check list de maquinaria"
        '
        'MnuFoliosCheckList
        '
        Me.MnuFoliosCheckList.Name = "MnuFoliosCheckList"
        Me.MnuFoliosCheckList.Tag = "frmAltaFoliosCheckList"
        Me.MnuFoliosCheckList.Text = "Folios de check list"
        '
        'MnuInspeccionDiaria
        '
        Me.MnuInspeccionDiaria.Name = "MnuInspeccionDiaria"
        Me.MnuInspeccionDiaria.Tag = "FrmInspeccionDiaria"
        Me.MnuInspeccionDiaria.Text = "Inspección diaria"
        '
        'MnuTaller
        '
        Me.MnuTaller.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuServicioTaller, Me.MnuServiciosContrato, Me.MnuCasos, Me.MnuServicioMttoTaller, Me.MnuAsigHerramienta, Me.MnuBitacora, Me.MnuComisionesMecanicos, Me.MnuResumenBitacora})
        Me.MnuTaller.Name = "MnuTaller"
        Me.MnuTaller.Text = "&Taller"
        '
        'MnuServicioTaller
        '
        Me.MnuServicioTaller.Name = "MnuServicioTaller"
        Me.MnuServicioTaller.Tag = "FrmServicioTaller"
        Me.MnuServicioTaller.Text = "Servicios de taller"
        '
        'MnuServiciosContrato
        '
        Me.MnuServiciosContrato.Name = "MnuServiciosContrato"
        Me.MnuServiciosContrato.Tag = "FrmServiciosContrato"
        Me.MnuServiciosContrato.Text = "Servicios por contrato"
        '
        'MnuCasos
        '
        Me.MnuCasos.Name = "MnuCasos"
        Me.MnuCasos.Tag = "frmAbcCasos"
        Me.MnuCasos.Text = "Casos"
        '
        'MnuServicioMttoTaller
        '
        Me.MnuServicioMttoTaller.Name = "MnuServicioMttoTaller"
        Me.MnuServicioMttoTaller.Tag = "frmServicioMttoTaller"
        Me.MnuServicioMttoTaller.Text = "Servicios de mantenimiento"
        '
        'MnuAsigHerramienta
        '
        Me.MnuAsigHerramienta.Name = "MnuAsigHerramienta"
        Me.MnuAsigHerramienta.Tag = "FrmAsigHerramienta"
        Me.MnuAsigHerramienta.Text = "Asignación de herramienta"
        '
        'MnuBitacora
        '
        Me.MnuBitacora.Name = "MnuBitacora"
        Me.MnuBitacora.Tag = "FrmBitacora"
        Me.MnuBitacora.Text = "Bitácora de mecánicos"
        '
        'MnuComisionesMecanicos
        '
        Me.MnuComisionesMecanicos.Name = "MnuComisionesMecanicos"
        Me.MnuComisionesMecanicos.Tag = "frmComisionesMecanicosTaller"
        Me.MnuComisionesMecanicos.Text = "Comisiones de mecánicos"
        '
        'MnuResumenBitacora
        '
        Me.MnuResumenBitacora.Name = "MnuResumenBitacora"
        Me.MnuResumenBitacora.Tag = "frmResumenBitacoraMecanicos"
        Me.MnuResumenBitacora.Text = "Resumen de bitácora"
        '
        'MnuAlmacen
        '
        Me.MnuAlmacen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInvFisicos})
        Me.MnuAlmacen.Name = "MnuAlmacen"
        Me.MnuAlmacen.Text = "&Almacén"
        '
        'MnuInvFisicos
        '
        Me.MnuInvFisicos.Name = "MnuInvFisicos"
        Me.MnuInvFisicos.Tag = "frmInvFisicos"
        Me.MnuInvFisicos.Text = "Inventarios físicos"
        '
        'MnuNomina
        '
        Me.MnuNomina.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSincronizaChecador})
        Me.MnuNomina.Name = "MnuNomina"
        Me.MnuNomina.Text = "&Nómina"
        '
        'MnuSincronizaChecador
        '
        Me.MnuSincronizaChecador.Name = "MnuSincronizaChecador"
        Me.MnuSincronizaChecador.Text = "Sincronizar reloj checador"
        '
        'PnlEmpresa
        '
        Me.PnlEmpresa.Controls.Add(Me.LblUsuario)
        Me.PnlEmpresa.Controls.Add(Me.CboEmpresas)
        Me.PnlEmpresa.Controls.Add(Me.LblEmpresa)
        Me.PnlEmpresa.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlEmpresa.Location = New System.Drawing.Point(0, 24)
        Me.PnlEmpresa.Name = "PnlEmpresa"
        Me.PnlEmpresa.Size = New System.Drawing.Size(1024, 32)
        Me.PnlEmpresa.TabIndex = 1
        '
        'LblEmpresa
        '
        Me.LblEmpresa.AutoSize = True
        Me.LblEmpresa.Location = New System.Drawing.Point(8, 9)
        Me.LblEmpresa.Name = "LblEmpresa"
        Me.LblEmpresa.Size = New System.Drawing.Size(51, 13)
        Me.LblEmpresa.TabIndex = 0
        Me.LblEmpresa.Text = "Empresa:"
        '
        'CboEmpresas
        '
        Me.CboEmpresas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEmpresas.Location = New System.Drawing.Point(65, 5)
        Me.CboEmpresas.Name = "CboEmpresas"
        Me.CboEmpresas.Size = New System.Drawing.Size(121, 21)
        Me.CboEmpresas.TabIndex = 1
        '
        'LblUsuario
        '
        Me.LblUsuario.AutoSize = True
        Me.LblUsuario.Location = New System.Drawing.Point(200, 9)
        Me.LblUsuario.Name = "LblUsuario"
        Me.LblUsuario.Size = New System.Drawing.Size(0, 13)
        Me.LblUsuario.TabIndex = 2
        '
        'MdiPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.PnlEmpresa)
        Me.Controls.Add(Me.MenuPrincipal)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuPrincipal
        Me.Name = "MdiPrincipal"
        Me.Text = "dalneZa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuPrincipal.ResumeLayout(False)
        Me.MenuPrincipal.PerformLayout()
        Me.PnlEmpresa.ResumeLayout(False)
        Me.PnlEmpresa.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuPrincipal As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuCatalogos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuTipoMaquinaria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuModelos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMaquinaria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMaquinariaMov As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMovimientosMaquinaria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuRentaMaquinaria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInspeccionMaquinaria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFoliosCheckList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInspeccionDiaria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuTaller As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuServicioTaller As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuServiciosContrato As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCasos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuServicioMttoTaller As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAsigHerramienta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBitacora As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuComisionesMecanicos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuResumenBitacora As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAlmacen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInvFisicos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuNomina As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSincronizaChecador As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PnlEmpresa As System.Windows.Forms.Panel
    Friend WithEvents LblEmpresa As System.Windows.Forms.Label
    Friend WithEvents CboEmpresas As System.Windows.Forms.ComboBox
    Friend WithEvents LblUsuario As System.Windows.Forms.Label
End Class
