Partial Public Class dsTaller
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtInspeccionDiariaRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtInspeccionDiaria As dtInspeccionDiariaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtInspeccionDiaria = CType(Me.Table,dtInspeccionDiariaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Id_Maquinaria() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Id_MaquinariaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Id_Maquinaria' de la tabla 'dtInspeccionDiaria' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Id_MaquinariaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Contrato() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.ContratoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Contrato' de la tabla 'dtInspeccionDiaria' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.ContratoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Fecha() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.FechaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Fecha' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cliente' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Id_Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Id_ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Id_Cliente' de la tabla 'dtInspeccionDiaria' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Id_ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Empleado() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.EmpleadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Empleado' de la tabla 'dtInspeccionDiaria' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.EmpleadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Id_Empleado() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Id_EmpleadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Id_Empleado' de la tabla 'dtInspeccionDiaria' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Id_EmpleadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Modelo() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.ModeloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Modelo' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.ModeloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Marca() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.MarcaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Marca' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.MarcaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HoraEnrada() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.HoraEnradaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'HoraEnrada' de la tabla 'dtInspeccionDiaria' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.HoraEnradaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HoraSalida() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.HoraSalidaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'HoraSalida' de la tabla 'dtInspeccionDiaria' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.HoraSalidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HorasExtraInicio() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.HorasExtraInicioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'HorasExtraInicio' de la tabla 'dtInspeccionDiaria' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.HorasExtraInicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HorasExtraFin() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.HorasExtraFinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'HorasExtraFin' de la tabla 'dtInspeccionDiaria' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.HorasExtraFinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TotalHorasExtra() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.TotalHorasExtraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalHorasExtra' de la tabla 'dtInspeccionDiaria' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.TotalHorasExtraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NivelesAceite() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.NivelesAceiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NivelesAceite' de la tabla 'dtInspeccionDiaria' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.NivelesAceiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Anticongelante() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.AnticongelanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Anticongelante' de la tabla 'dtInspeccionDiaria' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.AnticongelanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SistemaHidraulico() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.SistemaHidraulicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SistemaHidraulico' de la tabla 'dtInspeccionDiaria' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.SistemaHidraulicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ArranqueMotor() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.ArranqueMotorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ArranqueMotor' de la tabla 'dtInspeccionDiaria' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.ArranqueMotorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SopleteoFiltrosAire() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.SopleteoFiltrosAireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SopleteoFiltrosAire' de la tabla 'dtInspeccionDiaria' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.SopleteoFiltrosAireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SopleteoRadiador() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.SopleteoRadiadorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SopleteoRadiador' de la tabla 'dtInspeccionDiaria' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.SopleteoRadiadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Engrasado() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.EngrasadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Engrasado' de la tabla 'dtInspeccionDiaria' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.EngrasadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Motor_Filtro() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Motor_FiltroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Motor_Filtro' de la tabla 'dtInspeccionDiaria' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Motor_FiltroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Motor_Aceite() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Motor_AceiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Motor_Aceite' de la tabla 'dtInspeccionDiaria' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Motor_AceiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Hidraulico_Filtro() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Hidraulico_FiltroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Hidraulico_Filtro' de la tabla 'dtInspeccionDiaria' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Hidraulico_FiltroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Hidraulico_Aceite() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Hidraulico_AceiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Hidraulico_Aceite' de la tabla 'dtInspeccionDiaria' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Hidraulico_AceiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Diferencial_Aceite() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Diferencial_AceiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Diferencial_Aceite' de la tabla 'dtInspeccionDiaria' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Diferencial_AceiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Transmision_Filtro() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Transmision_FiltroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Transmision_Filtro' de la tabla 'dtInspeccionDiaria' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Transmision_FiltroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Transmision_Aceite() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Transmision_AceiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Transmision_Aceite' de la tabla 'dtInspeccionDiaria' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Transmision_AceiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AC_Filtro() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.AC_FiltroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'AC_Filtro' de la tabla 'dtInspeccionDiaria' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.AC_FiltroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Mandos_Aceite() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.Mandos_AceiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mandos_Aceite' de la tabla 'dtInspeccionDiaria' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.Mandos_AceiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SistElectrico() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.SistElectricoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SistElectrico' de la tabla 'dtInspeccionDiaria' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.SistElectricoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SistHidraulico() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.SistHidraulicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SistHidraulico' de la tabla 'dtInspeccionDiaria' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.SistHidraulicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PuentesTransmision() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.PuentesTransmisionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PuentesTransmision' de la tabla 'dtInspeccionDiaria' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.PuentesTransmisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Frenos() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.FrenosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Frenos' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.FrenosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Motor() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.MotorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Motor' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.MotorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Carroceria() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.CarroceriaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Carroceria' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.CarroceriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MandosDireccion() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.MandosDireccionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MandosDireccion' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.MandosDireccionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MtoCorrectivo() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.MtoCorrectivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MtoCorrectivo' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.MtoCorrectivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ID() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ID' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Horas() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtInspeccionDiaria.HorasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Horas' de la tabla 'dtInspeccionDiaria' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtInspeccionDiaria.HorasColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
