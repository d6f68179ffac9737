Option Strict Off
Option Explicit On

Partial Public Class dsTaller
    Inherits Global.System.Data.DataSet
    
    Private tabledtInspeccionDiaria As dtInspeccionDiariaDataTable
    
    Private tabledtOrdenServicio As dtOrdenServicioDataTable
    
    Private tabledtMovtosTaller As dtMovtosTallerDataTable
    
    Private tabledtMovtoMaquinaria As dtMovtoMaquinariaDataTable
    
    Private tabledtInspeccionMaquinaria As dtInspeccionMaquinariaDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtInspeccionDiaria() As dtInspeccionDiariaDataTable
        Get
            Return Me.tabledtInspeccionDiaria
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtOrdenServicio() As dtOrdenServicioDataTable
        Get
            Return Me.tabledtOrdenServicio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtMovtosTaller() As dtMovtosTallerDataTable
        Get
            Return Me.tabledtMovtosTaller
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtMovtoMaquinaria() As dtMovtoMaquinariaDataTable
        Get
            Return Me.tabledtMovtoMaquinaria
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtInspeccionMaquinaria() As dtInspeccionMaquinariaDataTable
        Get
            Return Me.tabledtInspeccionMaquinaria
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsTaller = CType(MyBase.Clone,dsTaller)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabledtInspeccionDiaria = CType(MyBase.Tables("dtInspeccionDiaria"),dtInspeccionDiariaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtInspeccionDiaria) Is Nothing) Then
                Me.tabledtInspeccionDiaria.InitVars
            End If
        End If
        Me.tabledtOrdenServicio = CType(MyBase.Tables("dtOrdenServicio"),dtOrdenServicioDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtOrdenServicio) Is Nothing) Then
                Me.tabledtOrdenServicio.InitVars
            End If
        End If
        Me.tabledtMovtosTaller = CType(MyBase.Tables("dtMovtosTaller"),dtMovtosTallerDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtMovtosTaller) Is Nothing) Then
                Me.tabledtMovtosTaller.InitVars
            End If
        End If
        Me.tabledtMovtoMaquinaria = CType(MyBase.Tables("dtMovtoMaquinaria"),dtMovtoMaquinariaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtMovtoMaquinaria) Is Nothing) Then
                Me.tabledtMovtoMaquinaria.InitVars
            End If
        End If
        Me.tabledtInspeccionMaquinaria = CType(MyBase.Tables("dtInspeccionMaquinaria"),dtInspeccionMaquinariaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtInspeccionMaquinaria) Is Nothing) Then
                Me.tabledtInspeccionMaquinaria.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsTaller"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsTaller.xsd"
        Me.EnforceConstraints = true
        Me.tabledtInspeccionDiaria = New dtInspeccionDiariaDataTable()
        MyBase.Tables.Add(Me.tabledtInspeccionDiaria)
        Me.tabledtOrdenServicio = New dtOrdenServicioDataTable()
        MyBase.Tables.Add(Me.tabledtOrdenServicio)
        Me.tabledtMovtosTaller = New dtMovtosTallerDataTable()
        MyBase.Tables.Add(Me.tabledtMovtosTaller)
        Me.tabledtMovtoMaquinaria = New dtMovtoMaquinariaDataTable()
        MyBase.Tables.Add(Me.tabledtMovtoMaquinaria)
        Me.tabledtInspeccionMaquinaria = New dtInspeccionMaquinariaDataTable()
        MyBase.Tables.Add(Me.tabledtInspeccionMaquinaria)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializedtInspeccionDiaria() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializedtOrdenServicio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializedtMovtosTaller() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializedtMovtoMaquinaria() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializedtInspeccionMaquinaria() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub dtInspeccionDiariaRowChangeEventHandler(ByVal sender As Object, ByVal e As dtInspeccionDiariaRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub dtOrdenServicioRowChangeEventHandler(ByVal sender As Object, ByVal e As dtOrdenServicioRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub dtMovtosTallerRowChangeEventHandler(ByVal sender As Object, ByVal e As dtMovtosTallerRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub dtMovtoMaquinariaRowChangeEventHandler(ByVal sender As Object, ByVal e As dtMovtoMaquinariaRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub dtInspeccionMaquinariaRowChangeEventHandler(ByVal sender As Object, ByVal e As dtInspeccionMaquinariaRowChangeEvent)
    
    Partial Public Class dtInspeccionDiariaDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtInspeccionDiariaRow)
        
        Private columnId_Maquinaria As Global.System.Data.DataColumn
        
        Private columnContrato As Global.System.Data.DataColumn
        
        Private columnFecha As Global.System.Data.DataColumn
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnId_Cliente As Global.System.Data.DataColumn
        
        Private columnEmpleado As Global.System.Data.DataColumn
        
        Private columnId_Empleado As Global.System.Data.DataColumn
        
        Private columnModelo As Global.System.Data.DataColumn
        
        Private columnMarca As Global.System.Data.DataColumn
        
        Private columnHoraEnrada As Global.System.Data.DataColumn
        
        Private columnHoraSalida As Global.System.Data.DataColumn
        
        Private columnHorasExtraInicio As Global.System.Data.DataColumn
        
        Private columnHorasExtraFin As Global.System.Data.DataColumn
        
        Private columnTotalHorasExtra As Global.System.Data.DataColumn
        
        Private columnNivelesAceite As Global.System.Data.DataColumn
        
        Private columnAnticongelante As Global.System.Data.DataColumn
        
        Private columnSistemaHidraulico As Global.System.Data.DataColumn
        
        Private columnArranqueMotor As Global.System.Data.DataColumn
        
        Private columnSopleteoFiltrosAire As Global.System.Data.DataColumn
        
        Private columnSopleteoRadiador As Global.System.Data.DataColumn
        
        Private columnEngrasado As Global.System.Data.DataColumn
        
        Private columnMotor_Filtro As Global.System.Data.DataColumn
        
        Private columnMotor_Aceite As Global.System.Data.DataColumn
        
        Private columnHidraulico_Filtro As Global.System.Data.DataColumn
        
        Private columnHidraulico_Aceite As Global.System.Data.DataColumn
        
        Private columnDiferencial_Aceite As Global.System.Data.DataColumn
        
        Private columnTransmision_Filtro As Global.System.Data.DataColumn
        
        Private columnTransmision_Aceite As Global.System.Data.DataColumn
        
        Private columnAC_Filtro As Global.System.Data.DataColumn
        
        Private columnMandos_Aceite As Global.System.Data.DataColumn
        
        Private columnSistElectrico As Global.System.Data.DataColumn
        
        Private columnSistHidraulico As Global.System.Data.DataColumn
        
        Private columnPuentesTransmision As Global.System.Data.DataColumn
        
        Private columnFrenos As Global.System.Data.DataColumn
        
        Private columnMotor As Global.System.Data.DataColumn
        
        Private columnCarroceria As Global.System.Data.DataColumn
        
        Private columnMandosDireccion As Global.System.Data.DataColumn
        
        Private columnMtoCorrectivo As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnHoras As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtInspeccionDiaria"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Id_MaquinariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_Maquinaria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ContratoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContrato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Id_ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_Cliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EmpleadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpleado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Id_EmpleadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_Empleado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ModeloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModelo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HoraEnradaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoraEnrada
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HoraSalidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoraSalida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HorasExtraInicioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHorasExtraInicio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HorasExtraFinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHorasExtraFin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TotalHorasExtraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalHorasExtra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NivelesAceiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNivelesAceite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AnticongelanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnticongelante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SistemaHidraulicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSistemaHidraulico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ArranqueMotorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArranqueMotor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SopleteoFiltrosAireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSopleteoFiltrosAire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SopleteoRadiadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSopleteoRadiador
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EngrasadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEngrasado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Motor_FiltroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMotor_Filtro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Motor_AceiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMotor_Aceite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Hidraulico_FiltroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHidraulico_Filtro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Hidraulico_AceiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHidraulico_Aceite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Diferencial_AceiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiferencial_Aceite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Transmision_FiltroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransmision_Filtro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Transmision_AceiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransmision_Aceite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AC_FiltroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAC_Filtro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Mandos_AceiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMandos_Aceite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SistElectricoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSistElectrico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SistHidraulicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSistHidraulico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PuentesTransmisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPuentesTransmision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FrenosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrenos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MotorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMotor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CarroceriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCarroceria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MandosDireccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMandosDireccion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MtoCorrectivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMtoCorrectivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HorasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoras
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtInspeccionDiariaRow
            Get
                Return CType(Me.Rows(index),dtInspeccionDiariaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event dtInspeccionDiariaRowChanging As dtInspeccionDiariaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event dtInspeccionDiariaRowChanged As dtInspeccionDiariaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event dtInspeccionDiariaRowDeleting As dtInspeccionDiariaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event dtInspeccionDiariaRowDeleted As dtInspeccionDiariaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AdddtInspeccionDiariaRow(ByVal row As dtInspeccionDiariaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AdddtInspeccionDiariaRow( _
                    ByVal Id_Maquinaria As String,  _
                    ByVal Contrato As String,  _
                    ByVal Fecha As String,  _
                    ByVal Cliente As String,  _
                    ByVal Id_Cliente As String,  _
                    ByVal Empleado As String,  _
                    ByVal Id_Empleado As String,  _
                    ByVal Modelo As String,  _
                    ByVal Marca As String,  _
                    ByVal HoraEnrada As String,  _
                    ByVal HoraSalida As String,  _
                    ByVal HorasExtraInicio As String,  _
                    ByVal HorasExtraFin As String,  _
                    ByVal TotalHorasExtra As String,  _
                    ByVal NivelesAceite As String,  _
                    ByVal Anticongelante As String,  _
                    ByVal SistemaHidraulico As String,  _
                    ByVal ArranqueMotor As String,  _
                    ByVal SopleteoFiltrosAire As String,  _
                    ByVal SopleteoRadiador As String,  _
                    ByVal Engrasado As String,  _
                    ByVal Motor_Filtro As String,  _
                    ByVal Motor_Aceite As String,  _
                    ByVal Hidraulico_Filtro As String,  _
                    ByVal Hidraulico_Aceite As String,  _
                    ByVal Diferencial_Aceite As String,  _
                    ByVal Transmision_Filtro As String,  _
                    ByVal Transmision_Aceite As String,  _
                    ByVal AC_Filtro As String,  _
                    ByVal Mandos_Aceite As String,  _
                    ByVal SistElectrico As String,  _
                    ByVal SistHidraulico As String,  _
                    ByVal PuentesTransmision As String,  _
                    ByVal Frenos As String,  _
                    ByVal Motor As String,  _
                    ByVal Carroceria As String,  _
                    ByVal MandosDireccion As String,  _
                    ByVal MtoCorrectivo As String,  _
                    ByVal ID As String,  _
                    ByVal Horas As String) As dtInspeccionDiariaRow
            Dim rowdtInspeccionDiariaRow As dtInspeccionDiariaRow = CType(Me.NewRow,dtInspeccionDiariaRow)
            Dim columnValuesArray() As Object = New Object() {Id_Maquinaria, Contrato, Fecha, Cliente, Id_Cliente, Empleado, Id_Empleado, Modelo, Marca, HoraEnrada, HoraSalida, HorasExtraInicio, HorasExtraFin, TotalHorasExtra, NivelesAceite, Anticongelante, SistemaHidraulico, ArranqueMotor, SopleteoFiltrosAire, SopleteoRadiador, Engrasado, Motor_Filtro, Motor_Aceite, Hidraulico_Filtro, Hidraulico_Aceite, Diferencial_Aceite, Transmision_Filtro, Transmision_Aceite, AC_Filtro, Mandos_Aceite, SistElectrico, SistHidraulico, PuentesTransmision, Frenos, Motor, Carroceria, MandosDireccion, MtoCorrectivo, ID, Horas}
            rowdtInspeccionDiariaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtInspeccionDiariaRow)
            Return rowdtInspeccionDiariaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtInspeccionDiariaDataTable = CType(MyBase.Clone,dtInspeccionDiariaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtInspeccionDiariaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnId_Maquinaria = MyBase.Columns("Id_Maquinaria")
            Me.columnContrato = MyBase.Columns("Contrato")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnId_Cliente = MyBase.Columns("Id_Cliente")
            Me.columnEmpleado = MyBase.Columns("Empleado")
            Me.columnId_Empleado = MyBase.Columns("Id_Empleado")
            Me.columnModelo = MyBase.Columns("Modelo")
            Me.columnMarca = MyBase.Columns("Marca")
            Me.columnHoraEnrada = MyBase.Columns("HoraEnrada")
            Me.columnHoraSalida = MyBase.Columns("HoraSalida")
            Me.columnHorasExtraInicio = MyBase.Columns("HorasExtraInicio")
            Me.columnHorasExtraFin = MyBase.Columns("HorasExtraFin")
            Me.columnTotalHorasExtra = MyBase.Columns("TotalHorasExtra")
            Me.columnNivelesAceite = MyBase.Columns("NivelesAceite")
            Me.columnAnticongelante = MyBase.Columns("Anticongelante")
            Me.columnSistemaHidraulico = MyBase.Columns("SistemaHidraulico")
            Me.columnArranqueMotor = MyBase.Columns("ArranqueMotor")
            Me.columnSopleteoFiltrosAire = MyBase.Columns("SopleteoFiltrosAire")
            Me.columnSopleteoRadiador = MyBase.Columns("SopleteoRadiador")
            Me.columnEngrasado = MyBase.Columns("Engrasado")
            Me.columnMotor_Filtro = MyBase.Columns("Motor_Filtro")
            Me.columnMotor_Aceite = MyBase.Columns("Motor_Aceite")
            Me.columnHidraulico_Filtro = MyBase.Columns("Hidraulico_Filtro")
            Me.columnHidraulico_Aceite = MyBase.Columns("Hidraulico_Aceite")
            Me.columnDiferencial_Aceite = MyBase.Columns("Diferencial_Aceite")
            Me.columnTransmision_Filtro = MyBase.Columns("Transmision_Filtro")
            Me.columnTransmision_Aceite = MyBase.Columns("Transmision_Aceite")
            Me.columnAC_Filtro = MyBase.Columns("AC_Filtro")
            Me.columnMandos_Aceite = MyBase.Columns("Mandos_Aceite")
            Me.columnSistElectrico = MyBase.Columns("SistElectrico")
            Me.columnSistHidraulico = MyBase.Columns("SistHidraulico")
            Me.columnPuentesTransmision = MyBase.Columns("PuentesTransmision")
            Me.columnFrenos = MyBase.Columns("Frenos")
            Me.columnMotor = MyBase.Columns("Motor")
            Me.columnCarroceria = MyBase.Columns("Carroceria")
            Me.columnMandosDireccion = MyBase.Columns("MandosDireccion")
            Me.columnMtoCorrectivo = MyBase.Columns("MtoCorrectivo")
            Me.columnID = MyBase.Columns("ID")
            Me.columnHoras = MyBase.Columns("Horas")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnId_Maquinaria = New Global.System.Data.DataColumn("Id_Maquinaria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_Maquinaria)
            Me.columnContrato = New Global.System.Data.DataColumn("Contrato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContrato)
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnId_Cliente = New Global.System.Data.DataColumn("Id_Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_Cliente)
            Me.columnEmpleado = New Global.System.Data.DataColumn("Empleado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpleado)
            Me.columnId_Empleado = New Global.System.Data.DataColumn("Id_Empleado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_Empleado)
            Me.columnModelo = New Global.System.Data.DataColumn("Modelo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModelo)
            Me.columnMarca = New Global.System.Data.DataColumn("Marca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarca)
            Me.columnHoraEnrada = New Global.System.Data.DataColumn("HoraEnrada", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoraEnrada)
            Me.columnHoraSalida = New Global.System.Data.DataColumn("HoraSalida", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoraSalida)
            Me.columnHorasExtraInicio = New Global.System.Data.DataColumn("HorasExtraInicio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHorasExtraInicio)
            Me.columnHorasExtraFin = New Global.System.Data.DataColumn("HorasExtraFin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHorasExtraFin)
            Me.columnTotalHorasExtra = New Global.System.Data.DataColumn("TotalHorasExtra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalHorasExtra)
            Me.columnNivelesAceite = New Global.System.Data.DataColumn("NivelesAceite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNivelesAceite)
            Me.columnAnticongelante = New Global.System.Data.DataColumn("Anticongelante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnticongelante)
            Me.columnSistemaHidraulico = New Global.System.Data.DataColumn("SistemaHidraulico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSistemaHidraulico)
            Me.columnArranqueMotor = New Global.System.Data.DataColumn("ArranqueMotor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArranqueMotor)
            Me.columnSopleteoFiltrosAire = New Global.System.Data.DataColumn("SopleteoFiltrosAire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSopleteoFiltrosAire)
            Me.columnSopleteoRadiador = New Global.System.Data.DataColumn("SopleteoRadiador", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSopleteoRadiador)
            Me.columnEngrasado = New Global.System.Data.DataColumn("Engrasado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEngrasado)
            Me.columnMotor_Filtro = New Global.System.Data.DataColumn("Motor_Filtro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMotor_Filtro)
            Me.columnMotor_Aceite = New Global.System.Data.DataColumn("Motor_Aceite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMotor_Aceite)
            Me.columnHidraulico_Filtro = New Global.System.Data.DataColumn("Hidraulico_Filtro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHidraulico_Filtro)
            Me.columnHidraulico_Aceite = New Global.System.Data.DataColumn("Hidraulico_Aceite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHidraulico_Aceite)
            Me.columnDiferencial_Aceite = New Global.System.Data.DataColumn("Diferencial_Aceite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiferencial_Aceite)
            Me.columnTransmision_Filtro = New Global.System.Data.DataColumn("Transmision_Filtro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransmision_Filtro)
            Me.columnTransmision_Aceite = New Global.System.Data.DataColumn("Transmision_Aceite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransmision_Aceite)
            Me.columnAC_Filtro = New Global.System.Data.DataColumn("AC_Filtro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAC_Filtro)
            Me.columnMandos_Aceite = New Global.System.Data.DataColumn("Mandos_Aceite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMandos_Aceite)
            Me.columnSistElectrico = New Global.System.Data.DataColumn("SistElectrico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSistElectrico)
            Me.columnSistHidraulico = New Global.System.Data.DataColumn("SistHidraulico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSistHidraulico)
            Me.columnPuentesTransmision = New Global.System.Data.DataColumn("PuentesTransmision", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuentesTransmision)
            Me.columnFrenos = New Global.System.Data.DataColumn("Frenos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrenos)
            Me.columnMotor = New Global.System.Data.DataColumn("Motor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMotor)
            Me.columnCarroceria = New Global.System.Data.DataColumn("Carroceria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarroceria)
            Me.columnMandosDireccion = New Global.System.Data.DataColumn("MandosDireccion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMandosDireccion)
            Me.columnMtoCorrectivo = New Global.System.Data.DataColumn("MtoCorrectivo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMtoCorrectivo)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnHoras = New Global.System.Data.DataColumn("Horas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoras)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewdtInspeccionDiariaRow() As dtInspeccionDiariaRow
            Return CType(Me.NewRow,dtInspeccionDiariaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtInspeccionDiariaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtInspeccionDiariaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent dtInspeccionDiariaRowChanged(Me, New dtInspeccionDiariaRowChangeEvent(CType(e.Row,dtInspeccionDiariaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent dtInspeccionDiariaRowChanging(Me, New dtInspeccionDiariaRowChangeEvent(CType(e.Row,dtInspeccionDiariaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent dtInspeccionDiariaRowDeleted(Me, New dtInspeccionDiariaRowChangeEvent(CType(e.Row,dtInspeccionDiariaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent dtInspeccionDiariaRowDeleting(Me, New dtInspeccionDiariaRowChangeEvent(CType(e.Row,dtInspeccionDiariaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovedtInspeccionDiariaRow(ByVal row As dtInspeccionDiariaRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
