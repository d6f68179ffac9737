Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports System.Text
Imports System.IO
Imports System.Xml.Schema
Imports System.Security
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text.RegularExpressions

Partial Module VOficina

    ''' <summary>
    ''' Necesita referirse a la libreria system.xml.linq.dll que se tomo de linqpad
    ''' </summary>
    ''' <param name="XMLstring">XDocument que necesitara complementarse</param>
    Public Function DameCadenaOriginal(ByVal XMLstring As XDocument) As String

        ' If XMLstring has no root element, e is Nothing, and e.Save below fails at the latest.
        Dim e As XElement = XMLstring.Root
        ' RemoverNodosVacios receives the root of XMLstring itself, not a copy, so whatever it
        ' changes is also changed in the caller's XDocument after this function returns. It must
        ' run before the save below, since the transform only sees what is written to path1.
        RemoverNodosVacios(e, True)

        ' GetTempFileName creates an empty file with a unique name on every call, so concurrent
        ' calls each get their own pair of files. It throws an IOException when the temp folder
        ' already holds as many such files as it can name. path1 holds the cleaned invoice, and
        ' path2 is overwritten by the transform output.
        Dim path1 As String = Path.GetTempFileName()
        ' Both temporary paths are obtained and declared before the Try block, so the Catch block
        ' below can see them and remove them. The files carry a .tmp extension, which matters to
        ' neither step that uses them. XElement.Save writes XML whatever the name is.
        ' XslCompiledTransform.Transform reads path1 as XML and creates or truncates path2 for its
        ' output. Because path2 already exists as an empty file, a failure before the transform
        ' still leaves a file at that path for the Catch block to delete.
        Dim path2 As String = Path.GetTempFileName()
        ' Everything from saving the invoice to reading the result runs inside this block. Any
        ' exception on the way, such as a save folder that does not exist, an include that cannot
        ' be fetched, a sheet that fails to compile, or a transform error, reaches the Catch block
        ' with both temporary paths still set. The block covers only the temporary files. The
        ' changes RemoverNodosVacios already made to the caller's document are not undone on
        ' failure.
        Try
        ' Only the root element is saved, and XElement.Save writes its own XML declaration. Any
        ' declaration on XMLstring is therefore not carried into path1.
        e.Save(path1)

        'Se carga la hoja XSLT que contiene la transformación que se aplicará al 
        'archivo XML. Hay que obtenerla de http://www.sat.gob.mx
        Dim trans As New System.Xml.Xsl.XslCompiledTransform

        ' doc holds the generated sheet between its construction and the Else branch that writes
        ' it. The sheet walks the invoice in a fixed order. The root template writes "|", then the
        ' Comprobante attributes, Emisor, Receptor, and each Concepto with its customs, property
        ' and concept sub-nodes. Next come Impuestos, with each Retencion before its total and
        ' each Traslado before its total, then the Complemento children, then "||". Complemento
        ' and ComplementoConcepto children go to apply-templates without being named, so an
        ' included sheet whose templates match them handles them. A child that no sheet matches
        ' falls to the XSLT built-in rules, which output only its text nodes and not its
        ' attributes.
        Dim doc As XDocument
        ' In the normal path the loop runs at most twice. The first pass saves the sheet when it
        ' is missing, and the second pass finds it and loads it. doc is rebuilt on every pass,
        ' including a pass that only loads the file, so the built tree only matters on the pass
        ' that saves it.
        Do
            ' Standalone is passed as Nothing, so the declaration omits it. The second Nothing
            ' adds no content before the root added below.
            doc = New XDocument(
                New XDeclaration("1.0", "utf-8", Nothing), Nothing)

            ' The root is an xsl:stylesheet whose attributes in the xmlns namespace become
            ' xmlns:prefix declarations. This lets prefixes such as cfdi in match and select
            ' values resolve to the namespaces of the invoice and its complements, and removing
            ' one breaks every expression that uses its prefix. xsl:output with method text makes
            ' the result plain text with no markup. Requerido and Opcional are called but not
            ' defined in this tree, so they must come from the included sheets. Values appear in
            ' the result in the order of the calls inside each template, so moving a call-template
            ' moves that value in the string.
            doc.Add(New XElement(XName.Get("stylesheet", "http://www.w3.org/1999/XSL/Transform"),
                        New XAttribute(XName.Get("xsl", "http://www.w3.org/2000/xmlns/"), "http://www.w3.org/1999/XSL/Transform"),
                        New XAttribute(XName.Get("xs", "http://www.w3.org/2000/xmlns/"), "http://www.w3.org/2001/XMLSchema"),
                        New XAttribute(XName.Get("fn", "http://www.w3.org/2000/xmlns/"), "http://www.w3.org/2005/xpath-functions"),
                        New XAttribute(XName.Get("cfdi", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/cfd/3"),
                        New XAttribute(XName.Get("ecc", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/ecc"),
                        New XAttribute(XName.Get("psgecfd", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/psgecfd"),
                        New XAttribute(XName.Get("donat", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/donat"),
                        New XAttribute(XName.Get("divisas", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/divisas"),
                        New XAttribute(XName.Get("detallista", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/detallista"),
                        New XAttribute(XName.Get("ecb", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/ecb"),
                        New XAttribute(XName.Get("implocal", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/implocal"),
                        New XAttribute(XName.Get("terceros", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/terceros"),
                        New XAttribute(XName.Get("iedu", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/iedu"),
                        New XAttribute(XName.Get("ventavehiculos", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/ventavehiculos"),
                        New XAttribute(XName.Get("pfic", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/pfic"),
                        New XAttribute(XName.Get("tpe", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/TuristaPasajeroExtranjero"),
                        New XAttribute(XName.Get("leyendasFisc", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/leyendasFiscales"),
                        New XAttribute(XName.Get("spei", "http://www.w3.org/2000/xmlns/"), "http://www.sat.gob.mx/spei"),
                        New XAttribute(XName.Get("version", ""), "2.0"),
                        New XComment("Glb_cnnServerel siguiente método se establece que la salida deberá ser en texto "),
                        New XComment(" Integración de complemento SPEI 14-08-2012> "),
                        New XElement(XName.Get("output", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("method", ""), "text"),
                            New XAttribute(XName.Get("version", ""), "1.0"),
                            New XAttribute(XName.Get("encoding", ""), "UTF-8"),
                            New XAttribute(XName.Get("indent", ""), "no")),
                        New XComment(vbCrLf & vbTab & vbTab & "En esta sección se define la inclusión de las plantillas de utilerías para colapsar espacios" & vbCrLf & vbTab),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/2/cadenaoriginal_2_0/utilerias.xslt")),
                        New XComment(" " & vbCrLf & vbTab & vbTab & "En esta sección se define la inclusión de las demás plantillas de transformación para " & vbCrLf &
                                     vbTab & vbTab & "la generación de las cadenas originales de los complementos fiscales " & vbCrLf & vbTab),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/ecc/ecc.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/psgecfd/psgecfd.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/donat/donat11.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/divisas/divisas.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/ecb/ecb.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/detallista/detallista.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/implocal/implocal.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/terceros/terceros11.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/iedu/iedu.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/ventavehiculos/ventavehiculos.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/pfic/pfic.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/TuristaPasajeroExtranjero/TuristaPasajeroExtranjero.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/leyendasFiscales/leyendasFisc.xslt")),
                        New XElement(XName.Get("include", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("href", ""), "http://www.sat.gob.mx/sitio_internet/cfd/spei/spei.xslt")),
                        New XComment(" Aquí iniciamos el procesamiento de la cadena originalGlb_cnnServersu | inicial y el terminador || "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "/"),
                            "|",
                            New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "/cfdi:Comprobante")),
                            "||"),
                        New XComment("  Aquí iniciamos el procesamiento de los datos incluidos en el comprobante "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:Comprobante"),
                            New XComment(" Iniciamos el tratamiento de los atributos de comprobante "),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@version"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@fecha"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@tipoDeComprobante"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@formaDePago"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@condicionesDePago"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@subTotal"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@descuento"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@TipoCambio"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@Moneda"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@total"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@metodoDePago"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@LugarExpedicion"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@NumCtaPago"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@FolioFiscalOrig"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@SerieFolioFiscalOrig"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@FechaFolioFiscalOrig"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@MontoFolioFiscalOrig"))),
                            New XComment(vbCrLf &
                                         vbTab & vbTab & vbTab & "Llamadas para procesar al los sub nodos del comprobante" & vbCrLf &
                                         vbTab & vbTab),
                            New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./cfdi:Emisor")),
                            New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./cfdi:Receptor")),
                            New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./cfdi:Conceptos")),
                            New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./cfdi:Impuestos")),
                            New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./cfdi:Complemento"))),
                        New XComment(" Manejador de nodos tipo Emisor "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:Emisor"),
                            New XComment(" Iniciamos el tratamiento de los atributos del Emisor "),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@rfc"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@nombre"))),
                            New XComment(vbCrLf &
                                         vbTab & vbTab & vbTab & "Llamadas para procesar al los sub nodos del comprobante" & vbCrLf &
                                         vbTab & vbTab),
                            New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./cfdi:DomicilioFiscal")),
                            New XElement(XName.Get("if", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("test", ""), "./cfdi:ExpedidoEn"),
                                New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "Domicilio"),
                                    New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                        New XAttribute(XName.Get("name", ""), "Nodo"),
                                        New XAttribute(XName.Get("select", ""), "./cfdi:ExpedidoEn")))),
                            New XElement(XName.Get("for-each", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./cfdi:RegimenFiscal"),
                                New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "Requerido"),
                                    New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                        New XAttribute(XName.Get("name", ""), "valor"),
                                        New XAttribute(XName.Get("select", ""), "./@Regimen"))))),
                        New XComment(" Manejador de nodos tipo Receptor "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:Receptor"),
                            New XComment(" Iniciamos el tratamiento de los atributos del Receptor "),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@rfc"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@nombre"))),
                            New XComment(vbCrLf &
                                         vbTab & vbTab & vbTab & "Llamadas para procesar al los sub nodos del Receptor" & vbCrLf &
                                         vbTab & vbTab),
                            New XElement(XName.Get("if", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("test", ""), "./cfdi:Domicilio"),
                                New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "Domicilio"),
                                    New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                        New XAttribute(XName.Get("name", ""), "Nodo"),
                                        New XAttribute(XName.Get("select", ""), "./cfdi:Domicilio"))))),
                        New XComment(" Manejador de nodos tipo Conceptos "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:Conceptos"),
                            New XComment(" Llamada para procesar los distintos nodos tipo Concepto "),
                            New XElement(XName.Get("for-each", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./cfdi:Concepto"),
                                New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("select", ""), ".")))),
                        New XComment(" Manejador de nodos tipo Impuestos "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:Impuestos"),
                            New XElement(XName.Get("for-each", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./cfdi:Retenciones/cfdi:Retencion"),
                                New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("select", ""), "."))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@totalImpuestosRetenidos"))),
                            New XElement(XName.Get("for-each", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./cfdi:Traslados/cfdi:Traslado"),
                                New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("select", ""), "."))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@totalImpuestosTrasladados")))),
                        New XComment(" Manejador de nodos tipo Retencion "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:Retencion"),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@impuesto"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@importe")))),
                        New XComment(" Manejador de nodos tipo Traslado "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:Traslado"),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@impuesto"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@tasa"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@importe")))),
                        New XComment(" Manejador de nodos tipo Complemento "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:Complemento"),
                            New XElement(XName.Get("for-each", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./*"),
                                New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("select", ""), ".")))),
                        New XComment(vbCrLf &
                                     vbTab & vbTab & "Manejador de nodos tipo Concepto" & vbCrLf &
                                     vbTab),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:Concepto"),
                            New XComment(" Iniciamos el tratamiento de los atributos del Concepto "),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@cantidad"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@unidad"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@noIdentificacion"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@descripcion"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@valorUnitario"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@importe"))),
                            New XComment(vbCrLf &
                                         vbTab & vbTab & vbTab & "Manejo de los distintos sub nodos de información aduanera de forma indistinta " & vbCrLf &
                                         vbTab & vbTab & vbTab & "a su grado de dependencia" & vbCrLf &
                                         vbTab & vbTab),
                            New XElement(XName.Get("for-each", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), ".//cfdi:InformacionAduanera"),
                                New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("select", ""), "."))),
                            New XComment(" Llamada al manejador de nodos de Cuenta Predial en caso de existir "),
                            New XElement(XName.Get("if", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("test", ""), "./cfdi:CuentaPredial"),
                                New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("select", ""), "./cfdi:CuentaPredial"))),
                            New XComment(" Llamada al manejador de nodos de ComplementoConcepto en caso de existir "),
                            New XElement(XName.Get("if", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("test", ""), "./cfdi:ComplementoConcepto"),
                                New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("select", ""), "./cfdi:ComplementoConcepto")))),
                        New XComment(" Manejador de nodos tipo Información Aduanera "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:InformacionAduanera"),
                            New XComment(" Manejo de los atributos de la información aduanera "),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@numero"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@fecha"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@aduana")))),
                        New XComment(" Manejador de nodos tipo Información CuentaPredial "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:CuentaPredial"),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@numero")))),
                        New XComment(" Manejador de nodos tipo ComplementoConcepto "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:ComplementoConcepto"),
                            New XElement(XName.Get("for-each", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("select", ""), "./*"),
                                New XElement(XName.Get("apply-templates", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("select", ""), ".")))),
                        New XComment(" Manejador de nodos tipo Domicilio fiscal "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("match", ""), "cfdi:DomicilioFiscal"),
                            New XComment(" Iniciamos el tratamiento de los atributos del Domicilio Fiscal "),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@calle"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@noExterior"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@noInterior"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@colonia"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@localidad"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@referencia"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@municipio"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@estado"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@pais"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "./@codigoPostal")))),
                        New XComment(" Manejador de nodos tipo Domicilio "),
                        New XElement(XName.Get("template", "http://www.w3.org/1999/XSL/Transform"),
                            New XAttribute(XName.Get("name", ""), "Domicilio"),
                            New XElement(XName.Get("param", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Nodo")),
                            New XComment(" Iniciamos el tratamiento de los atributos del Domicilio  "),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "$Nodo/@calle"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "$Nodo/@noExterior"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "$Nodo/@noInterior"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "$Nodo/@colonia"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "$Nodo/@localidad"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "$Nodo/@referencia"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "$Nodo/@municipio"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "$Nodo/@estado"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Requerido"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "$Nodo/@pais"))),
                            New XElement(XName.Get("call-template", "http://www.w3.org/1999/XSL/Transform"),
                                New XAttribute(XName.Get("name", ""), "Opcional"),
                                New XElement(XName.Get("with-param", "http://www.w3.org/1999/XSL/Transform"),
                                    New XAttribute(XName.Get("name", ""), "valor"),
                                    New XAttribute(XName.Get("select", ""), "$Nodo/@codigoPostal"))))))

            ' An existing cadenaoriginal_3_2.xslt in GlbRUTA_ARCHIVOS_SAT always wins. The sheet
            ' built above is written only when that file is missing, and it is never compared with
            ' what is already on disk. A change to the templates in this function therefore has no
            ' effect on a machine that already has the file until that file is deleted. The check,
            ' the load and the save must keep using the same folder and file name, or the loop
            ' never finds what it saved.
            If File.Exists(Path.Combine(GlbRUTA_ARCHIVOS_SAT, "cadenaoriginal_3_2.xslt")) Then
                ' Load compiles the sheet from disk. Load with a path resolves includes through
                ' XmlUrlResolver, and the include hrefs are absolute http addresses, so they are
                ' fetched at this point. If those hosts cannot be reached, or any included sheet
                ' fails to compile, Load throws and the loop is not re-entered. A file already on
                ' disk is loaded with whatever content it has, so it must itself define everything
                ' the templates call.
                trans.Load((Path.Combine(GlbRUTA_ARCHIVOS_SAT, "cadenaoriginal_3_2.xslt")))
                ' This is the only exit from the loop, and it is reached only when the file
                ' exists.
                Exit Do
            Else
                ' The save fails if GlbRUTA_ARCHIVOS_SAT does not name an existing folder, because
                ' the folder is not created here. After a successful save, the next pass finds the
                ' file and loads it.
                doc.Save(Path.Combine(GlbRUTA_ARCHIVOS_SAT, "cadenaoriginal_3_2.xslt"))
            End If
        Loop

        'Mi conclusión está en este proyecto de http://msdn.microsoft.com/en-us/library/system.xml.xsl.xslcompiledtransform(v=vs.100).aspx
        trans.Transform(path1, path2)

        ' Clearing trans drops only this variable's reference to the compiled sheet. The compiled
        ' sheet is never kept between calls, so each call to DameCadenaOriginal reads and compiles
        ' cadenaoriginal_3_2.xslt again and resolves its http includes again.
        trans = Nothing
        ' StreamReader reads UTF-8 by default, which matches the encoding set in xsl:output, so
        ' accented characters in names and addresses come back unchanged. A byte order mark, if
        ' one was written, is detected and not included in the string.
        Dim sr As New StreamReader(path2)

        'Se genera la cadena original con base en el archivo XML utilizando 
        'la hoja XSLT del SAT
        Dim cadenaoriginal As String = sr.ReadToEnd
        ' The reader must be closed before the deletes below. While it holds path2 open,
        ' File.Delete on that path fails on Windows.
        sr.Close()

        'Para no dejar el temporal regado por todos lados se borra el archivo temporal
        'del SAT y el archivo XML.
        File.Delete(path2)
        ' File.Delete does not throw when the file is already gone, so the order of these two
        ' deletes is not significant.
        File.Delete(path1)
        ' Both temporary files are already deleted at this point. Clearing the path strings does
        ' not touch the disk, and the returned string does not depend on them.
        path2 = Nothing
        ' From here to the Return, path1 is not read again on the normal path.
        path1 = Nothing
        ' trans was already set to Nothing after the transform, so this assignment leaves it
        ' unchanged.
        trans = Nothing
        ' Calling Dispose after Close is allowed on a StreamReader and does nothing more, because
        ' Close already released the stream it held on path2.
        sr.Dispose()
        ' The returned text starts with "|" and ends with "||", both written by the root template.
        ' Everything between them comes from the templates applied to Comprobante and its
        ' children.
        Return cadenaoriginal
        Catch
            ' The temporary files are removed before the error is passed on.
            File.Delete(path1)
            ' path2 is deleted here whether it is still the empty file from GetTempFileName or
            ' holds output from a transform that stopped partway. File.Delete on a path whose file
            ' was already removed in the Try block returns without error, so the two deletes here
            ' can run after a failure at any step.
            File.Delete(path2)
            ' Throw with no operand rethrows the caught exception itself with its type and stack
            ' trace kept. The caller therefore sees, for example, the XsltException raised by Load
            ' or Transform, not a new error from this function.
            Throw
        End Try

    End Function

End Module
