' Stand-in for the remote FatturaPassivaPA SOAP service, which cannot be had here. It answers
' the operations of the proxy in src/ over HttpListener (SOAP 1.1, document/literal, wrapped),
' working in memory on the invoices of a data folder; a restart reads the folder again.
' Start: mono FatturaPassivaPAStub.exe <listen prefix> <data folder>
Public Class Servizio
    Implements IDisposable

    Private Const SVC As String = "http://zalvovo.it/FatturaPassivaPA/V1.0"
    Private Const DTO As String = "http://zalvovo.it/FatturaPassivaPA/DTO/V1.0"

    Private ReadOnly cartella As String
    Private ReadOnly fatture As List(Of DatiFattura)
    Private ReadOnly autorizzazioni As Autorizzazione
    Private ReadOnly ascoltatore As New HttpListener

    Public Shared Sub Main(args() As String)
        Using New Servizio(args(0), args(1))
            Console.WriteLine("FatturaPassivaPA (stand-in) in ascolto su " & args(0))
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub

    Public Sub New(prefisso As String, cartella As String)
        Me.cartella = cartella
        fatture = New List(Of DatiFattura)(CType(Leggi(GetType(DatiFattura()), "fatture.xml"), DatiFattura()))
        autorizzazioni = CType(Leggi(GetType(Autorizzazione), "autorizzazioni.xml"), Autorizzazione)
        ascoltatore.Prefixes.Add(prefisso)
        ascoltatore.Start()
        Dim filo As New Threading.Thread(AddressOf Ascolta) With {.IsBackground = True}
        filo.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ascoltatore.Close()
    End Sub

    Private Function Leggi(tipo As Type, nome As String) As Object
        Using flusso = File.OpenRead(Path.Combine(cartella, nome))
            Return New XmlSerializer(tipo).Deserialize(flusso)
        End Using
    End Function

    ' One request at a time, so the state needs no lock.
    Private Sub Ascolta()
        Do
            Dim contesto As HttpListenerContext
            Try
                contesto = ascoltatore.GetContext()
            Catch ex As Exception
                Return
            End Try
            Dim corpo As String, stato = 200
            Try
                Dim richiesta As New XmlDocument
                richiesta.Load(contesto.Request.InputStream)
                Dim op = CType(richiesta.DocumentElement.SelectSingleNode("*[local-name()='Body']/*"), XmlElement)
                If op.NamespaceURI <> SVC OrElse contesto.Request.Headers("SOAPAction") <> """" & SVC & "/" & op.LocalName & """" Then
                    Throw New ApplicationException("SOAPAction o namespace errato per " & op.LocalName)
                End If
                corpo = "<" & op.LocalName & "Response xmlns=""" & SVC & """>" & Esegui(op) & "</" & op.LocalName & "Response>"
            Catch ex As Exception
                stato = 500
                corpo = "<s:Fault><faultcode>s:Client</faultcode>" & Elemento("faultstring", ex.Message) & "<detail/></s:Fault>"
            End Try
            Dim byteRisposta = Text.Encoding.UTF8.GetBytes("<s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/""><s:Body>" & corpo & "</s:Body></s:Envelope>")
            contesto.Response.StatusCode = stato
            contesto.Response.ContentType = "text/xml; charset=utf-8"
            contesto.Response.OutputStream.Write(byteRisposta, 0, byteRisposta.Length)
            contesto.Response.Close()
        Loop
    End Sub

    ' Returns the content of the ...Response element.
    Private Function Esegui(op As XmlElement) As String
        Dim lettura = autorizzazioni.CodiciIpaAutorizzatiLettura, scrittura = autorizzazioni.CodiciIpaAutorizzatiScrittura
        Select Case op.LocalName
            Case "Contatto"
                Return "<ContattoResult>true</ContattoResult>"
            Case "GetVersion"
                Return Elemento("GetVersionResult", GetType(Servizio).Assembly.GetName().Version.ToString())
            Case "GetAutorizzazioni"
                Return Serializza("GetAutorizzazioniResult", SVC, autorizzazioni)
            Case "GetFatture"
                Return Elenco("GetFattureResult", lettura, Filtro(op, "request"))
            Case "GetFattureFilter", "GetFattureParam"
                Dim ufficio = Testo(op, "codiceUfficio")
                Autorizza(ufficio, lettura)
                Dim r = If(op.LocalName = "GetFattureFilter", Filtro(op, "filtro"),
                    New GetFattureRequest With {.DataInizio = Data(op, "dataInizio"), .DataInizioSpecified = True, .DataFine = Data(op, "dataFine"), .DataFineSpecified = True})
                Return Elenco(op.LocalName & "Result", {ufficio}, r)
            Case "GetFattura", "GetFatturaDisinbustata"
                Dim f = Trova(op, lettura)
                Dim contenuto = File.ReadAllBytes(Path.Combine(cartella, f.NomeFile))
                If op.LocalName = "GetFatturaDisinbustata" AndAlso f.NomeFile.EndsWith(".p7m", StringComparison.OrdinalIgnoreCase) Then
                    Dim busta As New SignedCms
                    busta.Decode(contenuto)
                    contenuto = busta.ContentInfo.Content
                End If
                Return Serializza(op.LocalName & "Result", SVC, New Fattura With {.DatiFattura = f, .FileFattura = contenuto})
            Case "GetEsito"
                Dim id = Testo(op, "idEsito")
                For Each f In fatture
                    For Each e In If(f.ListaEsitiFattura, New EsitoFattura() {})
                        If e.IdEsito = id Then
                            Autorizza(f.CodiceUfficio, lettura)
                            Return Elemento("GetEsitoResult", Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(e.ContenutoEsito)))
                        End If
                    Next
                Next
                Throw New ApplicationException("IdEsito sconosciuto: " & id)
            Case "CreaEsitoCommittente", "CreaEsitoCommittenteSingolaFattura"
                CreaEsito(op, Trova(op, scrittura))
            Case "SetProtocollo", "SetProtocolloSezionale", "SetDatiProtocollo"
                Dim c = Corpo(Trova(op, scrittura), Testo(op, "numeroFattura"))
                Protocolla(c, Testo(op, "numeroProtocollo"), If(op.LocalName = "SetDatiProtocollo", Data(op, "dataProtocollo"), Date.Today))
                If op.LocalName = "SetProtocolloSezionale" Then c.Sezionale = Testo(op, "sezionale")
            Case "SetDatiProtocolloLottoIntero"
                For Each c In Trova(op, scrittura).ListaCorpiFattura
                    Protocolla(c, Testo(op, "numeroProtocollo"), Data(op, "dataProtocollo"))
                Next
            Case "SetDatiRegistrazione"
                Registra(Corpo(Trova(op, scrittura), Testo(op, "numeroFattura")), Testo(op, "numeroRegistrazione"), Data(op, "dataRegistrazione"))
            Case "ResetData"
                For Each c In Trova(op, scrittura).ListaCorpiFattura
                    Protocolla(c, Nothing, Nothing)
                    Registra(c, Nothing, Nothing)
                    c.Sezionale = Nothing
                Next
            Case Else
                Throw New ApplicationException("Operazione sconosciuta: " & op.LocalName)
        End Select
        Return ""
    End Function

    Private Sub CreaEsito(op As XmlElement, f As DatiFattura)
        Dim singola = op.LocalName = "CreaEsitoCommittenteSingolaFattura"
        Dim numero = If(singola, Testo(op, "numeroFattura"), Nothing)
        Dim corpi = If(singola, {Corpo(f, numero)}, f.ListaCorpiFattura)
        Dim accetta = [Enum].Parse(GetType(TipoEsitoCommittenteEnum), Testo(op, "esito")) = TipoEsitoCommittenteEnum.EsitoCommittenteAccettazione
        Dim notifica As New XElement("NotificaEsitoCommittente",
            New XElement("IdentificativoSdI", f.IdSdi),
            If(singola, New XElement("NumeroFattura", numero), Nothing),
            New XElement("Esito", If(accetta, "EC01", "EC02")),
            New XElement("Descrizione", Testo(op, "descrizione")))
        Dim esito As New EsitoFattura With {
            .IdEsito = Guid.NewGuid().ToString(), .NumeroFatturaRiferimento = numero, .ContenutoEsito = notifica.ToString(),
            .DataEsito = Date.Now, .DataEsitoSpecified = True, .TipoEsitoSpecified = True,
            .TipoEsito = If(accetta, TipoEsitoFatturaEnum.NotificaEsitoCommittenteAccettazione, TipoEsitoFatturaEnum.NotificaEsitoCommittenteRifiuto)}
        f.ListaEsitiFattura = If(f.ListaEsitiFattura, New EsitoFattura() {}).Concat({esito}).ToArray()
        Dim stato = If(accetta, StatoEsitiEnum.EsitoAccettazione, StatoEsitiEnum.EsitoRifiuto)
        For Each c In corpi
            c.StatoEsiti = stato
            c.StatoEsitiSpecified = True
        Next
        If Not singola Then
            f.StatoEsiti = stato
            f.StatoEsitiSpecified = True
        End If
    End Sub

    Private Shared Sub Protocolla(c As CorpoFattura, numero As String, data As Date?)
        c.NumeroProtocollo = numero
        c.DataProtocollo = data
        c.DataProtocolloSpecified = True
    End Sub

    Private Shared Sub Registra(c As CorpoFattura, numero As String, data As Date?)
        c.NumeroRegistrazione = numero
        c.DataRegistrazione = data
        c.DataRegistrazioneSpecified = True
    End Sub

    Private Function Trova(op As XmlElement, uffici() As String) As DatiFattura
        Dim id = Testo(op, "idSdi")
        Dim f = fatture.Find(Function(x) id IsNot Nothing AndAlso x.IdSdi = XmlConvert.ToInt64(id))
        If f Is Nothing Then Throw New ApplicationException("IdSdi sconosciuto: " & id)
        Autorizza(f.CodiceUfficio, uffici)
        Return f
    End Function

    Private Shared Function Corpo(f As DatiFattura, numero As String) As CorpoFattura
        Dim c = Array.Find(f.ListaCorpiFattura, Function(x) x.NumeroFattura = numero)
        If c Is Nothing Then Throw New ApplicationException("Numero fattura sconosciuto: " & numero)
        Return c
    End Function

    Private Shared Sub Autorizza(ufficio As String, uffici() As String)
        If uffici Is Nothing OrElse Array.IndexOf(uffici, ufficio) < 0 Then Throw New ApplicationException("Ufficio non autorizzato: " & ufficio)
    End Sub

    Private Function Elenco(nome As String, uffici() As String, r As GetFattureRequest) As String
        Dim scelte = fatture.Where(Function(f) Array.IndexOf(uffici, f.CodiceUfficio) >= 0 AndAlso Passa(f, r))
        Return "<" & nome & ">" & String.Concat(scelte.Select(Function(f) Serializza("DatiFattura", DTO, f))) & "</" & nome & ">"
    End Function

    ' Every filter that is given (Specified and not Nothing) must hold; the body filters on one body.
    Private Shared Function Passa(f As DatiFattura, r As GetFattureRequest) As Boolean
        Dim corpi = If(f.ListaCorpiFattura, New CorpoFattura() {})
        Dim pIni = Dato(r.DataProtocolloInizio, r.DataProtocolloInizioSpecified), pFin = Dato(r.DataProtocolloFine, r.DataProtocolloFineSpecified)
        Dim rIni = Dato(r.DataRegistrazioneInizio, r.DataRegistrazioneInizioSpecified), rFin = Dato(r.DataRegistrazioneFine, r.DataRegistrazioneFineSpecified)
        Dim perCorpo = pIni.HasValue OrElse pFin.HasValue OrElse rIni.HasValue OrElse rFin.HasValue OrElse
            r.NumeroProtocollo IsNot Nothing OrElse r.NumeroRegistrazione IsNot Nothing OrElse r.Sezionale IsNot Nothing
        If perCorpo AndAlso Not corpi.Any(Function(c) Entro(c.DataProtocollo, pIni, pFin) AndAlso Entro(c.DataRegistrazione, rIni, rFin) AndAlso
                (r.NumeroProtocollo Is Nothing OrElse r.NumeroProtocollo = c.NumeroProtocollo) AndAlso
                (r.NumeroRegistrazione Is Nothing OrElse r.NumeroRegistrazione = c.NumeroRegistrazione) AndAlso
                (r.Sezionale Is Nothing OrElse r.Sezionale = c.Sezionale)) Then Return False
        If Not Entro(f.DataSdi, Dato(r.DataInizio, r.DataInizioSpecified), Dato(r.DataFine, r.DataFineSpecified)) Then Return False
        If r.StatoArchiviazioneSpecified AndAlso r.StatoArchiviazione.HasValue AndAlso f.StatoArchiviazione <> r.StatoArchiviazione.Value Then Return False
        If r.StatoEsitiSpecified AndAlso r.StatoEsiti.HasValue AndAlso f.StatoEsiti <> r.StatoEsiti.Value Then Return False
        If r.StatoProtocolloSpecified AndAlso r.StatoProtocollo <> StatoProtocolloEnum.NonSpecificato AndAlso
            (r.StatoProtocollo = StatoProtocolloEnum.Protocollato) <> corpi.All(Function(c) Not String.IsNullOrEmpty(c.NumeroProtocollo)) Then Return False
        If r.StatoRegistrazioneSpecified AndAlso r.StatoRegistrazione <> StatoRegistrazioneEnum.NonSpecificato AndAlso
            (r.StatoRegistrazione = StatoRegistrazioneEnum.Registrato) <> corpi.All(Function(c) Not String.IsNullOrEmpty(c.NumeroRegistrazione)) Then Return False
        Return True
    End Function

    Private Shared Function Dato(valore As Date?, specificato As Boolean) As Date?
        Return If(specificato, valore, Nothing)
    End Function

    ' Both bounds inclusive; a bound that is Nothing bounds nothing.
    Private Shared Function Entro(d As Date?, inizio As Date?, fine As Date?) As Boolean
        Return (Not inizio.HasValue OrElse d.HasValue AndAlso d.Value >= inizio.Value) AndAlso
            (Not fine.HasValue OrElse d.HasValue AndAlso d.Value <= fine.Value)
    End Function

    Private Shared Function Filtro(op As XmlElement, nome As String) As GetFattureRequest
        Dim e = op(nome, SVC)
        If e Is Nothing Then Return New GetFattureRequest
        Return If(CType(Serializzatore(GetType(GetFattureRequest), nome, SVC).Deserialize(New XmlNodeReader(e)), GetFattureRequest), New GetFattureRequest)
    End Function

    ' The parameter's text, or Nothing when it was left out or sent as nil.
    Private Shared Function Testo(op As XmlElement, nome As String) As String
        Dim e = op(nome, SVC)
        If e Is Nothing OrElse e.GetAttribute("nil", "http://www.w3.org/2001/XMLSchema-instance") = "true" Then Return Nothing
        Return e.InnerText
    End Function

    Private Shared Function Data(op As XmlElement, nome As String) As Date?
        Dim t = Testo(op, nome)
        If t Is Nothing Then Return Nothing
        Return XmlConvert.ToDateTime(t, XmlDateTimeSerializationMode.RoundtripKind)
    End Function

    Private Shared Function Elemento(nome As String, testo As String) As String
        Return "<" & nome & ">" & Security.SecurityElement.Escape(testo) & "</" & nome & ">"
    End Function

    Private Shared Function Serializza(nome As String, ns As String, valore As Object) As String
        Dim testo As New Text.StringBuilder
        Using scrittore = XmlWriter.Create(testo, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            Serializzatore(valore.GetType(), nome, ns).Serialize(scrittore, valore)
        End Using
        Return testo.ToString()
    End Function

    ' The framework does not cache an XmlSerializer built with an XmlRootAttribute, so each one is kept here.
    Private Shared ReadOnly serializzatori As New Dictionary(Of String, XmlSerializer)

    Private Shared Function Serializzatore(tipo As Type, nome As String, ns As String) As XmlSerializer
        Dim chiave = tipo.FullName & " " & nome & " " & ns
        SyncLock serializzatori
            If Not serializzatori.ContainsKey(chiave) Then serializzatori(chiave) = New XmlSerializer(tipo, New XmlRootAttribute(nome) With {.Namespace = ns})
            Return serializzatori(chiave)
        End SyncLock
    End Function
End Class
