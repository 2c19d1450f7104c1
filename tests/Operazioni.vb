' Each test starts its own stand-in service of stubs/ on the sample data and calls it through the proxy.
Public Class Operazioni
    Implements IDisposable

    Private ReadOnly dati As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dati")
    Private ReadOnly servizio As Servizio
    Private ReadOnly proxy As New FatturaPassivaPA

    Public Sub New()
        ' Binding to port 0 lets the OS pick a free loopback port; the listener is stopped again
        ' so that the HttpListener inside Servizio can take that port.
        Dim libera As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libera.Start()
        ' The URL ends with a slash because an HttpListener prefix must, and the same string is
        ' both the proxy's URL and the listener's prefix.
        proxy.Url = "http://127.0.0.1:" & CType(libera.LocalEndpoint, Net.IPEndPoint).Port & "/FatturaPassivaPA/"
        libera.Stop()
        servizio = New Servizio(proxy.Url, dati)
    End Sub

    ''' <summary>
    ''' Closing the listener makes GetContext throw in the service's background loop, which then
    ''' returns.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        servizio.Dispose()
    End Sub

    Private Function Ids(fatture() As DatiFattura) As Long()
        Return fatture.Select(Function(f) f.IdSdi).ToArray()
    End Function

    Private Function Trovate(r As GetFattureRequest) As Long()
        Return Ids(proxy.GetFatture(r))
    End Function

    ''' <summary>
    ''' Reads the bodies again through the service, so a test sees the state after its calls; this
    ''' needs read rights on the invoice's office.
    ''' </summary>
    Private Function Corpi(idSdi As Long) As CorpoFattura()
        Return proxy.GetFattura(idSdi, True).DatiFattura.ListaCorpiFattura
    End Function

    <Fact>
    Public Sub Contatto_RispondeVero()
        Dim risultato, specificato As Boolean
        proxy.Contatto(risultato, specificato)
        Assert.True(risultato)
        Assert.True(specificato)
    End Sub

    <Fact>
    Public Sub GetVersion_DaLaVersioneDelServizio()
        Assert.Equal(GetType(Servizio).Assembly.GetName().Version.ToString(), proxy.GetVersion())
    End Sub

    <Fact>
    Public Sub GetAutorizzazioni_DaGliUfficiDiLetturaEScrittura()
        Dim a = proxy.GetAutorizzazioni()
        ' The expected codes come from autorizzazioni.xml: UFF002 is readable but not writable,
        ' and the error tests rely on this.
        Assert.Equal({"UFF001", "UFF002"}, a.CodiciIpaAutorizzatiLettura)
        Assert.Equal({"UFF001"}, a.CodiciIpaAutorizzatiScrittura)
    End Sub

    <Fact>
    Public Sub GetFatture_FiltraTuttiGliUfficiLeggibili()
        Assert.Equal({1001L, 1002L, 1003L}, Trovate(New GetFattureRequest))
        ' DataInizio bounds DataSdi and includes its own value, so invoices from 1 February onward
        ' pass and 1001 drops out.
        Assert.Equal({1002L, 1003L}, Trovate(New GetFattureRequest With {.DataInizio = #2026-02-01#, .DataInizioSpecified = True}))
        Assert.Equal({1003L}, Trovate(New GetFattureRequest With {.StatoArchiviazione = StatoArchiviazioneEnum.Conservata, .StatoArchiviazioneSpecified = True}))
    End Sub

    <Fact>
    Public Sub GetFattureParam_LimitaAUfficioEDate()
        ' With its flag False, dataInizio is left out of the request and the service reads it as
        ' Nothing, which bounds nothing. Only the dataFine of 12 January 09:30, inclusive,
        ' applies, so of UFF001's invoices only 1001 is on or before it.
        Assert.Equal({1001L}, Ids(proxy.GetFattureParam("UFF001", Nothing, False, #2026-01-12 09:30:00#, True)))
    End Sub

    <Fact>
    Public Sub GetFattureFilter_LimitaAUnUfficioEAlFiltro()
        ' 1003 also passes the date filter, but it belongs to UFF002, so only 1002 is left.
        Assert.Equal({1002L}, Ids(proxy.GetFattureFilter("UFF001", New GetFattureRequest With {.DataInizio = #2026-02-01#, .DataInizioSpecified = True})))
    End Sub

    <Fact>
    Public Sub GetFattura_DaIlFileComeSalvato()
        Dim f = proxy.GetFattura(1001, True)
        ' The name ends in .p7m, yet GetFattura still returns the stored bytes unchanged,
        ' signature envelope included.
        Assert.Equal("IT01234567890_00001.xml.p7m", f.DatiFattura.NomeFile)
        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(dati, f.DatiFattura.NomeFile)), f.FileFattura)
    End Sub

    <Fact>
    Public Sub GetFatturaDisinbustata_TogieLaBustaFirmata()
        Dim testo = Text.Encoding.UTF8.GetString(proxy.GetFatturaDisinbustata(1001, True).FileFattura)
        Assert.StartsWith("<?xml", testo)
        Assert.Contains("<Numero>FT/1</Numero>", testo)
        ' 1002's file has no .p7m extension, so the service skips the SignedCms decoding and
        ' returns the file as stored.
        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(dati, "IT01234567890_00002.xml")), proxy.GetFatturaDisinbustata(1002, True).FileFattura)
    End Sub

    <Fact>
    Public Sub CreaEsitoCommittente_CambiaGliStatiEGetEsitoDaLaNotifica()
        ' A lot-wide outcome sets StatoEsiti on the invoice and on every body. Single() relies on
        ' 1002 having no outcomes in the sample data before this call.
        proxy.CreaEsitoCommittente(1002, True, TipoEsitoCommittenteEnum.EsitoCommittenteRifiuto, True, "Importo errato")
        Dim f = proxy.GetFattura(1002, True).DatiFattura
        Assert.Equal(StatoEsitiEnum.EsitoRifiuto, f.StatoEsiti)
        Assert.All(f.ListaCorpiFattura, Sub(c) Assert.Equal(StatoEsitiEnum.EsitoRifiuto, c.StatoEsiti))
        Dim esito = f.ListaEsitiFattura.Single()
        Assert.Equal(TipoEsitoFatturaEnum.NotificaEsitoCommittenteRifiuto, esito.TipoEsito)
        ' The service sends the notification XML as base64 of its UTF-8 bytes, so the proxy hands
        ' back bytes that decode to the XML. A refusal maps to EC02.
        Dim notifica = Text.Encoding.UTF8.GetString(proxy.GetEsito(esito.IdEsito))
        Assert.Contains("<Esito>EC02</Esito>", notifica)
        Assert.Contains("Importo errato", notifica)
    End Sub

    <Fact>
    Public Sub CreaEsitoCommittenteSingolaFattura_CambiaSoloQuelCorpo()
        ' Only the body numbered FT/3, the second one, changes. The invoice-level state is set
        ' only by the lot-wide operation, so it stays InAttesaEsito.
        proxy.CreaEsitoCommittenteSingolaFattura(1002, True, "FT/3", TipoEsitoCommittenteEnum.EsitoCommittenteAccettazione, True, Nothing)
        Dim f = proxy.GetFattura(1002, True).DatiFattura
        Assert.Equal(StatoEsitiEnum.InAttesaEsito, f.StatoEsiti)
        Assert.Equal({StatoEsitiEnum.InAttesaEsito, StatoEsitiEnum.EsitoAccettazione}, f.ListaCorpiFattura.Select(Function(c) c.StatoEsiti).ToArray())
        Assert.Equal("FT/3", f.ListaEsitiFattura.Single().NumeroFatturaRiferimento)
        Assert.Equal(TipoEsitoFatturaEnum.NotificaEsitoCommittenteAccettazione, f.ListaEsitiFattura.Single().TipoEsito)
    End Sub

    <Fact>
    Public Sub SetProtocollo_RendeLaFatturaProtocollata()
        Dim protocollate = New GetFattureRequest With {.StatoProtocollo = StatoProtocolloEnum.Protocollato, .StatoProtocolloSpecified = True}
        ' Protocollato needs every body of an invoice to have a protocol number, and none does in
        ' the sample data.
        Assert.Empty(Trovate(protocollate))
        proxy.SetProtocollo(1001, True, "FT/1", "P-1")
        Assert.Equal({1001L}, Trovate(protocollate))
        ' SetProtocollo takes no date, so the service stamps Date.Today.
        Assert.Equal(Date.Today, Corpi(1001)(0).DataProtocollo.Value)
    End Sub

    <Fact>
    Public Sub SetProtocolloSezionale_SegnaUnSoloCorpoDelLotto()
        proxy.SetProtocolloSezionale(1002, True, "FT/2", "P-2", "S1")
        ' Body filters match an invoice when at least one of its bodies matches.
        Assert.Equal({1002L}, Trovate(New GetFattureRequest With {.Sezionale = "S1"}))
        ' 1002 has two bodies and only FT/2 is numbered, so not all are protocolled and 1002 still
        ' counts as DaProtocollare.
        Assert.Equal({1001L, 1002L, 1003L}, Trovate(New GetFattureRequest With {.StatoProtocollo = StatoProtocolloEnum.DaProtocollare, .StatoProtocolloSpecified = True}))
    End Sub

    <Fact>
    Public Sub SetDatiProtocollo_ScriveNumeroEData()
        proxy.SetDatiProtocollo(1002, True, "FT/3", "P-3", #2026-02-10#, True)
        ' Both bounds are inclusive, so a one-day range equal to the stored date, a midnight
        ' value, matches.
        Dim giorno = New GetFattureRequest With {.DataProtocolloInizio = #2026-02-10#, .DataProtocolloInizioSpecified = True, .DataProtocolloFine = #2026-02-10#, .DataProtocolloFineSpecified = True}
        Assert.Equal({1002L}, Trovate(giorno))
        ' Index 1 is the FT/3 body in the order the data file gives.
        Assert.Equal("P-3", Corpi(1002)(1).NumeroProtocollo)
    End Sub

    <Fact>
    Public Sub SetDatiProtocolloLottoIntero_SegnaOgniCorpo()
        ' The lot-wide call numbers every body of 1002, so it becomes Protocollato while 1001 and
        ' 1003 do not.
        proxy.SetDatiProtocolloLottoIntero(1002, True, "P-9", #2026-02-11#, True)
        Assert.All(Corpi(1002), Sub(c) Assert.Equal("P-9", c.NumeroProtocollo))
        Assert.Equal({1002L}, Trovate(New GetFattureRequest With {.StatoProtocollo = StatoProtocolloEnum.Protocollato, .StatoProtocolloSpecified = True}))
    End Sub

    <Fact>
    Public Sub SetDatiRegistrazione_RendeLaFatturaRegistrata()
        proxy.SetDatiRegistrazione(1001, True, "FT/1", "R-1", #2026-01-20#, True)
        Assert.Equal({1001L}, Trovate(New GetFattureRequest With {.StatoRegistrazione = StatoRegistrazioneEnum.Registrato, .StatoRegistrazioneSpecified = True}))
        Assert.Equal(#2026-01-20#, Corpi(1001)(0).DataRegistrazione.Value)
    End Sub

    <Fact>
    Public Sub ResetData_CancellaProtocolloRegistrazioneESezionale()
        proxy.SetProtocolloSezionale(1001, True, "FT/1", "P-1", "S1")
        proxy.SetDatiRegistrazione(1001, True, "FT/1", "R-1", #2026-01-20#, True)
        proxy.ResetData(1001, True)
        Dim c = Corpi(1001)(0)
        Assert.Null(c.NumeroProtocollo)
        Assert.Null(c.DataProtocollo)
        Assert.Null(c.NumeroRegistrazione)
        Assert.Null(c.Sezionale)
    End Sub

    <Fact>
    Public Async Function GetFattureParamAsync_IlGestoreLeggeIlRisultato() As Task
        Dim fine As New TaskCompletionSource(Of GetFattureParamCompletedEventArgs)
        AddHandler proxy.GetFattureParamCompleted, Sub(s, e) fine.SetResult(e)
        ' The user state "mio" must come back unchanged in the completion event's arguments.
        proxy.GetFattureParamAsync("UFF002", Nothing, False, Nothing, False, "mio")
        Dim risultato = Await fine.Task
        Assert.Equal("mio", risultato.UserState)
        Assert.Equal({1003L}, Ids(risultato.Result))
    End Function

    <Fact>
    Public Async Function SetProtocolloAsync_ErrorePortaIlFault() As Task
        Dim fine As New TaskCompletionSource(Of ComponentModel.AsyncCompletedEventArgs)
        AddHandler proxy.SetProtocolloCompleted, Sub(s, e) fine.SetResult(e)
        ' 1003 is in UFF002, which is readable but not writable, so the service answers with a
        ' fault. In the async form the SoapException arrives in Error and is not thrown.
        proxy.SetProtocolloAsync(1003, True, "A-7", "P-7")
        Assert.IsType(Of SoapException)((Await fine.Task).Error)
    End Function

    <Fact>
    Public Sub Errori_IdSconosciutoUfficioNonAutorizzatoEValoreNonSpecificato()
        Assert.Contains("IdSdi sconosciuto", Assert.Throws(Of SoapException)(Sub() proxy.GetFattura(9999, True)).Message)
        Assert.Throws(Of SoapException)(Sub() proxy.GetFattureParam("UFF999", Nothing, False, Nothing, False))
        Assert.Contains("non autorizzato", Assert.Throws(Of SoapException)(Sub() proxy.SetProtocollo(1003, True, "A-7", "P-7")).Message)
        ' The authorization check runs before any change, so the refused call leaves 1003's body
        ' unnumbered.
        Assert.Null(Corpi(1003)(0).NumeroProtocollo)
        ' A date whose flag is False is left out of the request, so it bounds nothing.
        Assert.Equal({1001L, 1002L}, Ids(proxy.GetFattureParam("UFF001", #2027-01-01#, False, Nothing, False)))
    End Sub
End Class
