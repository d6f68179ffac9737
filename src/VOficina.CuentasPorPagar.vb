' Posts an inventory movement into accounts payable. It reads the movement row from MovtosInvent
' and deletes any payable already posted for it, undoing that payable's effect on the supplier
' balance. It may raise a clarification for a price difference, a missing invoice or unmet fiscal
' requirements. It then inserts the payable document into Pro_Edocta, updates the supplier balance
' and writes the new payable key back onto the movement. When the movement carries freight, a
' second payable is built the same way for the freight supplier. Every helper returns a count
' where zero or less stops the whole process with a message, and DuplicaApostrofes doubles quotes
' so text can sit inside the literal value lists those helpers receive.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Drawing.SystemColors
Imports System.Math
Imports CrystalDecisions.Shared
Imports ThoughtWorks.QRCode.Codec
Partial Module VOficina


#Region "Actualizaciones del Pasivo"
    ''' <summary>
    ''' Returns True only when every step succeeds; each early exit shows a message and returns the
    ''' default False, and any runtime error lands at L4. GrabarAclaracion set to False skips
    ''' inserting a detected clarification, leaving FolioAclaracion at zero.
    ''' </summary>
    Public Function pub_ActualizaPasivo(ByVal movimiento As String, ByVal Empresa As String, ByVal Sucursal As String, _
                                        Optional ByVal GrabarAclaracion As Boolean = True, Optional ByVal Cve_Pasivo As String = "") As Boolean
        ' Any exception from here on jumps to L4, which closes whichever readers are open and
        ' returns False.
        On Error GoTo L4

        Dim MiComando As SqlCommand
        Dim MiReader As SqlDataReader
        Dim Criterio As String
        Dim ClaveDocumento As String
        Dim Cve_TipoMovimiento As String
        Dim Cve_FacturaInventario As String
        Dim Cve_Flete As String
        Dim CveProveedor As String
        Dim ClaveDeAplicacion As String
        Dim ClaveDe_Afectacion As String
        Dim TipoDeCambio As Double
        Dim NumeroAutorizacion As Double
        Dim CuentaPro As String
        Dim Cargo As Decimal
        Dim Abono As Decimal
        Dim FAutorizacion As Date
        Dim FechaDeVencimiento As Date
        Dim FechaBase As String
        Dim DiaPago As String
        Dim AfectacionCxP As String
        Dim ObservacionFactura As String
        Dim comando As String
        Dim FolioAclaracion As Decimal
        Dim NumeroAclaracion As Integer
        Dim Cve_Clie As String
        Dim Cve_Sucu As String
        Dim Mensaje As String
        Dim PasivoPadre As String
        Dim signo As Decimal
        Dim GeneraAclaraciones As Boolean
        Dim AplicaFlete As Boolean
        Dim DiasCredito As Integer
        Dim Diferencia As Decimal
        Dim CostoPedido As Decimal
        Dim CostoFactura As Decimal
        Dim TipoMovFinanciero As String = ""
        Dim FolioMovFinanciero As Double
        Dim ProveedorFlete As Long
        Dim Pasivo As String
        Dim sqlSaldo As String
        Dim Fecha As Date
        Dim Cve_Sucursal As String
        Dim TipoMovimientoFinancieroFlete As String

        Dim Rs As SqlDataReader
        ' Set first so that every early Return reports failure.
        pub_ActualizaPasivo = False

        comando = " Select * From MovtosInvent "
        comando = comando & " Where Id_empresa = @Empresa      "
        comando = comando & " And   Movimiento = @Movimiento   "

        ' Buscamos la factura y la actualizamos segun sus capos -----------------------------------------------------------------------------------------------------------------------------------
        MiComando = New SqlCommand(comando, Glb_cnnServer)
        MiComando.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        MiComando.Parameters.AddWithValue("@Movimiento", Trim(movimiento))
        ' MiReader stays open until the end because its columns are read throughout; other
        ' commands run while it is open, and every exit path closes it.
        MiReader = MiComando.ExecuteReader

        ' An unknown movement stops the process before anything is written.
        If MiReader.HasRows = False Then
            MiReader.Close()
            MiReader = Nothing
            MsgBox("Error no se encontro el movimiento a Traspasar", MsgBoxStyle.Information + vbOKCancel, "Traspaso a Pasivo")
            Return pub_ActualizaPasivo
        Else
            MiReader.Read()
        End If

        DiasCredito = MiReader("plazo")
        FechaBase = MiReader("fechabase")
        DiaPago = MiReader("diapago")
        FechaDeVencimiento = MiReader("fechavence")
        Fecha = MiReader("fecha")
        TipoDeCambio = MiReader("tcambio")

        ' A DEVPRO movement is posted as an ABONO with sign -1 and document type M, and freight is
        ' never applied to it; every other type is a CARGO recorded as COMPRA with sign 1 and type
        ' D.
        If MiReader("tipo") = "DEVPRO" Then
            AfectacionCxP = "ABONO"
            ClaveDe_Afectacion = "ABONO"
            TipoMovimientoFinancieroFlete = "DEV"
            Cve_FacturaInventario = "M"
            AplicaFlete = False
            signo = -1
        Else
            AfectacionCxP = "CARGO"
            ClaveDe_Afectacion = "COMPRA"
            Cve_FacturaInventario = "D"
            signo = 1

            '....................................... Clave de Aplicacion ....................................
            Select Case UCase(Trim(MiReader("tipo")))
                ' The movement type selects two four-letter codes: the first goes into the payable
                ' key and document type, the second is used only for the freight document.
                Case "RECPED" '"RECIBO DE MERCANCIA"
                    TipoMovimientoFinancieroFlete = "NERE"
                    TipoMovFinanciero = "FLRE"
                Case "ENTRADSER" '"ENTRADA A SERVICIO"
                    TipoMovimientoFinancieroFlete = "NESE"
                    TipoMovFinanciero = "FLSE"
                Case "RECPEDSER" '"Recibo de Servicio"
                    TipoMovimientoFinancieroFlete = "NERS"
                    TipoMovFinanciero = "FLRS"
                Case Else
                    TipoMovimientoFinancieroFlete = "NEEN"
                    TipoMovFinanciero = "FLEN"
            End Select
            '.............................................................................................
            AplicaFlete = True
        End If

        ' The movement folio becomes the number embedded in both payable keys.
        NumeroAutorizacion = MiReader("folio")
        ' Appending "" turns a DBNull pasivo column into an empty string, so only movements
        ' already posted take the reversal branch.
        PasivoPadre = Trim(MiReader("pasivo") & "")
        If Len(PasivoPadre) > 0 Then
            sqlSaldo = ""
            sqlSaldo = sqlSaldo & " Select Total,     "
            sqlSaldo = sqlSaldo & " SaldoDocto        "
            sqlSaldo = sqlSaldo & " From Pro_Edocta    "
            sqlSaldo = sqlSaldo & " Where Cve_documento = @Documento"
            Dim cmd As SqlCommand
            cmd = New SqlCommand(sqlSaldo, Glb_cnnServer)
            cmd.Parameters.AddWithValue("@Documento", PasivoPadre)
            Dim rsSaldo As SqlDataReader
            rsSaldo = cmd.ExecuteReader

            If rsSaldo.HasRows Then
                rsSaldo.Read()
                ' A balance different from the total means payments or applications were already
                ' made against the earlier payable, so it is not deleted and nothing is posted.
                If rsSaldo("SaldoDocto") <> rsSaldo("Total") Then
                    MiReader.Close()
                    MiReader = Nothing
                    rsSaldo.Close()
                    rsSaldo = Nothing
                    MsgBox("El movimiento se Traspasó anterioridad y tiene algunas aplicaciones. La transacción se ha cancelado por completo.", MsgBoxStyle.Critical, "Roll Back Efectuado (Eliminando pasivo...)")
                    Return pub_ActualizaPasivo
                End If
                ' The old total is posted on the opposite side to undo it: for a CARGO movement
                ' with an old total of 1160 the balance update gets Cargo 0 and Abono 1160.
                If UCase(Trim(AfectacionCxP)) = "CARGO" Then
                    Cargo = 0
                    Abono = rsSaldo("total")
                Else
                    Cargo = rsSaldo("total")
                    Abono = 0
                End If

                If pubActSaldoPROOFI(Empresa, Sucursal, MiReader("Proveedor"), MiReader("Fecha"), Cargo, Abono) <= 0 Then
                    MiReader.Close()
                    MiReader = Nothing
                    rsSaldo.Close()
                    rsSaldo = Nothing
                    MsgBox("No se puede Actualizar el Saldo del Proveedor, La transacción se ha cancelado por completo.", MsgBoxStyle.Critical, "Roll Back Efectuado (Eliminando pasivo...)")
                    Return pub_ActualizaPasivo
                End If
                ' The old document is removed so the new one can be inserted under a freshly built
                ' key.
                Criterio = " cve_documento = '" & DuplicaApostrofes(PasivoPadre) & "'"
                If Elimina_TablaOFI("Pro_Edocta", Criterio, Nothing) <= 0 Then
                    MiReader.Close()
                    MiReader = Nothing
                    rsSaldo.Close()
                    rsSaldo = Nothing
                    MsgBox("No se puede Eliminar el Movimiento en Proveedores, La transacción se ha cancelado por completo.", MsgBoxStyle.Critical, "Roll Back Efectuado (Eliminando pasivo...)")
                    Return pub_ActualizaPasivo
                End If

            End If
            ' If the parent key is not found in Pro_Edocta there is nothing to undo and posting
            ' continues.
            rsSaldo.Close()
            rsSaldo = Nothing


        End If


        '.......................................................... Tratamiento de las aclaraciones.........
        GeneraAclaraciones = False
        ObservacionFactura = ""


        ' Both costs are rounded to two decimals before comparing; costo 1000 plus ivacosto 160
        ' gives 1160, and a totalfactura of 1158.50 leaves a Diferencia of 1.50.
        CostoPedido = FormatNumber(MiReader("costo") + MiReader("ivacosto"), 2)
        CostoFactura = FormatNumber(MiReader("totalfactura"), 2)

        Diferencia = System.Math.Abs(CostoPedido - CostoFactura)


        'vamos a buscar la clave del cliente
        Cve_Clie = PubTraerClaveEmpresa(Empresa)

        Cve_Sucu = pubTraerClaveSucursal(Sucursal)

        ' The key is built from fixed-width pieces: company key and branch key in two characters
        ' each, the movement code in four, the folio in six digits and the supplier in eight; with
        ' code NERE, folio 42 and supplier 315 the key ends in NERE00004200000315.
        ClaveDocumento = Format(Cve_Clie, "!@@") & _
                         Format(Cve_Sucu, "!@@") & _
                         Format(TipoMovimientoFinancieroFlete, "!@@@@") & _
                         Format(NumeroAutorizacion, "000000") & _
                         Format(MiReader("proveedor"), "00000000")


        Cve_Pasivo = ClaveDocumento

        ' An empty comment is replaced by a generated description holding the movement, the first
        ' six characters of its type and the six-digit folio.
        ObservacionFactura = MiReader("coment1") & ""
        If Len(Trim(ObservacionFactura)) = 0 Then

            ObservacionFactura = "Traspaso de Almacen-Movto:" & MiReader("movimiento") & "-" & Mid(MiReader("tipo"), 1, 6) & Format(MiReader("folio"), "000000")
        End If

        ''''''''''''''''''''''''' Mensaje de Error en Precios
        Cve_Flete = ""
        'si se levanto una aclaración de precios desde el pedido y en la factura todavía supero esa diferencia no la permitimos
        If AfectacionCxP = "CARGO" Then
            ' Only charges are checked. A difference above the tolerance Glb_Diferencia_Acl raises
            ' a clarification; otherwise an invoice type other than "factur" or "fc" (compared in
            ' lowercase) does. Cve_Flete holds the reason text here and is reused later for the
            ' freight reference.
            If Diferencia > 0 And Diferencia > Glb_Diferencia_Acl Then
                GeneraAclaraciones = True
                Cve_Flete = "Costo en pedido difiere de Costo en Factura"
            Else
                If LCase(Trim(MiReader("tipofactura"))) <> "factur" And LCase(Trim(MiReader("tipofactura"))) <> "fc" Then
                    GeneraAclaraciones = True
                    Cve_Flete = "Recibo de mercancia sin factura"
                ElseIf Diferencia > 0 And Diferencia > Glb_Diferencia_Acl And LCase(Trim(MiReader("tipofactura"))) <> "factur" And LCase(Trim(MiReader("tipofactura"))) <> "fc" Then
                    GeneraAclaraciones = True
                    Cve_Flete = "Costos diferentes y recibo sin factura"
                End If


            End If
        End If



        ' The fiscal-requirements flag is checked only when no other reason was found; a DBNull
        ' value skips it, and any value other than "SI" raises a clarification.
        If Not IsDBNull(MiReader("Crf")) And GeneraAclaraciones = False Then
            If MiReader("crf") <> "SI" Then
                Cve_Flete = "La Factura No cumple los Requisitos Fiscales "
                GeneraAclaraciones = True
            End If
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        FolioAclaracion = 0
        'Se inserta la aclaracion si se requiere ---------------------------------------------------
        If GrabarAclaracion = True Then
            If GeneraAclaraciones = True Then
                ' Draws the next clarification number from the operation counter of this company
                ' and branch; zero or less stops the process.
                NumeroAclaracion = Sp_NetIncOperacionOfi(Trim(Empresa), Trim(Sucursal), "ACLARACION", Nothing)
                If Val(NumeroAclaracion) <= 0 Then
                    MiReader.Close()
                    MiReader = Nothing
                    MsgBox("La transacción se ha cancelado por completo.", MsgBoxStyle.Critical, "Roll Back Efectuado")
                    Return pub_ActualizaPasivo
                End If
                ' The company key, branch key and number are concatenated and converted to
                ' Decimal, so both keys must be numeric.
                FolioAclaracion = (Cve_Clie & Cve_Sucu & Format(Str(NumeroAclaracion), "000000"))
                Mensaje = ""
                ' Value list in the column order Inserta_AclaracionOFI receives: folio, origin
                ' PASIVO, payable key, reason, status PENDIENTE, user and timestamp.
                Mensaje = Mensaje & FolioAclaracion & ","       ' Clave de aclaración 
                Mensaje = Mensaje & "'PASIVO'" & ","
                Mensaje = Mensaje & "'" & ClaveDocumento & "'" & ","
                Mensaje = Mensaje & "'" & Cve_Flete & "',"
                Mensaje = Mensaje & "'PENDIENTE'" & ","
                Mensaje = Mensaje & "'" & Trim(Glb_Usuario) & "'" & ","
                Mensaje = Mensaje & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "'"
                If Inserta_AclaracionOFI(Mensaje) <= 0 Then
                    MiReader.Close()
                    MiReader = Nothing
                    MsgBox("Error al insertar aclaración. La transacción se ha cancelado por completo.", MsgBoxStyle.Critical, "Roll Back Efectuado")
                    Return pub_ActualizaPasivo
                End If
            End If
        End If
        'Se inserta el documento encabezado ---------------------------------------------------------------------------------------------------
        Mensaje = ""
        ' Value list for the Pro_Edocta row; the order must match what Inserta_Pro_EdoctaOFI
        ' receives, and the document type is passed to it separately.
        Mensaje = Mensaje & "'" & ClaveDocumento & "'" & ","
        Mensaje = Mensaje & "'" & DuplicaApostrofes(MiReader("proveedor")) & "'" & ","
        Mensaje = Mensaje & "'" & DuplicaApostrofes(Empresa) & "'" & ","
        Mensaje = Mensaje & "'" & DuplicaApostrofes(Sucursal) & "'" & ","
        Mensaje = Mensaje & "'" & Format(MiReader("Fecha"), "yyyy") & "'" & ","
        Mensaje = Mensaje & "'" & Format(MiReader("Fecha"), "yyyy/MM/dd") & "'" & ","
        Mensaje = Mensaje & "'PASIVO'" & ","
        Mensaje = Mensaje & "'" & ClaveDe_Afectacion & "'" & ","
        Mensaje = Mensaje & "'" & TipoMovimientoFinancieroFlete & "'" & ","
        Mensaje = Mensaje & NumeroAutorizacion & ","
        ' This comparison is exact, so only the value FACTUR gets the FC- prefix and any other
        ' invoice type gets RE-.
        If MiReader("tipofactura") = "FACTUR" Then
            Mensaje = Mensaje & "'" & "FC-" & DuplicaApostrofes(MiReader("numerofactura")) & "'" & ","
        Else
            Mensaje = Mensaje & "'" & "RE-" & DuplicaApostrofes(MiReader("numerofactura")) & "'" & ","
        End If
        ' Due dates are included only for type D; for a type M return the list carries two fewer
        ' values.
        If Trim(Cve_FacturaInventario) = "D" Then
            Mensaje = Mensaje & "'" & Format(FechaDeVencimiento, "yyyy/MM/dd") & "'" & ","
            Mensaje = Mensaje & "'" & Format(FechaDeVencimiento, "yyyy/MM/dd") & "'" & ","
        End If
        Mensaje = Mensaje & "' ',"
        Mensaje = Mensaje & "'" & DuplicaApostrofes(ObservacionFactura) & "'" & ","
        ' An exchange rate above 1 labels the document Dolares; a rate of 1 or less labels it
        ' Pesos.
        If TipoDeCambio > 1 Then
            Mensaje = Mensaje & "'Dolares'" & ","
        Else
            Mensaje = Mensaje & "'Pesos'" & ","
        End If
        Mensaje = Mensaje & Format(MiReader("costo"), "#####0.00") & ","
        Mensaje = Mensaje & Format(MiReader("ivacosto"), "#####0.00") & ","
        ' Diferencia is reused as the document total, cost plus IVA, formatted to two decimals.
        Diferencia = Format(MiReader("costo") + MiReader("ivacosto"), "#####0.00")
        Mensaje = Mensaje & Diferencia & ","
        Mensaje = Mensaje & TipoDeCambio & ","
        ' The total goes on one side only; a total of 1160 on a charge gives Cargo 1160 and Abono
        ' 0, and the same return gives Cargo 0 and Abono 1160. These values also feed the supplier
        ' balance update below.
        If UCase(AfectacionCxP) = "CARGO" Then
            Cargo = Diferencia
            Abono = 0
        Else
            Cargo = 0
            Abono = Diferencia
        End If
        Mensaje = Mensaje & Cargo & ","
        Mensaje = Mensaje & Abono & ","
        Mensaje = Mensaje & "'" & Cve_FacturaInventario & "'" & ","
        ' The signed balance stores returns as negative, so 1160 on a DEVPRO becomes -1160.
        Diferencia = Diferencia * signo
        Mensaje = Mensaje & Diferencia & ","
        ' Zero when no clarification was inserted.
        Mensaje = Mensaje & FolioAclaracion & ","
        Mensaje = Mensaje & "'" & Format(Date.Now, "yyyy/MM/dd") & "'" & ","
        Mensaje = Mensaje & "'" & Trim(Glb_Usuario) & "'" & ","
        Mensaje = Mensaje & "'" & Format(Date.Now, "yyyy/MM/dd") & "'" & ","
        Mensaje = Mensaje & "'" & DuplicaApostrofes(MiReader("autonumsuc")) & "'" & ", "
        Mensaje = Mensaje & "' ', "
        Mensaje = Mensaje & "'" & Format(Date.Now, "yyyy/MM/dd") & "'" & ","
        Mensaje = Mensaje & "' '" & ","
        Mensaje = Mensaje & "'" & Format(Date.Now, "yyyy/MM/dd") & "'" & ","
        ' Thirteen zero placeholders fill the remaining numeric columns before the IVA rate.
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        Mensaje = Mensaje & "'0'" & ","
        ' The rate from Glb_Iva is stored only when the movement carries IVA; otherwise 0.
        If MiReader("ivacosto") > 0 Then
            Mensaje = Mensaje & Valor(Glb_Iva)
        Else
            Mensaje = Mensaje & "0"
        End If

        ' The document is inserted first and the supplier balance is then moved by the same Cargo
        ' and Abono.
        If Inserta_Pro_EdoctaOFI(Mensaje, Cve_FacturaInventario, False) <= 0 Then
            MiReader.Close()
            MiReader = Nothing
            MsgBox("No se insertó el Documento del Proveedor, La transacción se ha cancelado por completo.", MsgBoxStyle.Critical, "Roll Back Efectuado")
            Return pub_ActualizaPasivo
        End If

        'Actualizar Saldos de Proveedor
        If pubActSaldoPROOFI(Empresa, Sucursal, MiReader("proveedor"), MiReader("fecha"), Cargo, Abono) <= 0 Then
            MiReader.Close()
            MiReader = Nothing
            MsgBox("No se actualizado Saldo de Proveedor, La transacción se ha cancelado por completo.", MsgBoxStyle.Critical, "Roll Back Efectuado")
            Return pub_ActualizaPasivo
        End If
        'Regresar el Pasivo al movimiento--------------------------------

        Sucursal = MiReader("id_sucursal")

        ' SET clause for the movement: the new payable key, plus the clarification folio only when
        ' one was raised.
        Criterio = " pasivo = '" & ClaveDocumento & "'"

        If GeneraAclaraciones = True Then
            Criterio = Criterio & ", folio_aclaracion = '" & FolioAclaracion & "'"
        End If

        ' WHERE clause identifying the movement by its number and company.
        comando = " movimiento = '" & DuplicaApostrofes(MiReader("movimiento")) & "'"

        comando = comando & " AND id_empresa = '" & DuplicaApostrofes(MiReader("id_empresa")) & "'"

        'Insertar pasivo en movimiento de Traspaso a pasivo
        If Modifica_TablaOFI("movtosinvent", Criterio, _
                        comando, Nothing, False) <= 0 Then
            MiReader.Close()
            MiReader = Nothing
            MsgBox("Error al actualizar el documento para Traspaso a Pasivo", MsgBoxStyle.Critical, "Roll Back Efectuado")
            Return pub_ActualizaPasivo
        End If
        'Termina Regresar el Pasivo al movimiento-------------------------------------------------

        'Actualiza factura de Flete --------------------------------------------------------------------------------
        If Val(MiReader("claveflete")) > 0 And MiReader("flete") > 0 And AplicaFlete Then
            ' Val reads the leading number of claveflete and ignores anything after it.
            ProveedorFlete = CLng(Val(MiReader("claveflete")))
            FolioMovFinanciero = MiReader("folio")

            ' When the freight supplier differs from the goods supplier, its own credit term is
            ' read from Proveedores, and an unknown freight supplier stops the process.
            If MiReader("proveedor") <> ProveedorFlete Then
                comando = "Select * From Proveedores"
                comando = comando & " Where Proveedor = '" & ProveedorFlete & "'"
                MiComando = New SqlCommand(comando, Glb_cnnServer)
                Rs = MiComando.ExecuteReader
                If Rs.HasRows = False Then
                    Rs.Close()
                    Rs = Nothing
                    MiReader.Close()
                    MiReader = Nothing
                    MsgBox("No se encontro el proveedor en la tabla de proveedor favor de verificarlo", vbInformation, "Error al Buscar Proveedor")
                    Return pub_ActualizaPasivo
                Else
                    Rs.Read()
                    DiasCredito = Rs("plazo")
                End If
                Rs.Close()
                Rs = Nothing
            Else
                DiasCredito = MiReader("plazo")
            End If

            ' Same fixed-width layout as the main key, using the freight code, the movement folio
            ' and the freight supplier.
            ClaveDocumento = Format(Cve_Clie, "!@@") & _
            Format(Cve_Sucu, "!@@") & _
            Format(TipoMovFinanciero, "!@@@@") & _
            Format(FolioMovFinanciero, "000000") & _
            Format(ProveedorFlete, "00000000")

            Mensaje = ""
            Mensaje = Mensaje & "'" & ClaveDocumento & "'" & ","
            Mensaje = Mensaje & ProveedorFlete & ","
            Mensaje = Mensaje & "'" & DuplicaApostrofes(Empresa) & "'" & ","
            ' Sucursal now holds the branch read from the movement row, not the branch passed in.
            Mensaje = Mensaje & "'" & DuplicaApostrofes(Sucursal) & "'" & ","
            ' Unlike the main document, the year goes into this list unquoted.
            Mensaje = Mensaje & Format(MiReader("Fecha"), "yyyy") & ","
            Mensaje = Mensaje & "'" & Format(MiReader("Fecha"), "yyyy/MM/dd") & "'" & ","
            Mensaje = Mensaje & "'PASIVO'" & ","
            Mensaje = Mensaje & "'" & ClaveDe_Afectacion & "'" & ","
            Mensaje = Mensaje & "'" & TipoMovFinanciero & "'" & ","
            Mensaje = Mensaje & FolioMovFinanciero & ","

            ' The reference is FL- followed by the freight waybill number.
            Cve_Flete = "FL-" & MiReader("talon")
            Mensaje = Mensaje & "'" & DuplicaApostrofes(Cve_Flete) & "',"
            If Trim(Cve_FacturaInventario) = "D" Then
                Mensaje = Mensaje & "'" & Format(FechaDeVencimiento, "yyyy/MM/dd") & "'" & ","
                Mensaje = Mensaje & "'" & Format(FechaDeVencimiento, "yyyy/MM/dd") & "'" & ","
            End If

            Mensaje = Mensaje & "' ',"
            Mensaje = Mensaje & "'" & DuplicaApostrofes("Traspaso de Almacen-Movto:" & MiReader("movimiento") & "-" & Mid(MiReader("tipo"), 1, 6) & Format(MiReader("folio"), "000000")) & "',"
            If TipoDeCambio > 1 Then
                Mensaje = Mensaje & "'Dolares', "
            Else
                Mensaje = Mensaje & "'Pesos',   "
            End If

            ' Freight amount is flete plus maniobras plus seguros; the total adds iva and
            ' subtracts retencion, so 1000, 0 and 0 with iva 160 and retencion 40 give 1120.
            Diferencia = MiReader("flete") + MiReader("maniobras") + MiReader("seguros")  'Importe Flete
            Mensaje = Mensaje & FormatNumber(Diferencia, 2, vbUseDefault, vbUseDefault, vbUseDefault) & ","
            Mensaje = Mensaje & FormatNumber(MiReader("iva"), 2, vbUseDefault, vbUseDefault, vbUseDefault) & ","
            Diferencia = Diferencia + MiReader("iva") - MiReader("retencion")
            Mensaje = Mensaje & FormatNumber(Diferencia, 2, vbUseDefault, vbUseDefault, vbUseDefault) & ","
            Mensaje = Mensaje & TipoDeCambio & ","
            If UCase(AfectacionCxP) = "CARGO" Then
                Cargo = Diferencia
                Abono = 0
            Else
                Cargo = 0
                Abono = Diferencia
            End If
            Mensaje = Mensaje & Cargo & ","
            Mensaje = Mensaje & Abono & ","
            Mensaje = Mensaje & "'" & Cve_FacturaInventario & "'" & ","
            ' Freight is never posted for returns, so the signed balance is the positive total.
            Mensaje = Mensaje & Diferencia & ","
            ' A freight document never carries a clarification folio.
            Mensaje = Mensaje & "0" & ","
            Mensaje = Mensaje & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "'" & ","
            Mensaje = Mensaje & "'" & Trim(Glb_Usuario) & "'" & ","
            Mensaje = Mensaje & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "'" & ","
            Mensaje = Mensaje & "'" & DuplicaApostrofes(MiReader("autonumsuc")) & "'" & ", "
            Mensaje = Mensaje & "' ', "
            Mensaje = Mensaje & "'" & Format((Date.Today), "yyyy/MM/dd") & "'" & ","
            Mensaje = Mensaje & "' '" & ","
            Mensaje = Mensaje & "'" & Format((Date.Today), "yyyy/MM/dd") & "'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            Mensaje = Mensaje & "'0'" & ","
            If MiReader("iva") > 0 Then
                Mensaje = Mensaje & Valor(Glb_Iva)
            Else
                Mensaje = Mensaje & "0"
            End If
            ' After the insert, the freight supplier's balance is updated with the same Cargo and
            ' Abono, dated by the waybill date fectalon rather than the movement date.
            If Inserta_Pro_EdoctaOFI(Mensaje, Cve_FacturaInventario, False) <= 0 Then
                MiReader.Close()
                MiReader = Nothing
                MsgBox("No se insertó el Documento del Proveedor, La transacción se ha cancelado por completo.", MsgBoxStyle.Critical, "Roll Back Efectuado")
                Return pub_ActualizaPasivo
            End If

            'Actualizar Saldos de Proveedor
            If pubActSaldoPROOFI(Empresa, Sucursal, ProveedorFlete, MiReader("fectalon"), Cargo, Abono) <= 0 Then
                MiReader.Close()
                MiReader = Nothing
                MsgBox("No se actualizado Saldo de Proveedor, La transacción se ha cancelado por completo.", MsgBoxStyle.Critical, "Roll Back Efectuado")
                Return pub_ActualizaPasivo
            End If


        End If

        ' Every step succeeded, so the main reader is closed and True is returned.
        MiReader.Close()
        MiReader = Nothing
        Return True
' Rs is Nothing unless the freight supplier lookup ran, so each reader is checked before closing.
L4:
        If Not MiReader Is Nothing Then MiReader.Close()
        If Not Rs Is Nothing Then Rs.Close()
        MsgBox("Error al Actualizar Pasivo", MsgBoxStyle.Critical, "Error al Actualizar Pasivo")
        Return False
    End Function

    ''' <summary>
    ''' Appending "" turns Nothing or DBNull into an empty string before each quote is doubled; a
    ''' value like ab'c becomes ab''c, so it can sit inside a quoted SQL literal.
    ''' </summary>
    Private Function DuplicaApostrofes(ByVal valor As Object) As String
        Return Replace(valor & "", "'", "''")
    End Function
#End Region


End Module
