Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Read and write permissions returned by GetAutorizzazioni. Every type here is bound to the
''' same DTO namespace. Changing that namespace stops the elements from matching the service's
''' messages.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://zalvovo.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Class Autorizzazione
    
    ''' <summary>
    ''' Holds the array exactly as it was assigned or deserialized. It starts as Nothing, so a new
    ''' Autorizzazione sends the read list as xsi:nil until a caller sets it.
    ''' </summary>
    Private codiciIpaAutorizzatiLetturaField() As String
    
    ''' <summary>
    ''' Declared after the read list. XmlSerializer follows declaration order, so the write list
    ''' element always comes second in the message, and swapping these properties would change that
    ''' order.
    ''' </summary>
    Private codiciIpaAutorizzatiScritturaField() As String
    
    ''' <summary>
    ''' Items are written in the serialization Arrays namespace under the element name string.
    ''' Changing this namespace changes the item elements the service receives. IsNullable sends
    ''' Nothing as an xsi:nil element, while an empty array is sent as an empty element, so the
    ''' two arrive differently.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays"),  _
     System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
    Public Property CodiciIpaAutorizzatiLettura() As String()
        Get
            ' Returns the stored array itself, not a copy. Changing an element through the
            ' returned array changes what this object holds and what it would serialize next.
            Return Me.codiciIpaAutorizzatiLetturaField
        End Get
        Set
            ' Keeps the caller's array reference rather than copying it. A later change the caller
            ' makes to that same array also shows up in this object.
            Me.codiciIpaAutorizzatiLetturaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same rules as the read list. The two lists are independent, so a code may appear in
    ''' either, both or neither.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays"),  _
     System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
    Public Property CodiciIpaAutorizzatiScrittura() As String()
        Get
            Return Me.codiciIpaAutorizzatiScritturaField
        End Get
        Set
            Me.codiciIpaAutorizzatiScritturaField = value
        End Set
    End Property
End Class

''' <summary>
''' Pairs invoice data with the invoice file bytes. Either part may come back as Nothing, since
''' both are nillable. Serializable also lets these objects, Specified flags included, pass
''' through runtime serialization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://zalvovo.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Class Fattura
    
    ''' <summary>
    ''' Holds one DatiFattura. When the response carries a nil DatiFattura element this stays
    ''' Nothing, even if FileFattura holds bytes, so test it before reading any header member.
    ''' </summary>
    Private datiFatturaField As DatiFattura
    
    ''' <summary>
    ''' Holds the bytes after base64 decoding. Its Length is therefore the size of the file itself,
    ''' not the size of the text that travelled in the message.
    ''' </summary>
    Private fileFatturaField() As Byte
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DatiFattura() As DatiFattura
        Get
            Return Me.datiFatturaField
        End Get
        Set
            ' Stores the reference as given. Two Fattura objects assigned the same DatiFattura
            ' share it, so a change made through one is seen through the other.
            Me.datiFatturaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The bytes travel as base64 text, so the message grows by about a third: a 300 KB file
    ''' becomes about 400 KB of text. Nothing is sent as xsi:nil, not left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", IsNullable:=true)>  _
    Public Property FileFattura() As Byte()
        Get
            Return Me.fileFatturaField
        End Get
        Set
            Me.fileFatturaField = value
        End Set
    End Property
End Class

''' <summary>
''' Header data of one received invoice. Every value-type member has a ...Specified flag, while
''' string and array members rely on Nothing instead. XmlSerializer writes elements in
''' declaration order, so moving properties changes the order of elements in the message.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://zalvovo.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Class DatiFattura
    
    ''' <summary>
    ''' Holds the enum value, which starts at the enum's zero value. The getter returns that stored
    ''' value whether or not CanaleSdiSpecified is True.
    ''' </summary>
    Private canaleSdiField As CanaleSdiEnum
    
    ''' <summary>
    ''' Setting CanaleSdi alone sends nothing. XmlSerializer writes the element only while this
    ''' flag is True, and it sets the flag to True when the element arrives in a response. Every
    ''' other ...FieldSpecified flag in these classes works the same way.
    ''' </summary>
    Private canaleSdiFieldSpecified As Boolean
    
    ''' <summary>
    ''' String members have no Specified flag. Nothing goes out as xsi:nil and an empty string goes
    ''' out as an empty element, so the service receives the two differently.
    ''' </summary>
    Private codiceFiscaleMittenteField As String
    
    ''' <summary>
    ''' Like the other strings here, its property has IsNullable. A DatiFattura built in code
    ''' therefore sends CodiceUfficio as nil until assigned, never as an absent element.
    ''' </summary>
    Private codiceUfficioField As String
    
    ''' <summary>
    ''' With IsNullable and a Specified flag, this date has three states in the XML. With the
    ''' flag False the element is left out. With the flag True and Nothing it is sent as
    ''' xsi:nil. With the flag True and a value, the date is sent.
    ''' </summary>
    Private dataPdAField As System.Nullable(Of Date)
    
    Private dataPdAFieldSpecified As Boolean
    
    ''' <summary>
    ''' DataPdV has its own flag, separate from DataPdA. Setting or clearing one flag never changes
    ''' the other, so each date must be flagged on its own to be sent.
    ''' </summary>
    Private dataPdVField As System.Nullable(Of Date)
    
    Private dataPdVFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unlike the nullable dates, this one is a plain Date. While its flag is False, the
    ''' default Date (1 January of year 1) is never sent. After a response, check the flag
    ''' before trusting the value.
    ''' </summary>
    Private dataPredisposizioneSupportoField As Date
    
    Private dataPredisposizioneSupportoFieldSpecified As Boolean
    
    Private dataRdVField As System.Nullable(Of Date)
    
    Private dataRdVFieldSpecified As Boolean
    
    ''' <summary>
    ''' Another plain Date, so DataSdi has no nil state at all. The only choices are to send a real
    ''' date or to leave the element out by clearing DataSdiSpecified.
    ''' </summary>
    Private dataSdiField As Date
    
    Private dataSdiFieldSpecified As Boolean
    
    Private formatoField As String
    
    Private idDocumentoField As String
    
    Private idPdVField As String
    
    Private idRdVField As String
    
    ''' <summary>
    ''' A Long cannot tell "not sent" from zero. For example, IdSdi = 0 with IdSdiSpecified
    ''' False means no id was received, while the same 0 with the flag True is a real value.
    ''' </summary>
    Private idSdiField As Long
    
    Private idSdiFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each of these lists is Nothing when the service sends nil, so test for Nothing before
    ''' looping, not just for length zero.
    ''' </summary>
    Private listaCorpiFatturaField() As CorpoFattura
    
    ''' <summary>
    ''' Holds the EsitoFattura items in the order the response lists them. Nothing in this class
    ''' sorts, filters or removes duplicates from them.
    ''' </summary>
    Private listaEsitiFatturaField() As EsitoFattura
    
    Private listaLogFatturaField() As LogFattura
    
    Private mittenteFatturaField As String
    
    Private nomeFileField As String
    
    Private partitaIvaMittenteField As String
    
    ''' <summary>
    ''' A plain enum field, so a DatiFattura built in code reports the enum's zero value here until
    ''' StatoArchiviazione is assigned.
    ''' </summary>
    Private statoArchiviazioneField As StatoArchiviazioneEnum
    
    Private statoArchiviazioneFieldSpecified As Boolean
    
    Private statoEsitiField As StatoEsitiEnum
    
    Private statoEsitiFieldSpecified As Boolean
    
    ''' <summary>
    ''' No IsNullable here, so the enum element is either present or left out, never nil. An
    ''' enum name the client does not know makes deserialization of the whole response fail, not
    ''' just this member.
    ''' </summary>
    Public Property CanaleSdi() As CanaleSdiEnum
        Get
            ' Returns the stored value even while CanaleSdiSpecified is False. The getter does no
            ' check of its own, so read the flag first.
            Return Me.canaleSdiField
        End Get
        Set
            Me.canaleSdiField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer finds the flag by the
    ''' name pattern property name plus Specified, so renaming either half silently breaks the
    ''' pairing, and the value is then always sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CanaleSdiSpecified() As Boolean
        Get
            Return Me.canaleSdiFieldSpecified
        End Get
        Set
            ' Clearing the flag does not reset CanaleSdi. The old value stays stored and is sent
            ' again if the flag is later set back to True; the same holds for every flag in these
            ' classes.
            Me.canaleSdiFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' With IsNullable, Nothing is written as an element carrying xsi:nil. Without that attribute
    ''' XmlSerializer would leave a Nothing string out of the message altogether.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CodiceFiscaleMittente() As String
        Get
            Return Me.codiceFiscaleMittenteField
        End Get
        Set
            Me.codiceFiscaleMittenteField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Sent and received as text exactly as it stands. Nothing in this class trims, pads or
    ''' validates the office code.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CodiceUfficio() As String
        Get
            Return Me.codiceUfficioField
        End Get
        Set
            Me.codiceUfficioField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning Nothing here does not drop the element while DataPdASpecified is True; the
    ''' element goes out as xsi:nil instead.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataPdA() As System.Nullable(Of Date)
        Get
            Return Me.dataPdAField
        End Get
        Set
            Me.dataPdAField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataPdASpecified() As Boolean
        Get
            Return Me.dataPdAFieldSpecified
        End Get
        Set
            Me.dataPdAFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable, so with DataPdVSpecified True and no value the nil state is legal, not an error.
    ''' Test HasValue before reading Value, because Value throws InvalidOperationException on an
    ''' empty Nullable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataPdV() As System.Nullable(Of Date)
        Get
            Return Me.dataPdVField
        End Get
        Set
            Me.dataPdVField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataPdVSpecified() As Boolean
        Get
            Return Me.dataPdVFieldSpecified
        End Get
        Set
            Me.dataPdVFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain Date cannot hold Nothing. Assigning Nothing in VB stores the default Date instead,
    ''' and with DataPredisposizioneSupportoSpecified True that default is what gets sent.
    ''' </summary>
    Public Property DataPredisposizioneSupporto() As Date
        Get
            Return Me.dataPredisposizioneSupportoField
        End Get
        Set
            Me.dataPredisposizioneSupportoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataPredisposizioneSupportoSpecified() As Boolean
        Get
            Return Me.dataPredisposizioneSupportoFieldSpecified
        End Get
        Set
            Me.dataPredisposizioneSupportoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataRdV() As System.Nullable(Of Date)
        Get
            Return Me.dataRdVField
        End Get
        Set
            Me.dataRdVField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataRdVSpecified() As Boolean
        Get
            Return Me.dataRdVFieldSpecified
        End Get
        Set
            Me.dataRdVFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as xs:dateTime. The Date's Kind sets the offset: Utc gets a Z suffix, Local gets
    ''' the machine's offset, and Unspecified gets none. The same clock value can therefore
    ''' reach the service as different instants.
    ''' </summary>
    Public Property DataSdi() As Date
        Get
            Return Me.dataSdiField
        End Get
        Set
            Me.dataSdiField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataSdiSpecified() As Boolean
        Get
            Return Me.dataSdiFieldSpecified
        End Get
        Set
            Me.dataSdiFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Formato() As String
        Get
            Return Me.formatoField
        End Get
        Set
            Me.formatoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IdDocumento() As String
        Get
            Return Me.idDocumentoField
        End Get
        Set
            Me.idDocumentoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IdPdV() As String
        Get
            Return Me.idPdVField
        End Get
        Set
            Me.idPdVField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IdRdV() As String
        Get
            Return Me.idRdVField
        End Get
        Set
            Me.idRdVField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The same kind of Long id that the proxy methods take as idSdi. When passing a value read
    ''' here to GetFattura or SetProtocollo, pass True for idSdiSpecified as well, or the id is left
    ''' out of that request.
    ''' </summary>
    Public Property IdSdi() As Long
        Get
            Return Me.idSdiField
        End Get
        Set
            Me.idSdiField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IdSdiSpecified() As Boolean
        Get
            Return Me.idSdiFieldSpecified
        End Get
        Set
            Me.idSdiFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing is sent as nil and an empty array as an empty element. Each item element takes
    ''' the CorpoFattura type name.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
    Public Property ListaCorpiFattura() As CorpoFattura()
        Get
            Return Me.listaCorpiFatturaField
        End Get
        Set
            Me.listaCorpiFatturaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Items are written as EsitoFattura elements in the same namespace as DatiFattura, in array
    ''' order. No XmlArrayItem attribute overrides their name or namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
    Public Property ListaEsitiFattura() As EsitoFattura()
        Get
            Return Me.listaEsitiFatturaField
        End Get
        Set
            Me.listaEsitiFatturaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each LogFattura here has its own Data and DataSpecified. Checking the flag of one entry says
    ''' nothing about the others.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
    Public Property ListaLogFattura() As LogFattura()
        Get
            Return Me.listaLogFatturaField
        End Get
        Set
            Me.listaLogFatturaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MittenteFattura() As String
        Get
            Return Me.mittenteFatturaField
        End Get
        Set
            Me.mittenteFatturaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NomeFile() As String
        Get
            Return Me.nomeFileField
        End Get
        Set
            Me.nomeFileField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartitaIvaMittente() As String
        Get
            Return Me.partitaIvaMittenteField
        End Get
        Set
            Me.partitaIvaMittenteField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain enum here, unlike the Nullable filter of the same name in GetFattureRequest.
    ''' With the flag False, no archiving state is sent or was received.
    ''' </summary>
    Public Property StatoArchiviazione() As StatoArchiviazioneEnum
        Get
            Return Me.statoArchiviazioneField
        End Get
        Set
            Me.statoArchiviazioneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StatoArchiviazioneSpecified() As Boolean
        Get
            Return Me.statoArchiviazioneFieldSpecified
        End Get
        Set
            Me.statoArchiviazioneFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain enum with a flag, like StatoArchiviazione above. Unlike the request filter of the
    ''' same name, it can be sent or left out but never sent as nil.
    ''' </summary>
    Public Property StatoEsiti() As StatoEsitiEnum
        Get
            Return Me.statoEsitiField
        End Get
        Set
            Me.statoEsitiField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StatoEsitiSpecified() As Boolean
        Get
            Return Me.statoEsitiFieldSpecified
        End Get
        Set
            Me.statoEsitiFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' One body of an invoice. A DatiFattura can carry several of these in ListaCorpiFattura.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://zalvovo.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Class CorpoFattura
    
    ''' <summary>
    ''' A plain Date, so a body without DataFattura shows the default Date with DataFatturaSpecified
    ''' False. DataProtocollo and DataRegistrazione below are Nullable and can also arrive as nil.
    ''' </summary>
    Private dataFatturaField As Date
    
    Private dataFatturaFieldSpecified As Boolean
    
    Private dataProtocolloField As System.Nullable(Of Date)
    
    Private dataProtocolloFieldSpecified As Boolean
    
    Private dataRegistrazioneField As System.Nullable(Of Date)
    
    Private dataRegistrazioneFieldSpecified As Boolean
    
    ''' <summary>
    ''' Decimal keeps the scale of the value it was given. XmlSerializer writes it with the
    ''' invariant culture, so 1234.5 goes out as 1234.5 with a dot even on a machine set to use a
    ''' comma separator.
    ''' </summary>
    Private importoPagamentoField As Decimal
    
    Private importoPagamentoFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as text, so a number such as 0012/A round-trips unchanged, with its leading zeros and
    ''' letters intact.
    ''' </summary>
    Private numeroFatturaField As String
    
    Private numeroProtocolloField As String
    
    Private numeroRegistrazioneField As String
    
    Private sezionaleField As String
    
    Private statoEsitiField As StatoEsitiEnum
    
    Private statoEsitiFieldSpecified As Boolean
    
    Public Property DataFattura() As Date
        Get
            Return Me.dataFatturaField
        End Get
        Set
            Me.dataFatturaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataFatturaSpecified() As Boolean
        Get
            Return Me.dataFatturaFieldSpecified
        End Get
        Set
            Me.dataFatturaFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable here, yet SetDatiProtocollo takes a plain Date plus a flag. Through that method a
    ''' protocol date can be sent or left out, but never sent as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataProtocollo() As System.Nullable(Of Date)
        Get
            Return Me.dataProtocolloField
        End Get
        Set
            Me.dataProtocolloField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataProtocolloSpecified() As Boolean
        Get
            Return Me.dataProtocolloFieldSpecified
        End Get
        Set
            Me.dataProtocolloFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same split as DataProtocollo. SetDatiRegistrazione takes dataRegistrazione as a plain Date,
    ''' so only this class can carry a nil registration date.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataRegistrazione() As System.Nullable(Of Date)
        Get
            Return Me.dataRegistrazioneField
        End Get
        Set
            Me.dataRegistrazioneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataRegistrazioneSpecified() As Boolean
        Get
            Return Me.dataRegistrazioneFieldSpecified
        End Get
        Set
            Me.dataRegistrazioneFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Decimal keeps the amount exact. A 0 with ImportoPagamentoSpecified False means no amount
    ''' was received, not a zero amount.
    ''' </summary>
    Public Property ImportoPagamento() As Decimal
        Get
            Return Me.importoPagamentoField
        End Get
        Set
            Me.importoPagamentoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ImportoPagamentoSpecified() As Boolean
        Get
            Return Me.importoPagamentoFieldSpecified
        End Get
        Set
            Me.importoPagamentoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumeroFattura() As String
        Get
            Return Me.numeroFatturaField
        End Get
        Set
            Me.numeroFatturaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumeroProtocollo() As String
        Get
            Return Me.numeroProtocolloField
        End Get
        Set
            Me.numeroProtocolloField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumeroRegistrazione() As String
        Get
            Return Me.numeroRegistrazioneField
        End Get
        Set
            Me.numeroRegistrazioneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sezionale() As String
        Get
            Return Me.sezionaleField
        End Get
        Set
            Me.sezionaleField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept per body, separate from DatiFattura.StatoEsiti. Nothing in this class keeps the two
    ''' in step.
    ''' </summary>
    Public Property StatoEsiti() As StatoEsitiEnum
        Get
            Return Me.statoEsitiField
        End Get
        Set
            Me.statoEsitiField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StatoEsitiSpecified() As Boolean
        Get
            Return Me.statoEsitiFieldSpecified
        End Get
        Set
            Me.statoEsitiFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' One outcome notice. As in DatiFattura, each date or enum here is meaningful only while its
''' Specified flag is True, and strings are Nothing when sent as nil.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://zalvovo.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Class EsitoFattura
    
    Private accettazioneField As System.Nullable(Of Date)
    
    Private accettazioneFieldSpecified As Boolean
    
    Private consegnaField As System.Nullable(Of Date)
    
    Private consegnaFieldSpecified As Boolean
    
    Private contenutoEsitoField As String
    
    ''' <summary>
    ''' The only plain Date in EsitoFattura. Accettazione, Consegna, DataPdA, DataPdv and DataRdV
    ''' are all Nullable and may also arrive as nil.
    ''' </summary>
    Private dataEsitoField As Date
    
    Private dataEsitoFieldSpecified As Boolean
    
    Private dataPdAField As System.Nullable(Of Date)
    
    Private dataPdAFieldSpecified As Boolean
    
    Private dataPdvField As System.Nullable(Of Date)
    
    Private dataPdvFieldSpecified As Boolean
    
    Private dataRdVField As System.Nullable(Of Date)
    
    Private dataRdVFieldSpecified As Boolean
    
    Private idDocumentoField As String
    
    ''' <summary>
    ''' A String, while the invoice id elsewhere is a Long. Its type matches the idEsito parameter
    ''' of GetEsito.
    ''' </summary>
    Private idEsitoField As String
    
    ''' <summary>
    ''' Spelled IdPdv here but IdPdV in DatiFattura. Each spelling must stay as it is to keep
    ''' matching its own case-sensitive element name, the same as DataPdv below.
    ''' </summary>
    Private idPdvField As String
    
    Private idRdVField As String
    
    Private nomeFileField As String
    
    Private numeroFatturaRiferimentoField As String
    
    Private statoArchiviazioneField As StatoArchiviazioneEnum
    
    Private statoArchiviazioneFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as TipoEsitoFatturaEnum, which is a separate enum type from the
    ''' TipoEsitoCommittenteEnum that CreaEsitoCommittente sends. A value read here is not of the
    ''' type that method takes.
    ''' </summary>
    Private tipoEsitoField As TipoEsitoFatturaEnum
    
    Private tipoEsitoFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Accettazione() As System.Nullable(Of Date)
        Get
            Return Me.accettazioneField
        End Get
        Set
            Me.accettazioneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AccettazioneSpecified() As Boolean
        Get
            Return Me.accettazioneFieldSpecified
        End Get
        Set
            Me.accettazioneFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Consegna() As System.Nullable(Of Date)
        Get
            Return Me.consegnaField
        End Get
        Set
            Me.consegnaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ConsegnaSpecified() As Boolean
        Get
            Return Me.consegnaFieldSpecified
        End Get
        Set
            Me.consegnaFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContenutoEsito() As String
        Get
            Return Me.contenutoEsitoField
        End Get
        Set
            Me.contenutoEsitoField = value
        End Set
    End Property
    
    Public Property DataEsito() As Date
        Get
            Return Me.dataEsitoField
        End Get
        Set
            Me.dataEsitoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataEsitoSpecified() As Boolean
        Get
            Return Me.dataEsitoFieldSpecified
        End Get
        Set
            Me.dataEsitoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataPdA() As System.Nullable(Of Date)
        Get
            Return Me.dataPdAField
        End Get
        Set
            Me.dataPdAField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataPdASpecified() As Boolean
        Get
            Return Me.dataPdAFieldSpecified
        End Get
        Set
            Me.dataPdAFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Spelled DataPdv here but DataPdV in DatiFattura. The property name is the element name
    ''' and XML names are case-sensitive, so each spelling must stay as it is to keep matching
    ''' its own element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataPdv() As System.Nullable(Of Date)
        Get
            Return Me.dataPdvField
        End Get
        Set
            Me.dataPdvField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataPdvSpecified() As Boolean
        Get
            Return Me.dataPdvFieldSpecified
        End Get
        Set
            Me.dataPdvFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataRdV() As System.Nullable(Of Date)
        Get
            Return Me.dataRdVField
        End Get
        Set
            Me.dataRdVField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataRdVSpecified() As Boolean
        Get
            Return Me.dataRdVFieldSpecified
        End Get
        Set
            Me.dataRdVFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IdDocumento() As String
        Get
            Return Me.idDocumentoField
        End Get
        Set
            Me.idDocumentoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IdEsito() As String
        Get
            Return Me.idEsitoField
        End Get
        Set
            Me.idEsitoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IdPdv() As String
        Get
            Return Me.idPdvField
        End Get
        Set
            Me.idPdvField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IdRdV() As String
        Get
            Return Me.idRdVField
        End Get
        Set
            Me.idRdVField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NomeFile() As String
        Get
            Return Me.nomeFileField
        End Get
        Set
            Me.nomeFileField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumeroFatturaRiferimento() As String
        Get
            Return Me.numeroFatturaRiferimentoField
        End Get
        Set
            Me.numeroFatturaRiferimentoField = value
        End Set
    End Property
    
    Public Property StatoArchiviazione() As StatoArchiviazioneEnum
        Get
            Return Me.statoArchiviazioneField
        End Get
        Set
            Me.statoArchiviazioneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StatoArchiviazioneSpecified() As Boolean
        Get
            Return Me.statoArchiviazioneFieldSpecified
        End Get
        Set
            Me.statoArchiviazioneFieldSpecified = value
        End Set
    End Property
    
    Public Property TipoEsito() As TipoEsitoFatturaEnum
        Get
            Return Me.tipoEsitoField
        End Get
        Set
            Me.tipoEsitoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TipoEsitoSpecified() As Boolean
        Get
            Return Me.tipoEsitoFieldSpecified
        End Get
        Set
            Me.tipoEsitoFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' One log entry. Data follows the Specified rule, while Contenuto and KeyS3 are Nothing when
''' sent as nil.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://zalvovo.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Class LogFattura
    
    Private contenutoField As String
    
    Private dataField As Date
    
    Private dataFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as an opaque string. Nothing in this class reads, splits or checks it.
    ''' </summary>
    Private keyS3Field As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Contenuto() As String
        Get
            Return Me.contenutoField
        End Get
        Set
            Me.contenutoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property name is the element name. After a rename, incoming Data elements would no
    ''' longer match this member; XmlSerializer skips unknown elements by default, so the date would
    ''' be lost without an exception.
    ''' </summary>
    Public Property Data() As Date
        Get
            Return Me.dataField
        End Get
        Set
            Me.dataField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataSpecified() As Boolean
        Get
            Return Me.dataFieldSpecified
        End Get
        Set
            Me.dataFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property KeyS3() As String
        Get
            Return Me.keyS3Field
        End Get
        Set
            Me.keyS3Field = value
        End Set
    End Property
End Class

''' <summary>
''' Search filter. A date or enum filter is left out of the request while its Specified flag is
''' False. String filters are not left out when Nothing: IsNullable sends them as xsi:nil.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://zalvovo.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Class GetFattureRequest
    
    ''' <summary>
    ''' Every filter starts unset: Nothing for the Nullable fields and False for all the flags. A
    ''' new GetFattureRequest therefore sends no date or enum filter, and only the three string
    ''' filters, each as nil.
    ''' </summary>
    Private dataFineField As System.Nullable(Of Date)
    
    Private dataFineFieldSpecified As Boolean
    
    Private dataInizioField As System.Nullable(Of Date)
    
    Private dataInizioFieldSpecified As Boolean
    
    Private dataProtocolloFineField As System.Nullable(Of Date)
    
    Private dataProtocolloFineFieldSpecified As Boolean
    
    Private dataProtocolloInizioField As System.Nullable(Of Date)
    
    Private dataProtocolloInizioFieldSpecified As Boolean
    
    Private dataRegistrazioneFineField As System.Nullable(Of Date)
    
    Private dataRegistrazioneFineFieldSpecified As Boolean
    
    Private dataRegistrazioneInizioField As System.Nullable(Of Date)
    
    Private dataRegistrazioneInizioFieldSpecified As Boolean
    
    ''' <summary>
    ''' An empty string here goes out as an empty element, which differs from the nil that Nothing
    ''' produces. There is no way to leave a string filter out of the request entirely.
    ''' </summary>
    Private numeroProtocolloField As String
    
    Private numeroRegistrazioneField As String
    
    Private sezionaleField As String
    
    Private statoArchiviazioneField As System.Nullable(Of StatoArchiviazioneEnum)
    
    Private statoArchiviazioneFieldSpecified As Boolean
    
    Private statoEsitiField As System.Nullable(Of StatoEsitiEnum)
    
    Private statoEsitiFieldSpecified As Boolean
    
    Private statoProtocolloField As StatoProtocolloEnum
    
    Private statoProtocolloFieldSpecified As Boolean
    
    ''' <summary>
    ''' A plain enum like StatoProtocollo. To stop filtering by it, clear
    ''' StatoRegistrazioneSpecified; resetting the value alone still sends a filter on the enum's
    ''' zero value.
    ''' </summary>
    Private statoRegistrazioneField As StatoRegistrazioneEnum
    
    Private statoRegistrazioneFieldSpecified As Boolean
    
    ''' <summary>
    ''' Date bounds come in Inizio and Fine pairs, and each bound has its own flag, so one can
    ''' be sent without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataFine() As System.Nullable(Of Date)
        Get
            Return Me.dataFineField
        End Get
        Set
            Me.dataFineField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataFineSpecified() As Boolean
        Get
            Return Me.dataFineFieldSpecified
        End Get
        Set
            Me.dataFineFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing here checks that DataInizio comes before DataFine. A reversed or one-sided pair is
    ''' sent exactly as set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataInizio() As System.Nullable(Of Date)
        Get
            Return Me.dataInizioField
        End Get
        Set
            Me.dataInizioField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataInizioSpecified() As Boolean
        Get
            Return Me.dataInizioFieldSpecified
        End Get
        Set
            Me.dataInizioFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataProtocolloFine() As System.Nullable(Of Date)
        Get
            Return Me.dataProtocolloFineField
        End Get
        Set
            Me.dataProtocolloFineField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataProtocolloFineSpecified() As Boolean
        Get
            Return Me.dataProtocolloFineFieldSpecified
        End Get
        Set
            Me.dataProtocolloFineFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataProtocolloInizio() As System.Nullable(Of Date)
        Get
            Return Me.dataProtocolloInizioField
        End Get
        Set
            Me.dataProtocolloInizioField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataProtocolloInizioSpecified() As Boolean
        Get
            Return Me.dataProtocolloInizioFieldSpecified
        End Get
        Set
            Me.dataProtocolloInizioFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of DataFine and DataProtocolloFine. Each range has its own pair of bounds and
    ''' flags, so any combination of ranges can go out in one request.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataRegistrazioneFine() As System.Nullable(Of Date)
        Get
            Return Me.dataRegistrazioneFineField
        End Get
        Set
            Me.dataRegistrazioneFineField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataRegistrazioneFineSpecified() As Boolean
        Get
            Return Me.dataRegistrazioneFineFieldSpecified
        End Get
        Set
            Me.dataRegistrazioneFineFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataRegistrazioneInizio() As System.Nullable(Of Date)
        Get
            Return Me.dataRegistrazioneInizioField
        End Get
        Set
            Me.dataRegistrazioneInizioField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DataRegistrazioneInizioSpecified() As Boolean
        Get
            Return Me.dataRegistrazioneInizioFieldSpecified
        End Get
        Set
            Me.dataRegistrazioneInizioFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumeroProtocollo() As String
        Get
            Return Me.numeroProtocolloField
        End Get
        Set
            Me.numeroProtocolloField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumeroRegistrazione() As String
        Get
            Return Me.numeroRegistrazioneField
        End Get
        Set
            Me.numeroRegistrazioneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sezionale() As String
        Get
            Return Me.sezionaleField
        End Get
        Set
            Me.sezionaleField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Nullable enum plus a flag gives three states: left out, xsi:nil (flag True with
    ''' Nothing), or a named value. Nil and a left-out element arrive differently at the
    ''' service.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StatoArchiviazione() As System.Nullable(Of StatoArchiviazioneEnum)
        Get
            Return Me.statoArchiviazioneField
        End Get
        Set
            Me.statoArchiviazioneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StatoArchiviazioneSpecified() As Boolean
        Get
            Return Me.statoArchiviazioneFieldSpecified
        End Get
        Set
            Me.statoArchiviazioneFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the same StatoEsitiEnum as DatiFattura.StatoEsiti. A value read from a result can be
    ''' assigned here directly, since it converts to the Nullable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StatoEsiti() As System.Nullable(Of StatoEsitiEnum)
        Get
            Return Me.statoEsitiField
        End Get
        Set
            Me.statoEsitiField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StatoEsitiSpecified() As Boolean
        Get
            Return Me.statoEsitiFieldSpecified
        End Get
        Set
            Me.statoEsitiFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Not nullable, unlike StatoArchiviazione and StatoEsiti above. Setting only
    ''' StatoProtocolloSpecified to True sends the enum's zero value as a filter, not "any".
    ''' </summary>
    Public Property StatoProtocollo() As StatoProtocolloEnum
        Get
            Return Me.statoProtocolloField
        End Get
        Set
            Me.statoProtocolloField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StatoProtocolloSpecified() As Boolean
        Get
            Return Me.statoProtocolloFieldSpecified
        End Get
        Set
            Me.statoProtocolloFieldSpecified = value
        End Set
    End Property
    
    Public Property StatoRegistrazione() As StatoRegistrazioneEnum
        Get
            Return Me.statoRegistrazioneField
        End Get
        Set
            Me.statoRegistrazioneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StatoRegistrazioneSpecified() As Boolean
        Get
            Return Me.statoRegistrazioneFieldSpecified
        End Get
        Set
            Me.statoRegistrazioneFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Result of an asynchronous Contatto call, passed to the completion handler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ContattoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Only code in this assembly can build these arguments. The results array must keep the
    ''' order it was collected in: the return value at index 0, then any further values.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class stores the error, the cancellation and the caller's state, and the
        ' result getters depend on them.
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference as given and reads nothing yet. A stored error or
        ' cancellation surfaces only when a result property is read.
        Me.results = results
    End Sub
    
    Public ReadOnly Property ContattoResult() As Boolean
        Get
            ' RaiseExceptionIfNecessary throws InvalidOperationException if the call was
            ' cancelled, and TargetInvocationException wrapping Error if the call failed.
            ' Check Cancelled and Error in the handler before reading any result property.
            Me.RaiseExceptionIfNecessary
            ' results(0) is the call's return value. Under Option Strict Off, a Nothing there
            ' converts to False rather than throwing, so False alone does not prove the
            ' service answered False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    Public ReadOnly Property ContattoResultSpecified() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' results(1) holds the Specified flag returned alongside the result. When it is
            ' False the service sent no value, and ContattoResult is only the default False.
            Return CType(Me.results(1),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' Result of an asynchronous GetVersion call. It is built and checked the same way as
''' ContattoCompletedEventArgs, but has a single String result and no Specified flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A nil or missing return value gives Nothing here, so test for it before use.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Result of an asynchronous GetAutorizzazioni call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAutorizzazioniCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Autorizzazione
        Get
            Me.RaiseExceptionIfNecessary
            ' Nothing when the service returned nil. Its two lists can each still be Nothing
            ' when the object itself is present.
            Return CType(Me.results(0),Autorizzazione)
        End Get
    End Property
End Class

''' <summary>
''' Result of an asynchronous GetFatture search.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetFattureCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DatiFattura()
        Get
            Me.RaiseExceptionIfNecessary
            ' Can be Nothing as well as empty, so test both before looping over the found
            ' invoices.
            Return CType(Me.results(0),DatiFattura())
        End Get
    End Property
End Class

''' <summary>
''' Proxy of the FatturaPassivaPA service. Set Url before the first call. Each operation has a
''' synchronous method and an ...Async pair whose outcome arrives through its ...Completed event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="FatturaPassivaPA", [Namespace]:="http://zalvovo.it/FatturaPassivaPA/V1.0")>  _
Partial Public Class FatturaPassivaPA
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each callback field starts as Nothing. It is set on the first async call of its operation
    ''' and reused afterwards, so repeated calls share one delegate rather than creating a new one
    ''' each time.
    ''' </summary>
    Private ContattoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAutorizzazioniOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetFattureOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' GetFatture, GetFattureParam and GetFattureFilter each have their own callback and event. A
    ''' handler on GetFattureCompleted never sees results of the other two searches.
    ''' </summary>
    Private GetFattureParamOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetFattureFilterOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetFatturaOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' GetFattura and GetFatturaDisinbustata take the same arguments and return Fattura, but their
    ''' callbacks and events are separate, so each needs its own handler.
    ''' </summary>
    Private GetFatturaDisinbustataOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetEsitoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The operations from here down return no value. Their callbacks feed plain
    ''' AsyncCompletedEventArgs, since there is no result to carry.
    ''' </summary>
    Private CreaEsitoCommittenteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CreaEsitoCommittenteSingolaFatturaOperationCompleted As System.Threading.SendOrPostCallback
    
    Private SetProtocolloOperationCompleted As System.Threading.SendOrPostCallback
    
    Private SetProtocolloSezionaleOperationCompleted As System.Threading.SendOrPostCallback
    
    Private SetDatiProtocolloOperationCompleted As System.Threading.SendOrPostCallback
    
    Private SetDatiProtocolloLottoInteroOperationCompleted As System.Threading.SendOrPostCallback
    
    Private SetDatiRegistrazioneOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ResetDataOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Sets nothing beyond the base constructor, so Timeout, credentials and proxy keep the
    ''' SoapHttpClientProtocol defaults. The default Timeout is 100000 ms, after which a synchronous
    ''' call throws WebException.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Handlers run on the SynchronizationContext that was current when the matching ...Async
    ''' method was called. A call started on a UI thread therefore completes on that thread.
    ''' </summary>
    Public Event ContattoCompleted As ContattoCompletedEventHandler
    
    Public Event GetVersionCompleted As GetVersionCompletedEventHandler
    
    Public Event GetAutorizzazioniCompleted As GetAutorizzazioniCompletedEventHandler
    
    Public Event GetFattureCompleted As GetFattureCompletedEventHandler
    
    Public Event GetFattureParamCompleted As GetFattureParamCompletedEventHandler
    
    Public Event GetFattureFilterCompleted As GetFattureFilterCompletedEventHandler
    
    Public Event GetFatturaCompleted As GetFatturaCompletedEventHandler
    
    Public Event GetFatturaDisinbustataCompleted As GetFatturaDisinbustataCompletedEventHandler
    
    Public Event GetEsitoCompleted As GetEsitoCompletedEventHandler
    
    ''' <summary>
    ''' Events of operations without a return value deliver plain AsyncCompletedEventArgs. Only
    ''' Error, Cancelled and UserState tell the handler how the call ended.
    ''' </summary>
    Public Event CreaEsitoCommittenteCompleted As CreaEsitoCommittenteCompletedEventHandler
    
    Public Event CreaEsitoCommittenteSingolaFatturaCompleted As CreaEsitoCommittenteSingolaFatturaCompletedEventHandler
    
    Public Event SetProtocolloCompleted As SetProtocolloCompletedEventHandler
    
    Public Event SetProtocolloSezionaleCompleted As SetProtocolloSezionaleCompletedEventHandler
    
    Public Event SetDatiProtocolloCompleted As SetDatiProtocolloCompletedEventHandler
    
    Public Event SetDatiProtocolloLottoInteroCompleted As SetDatiProtocolloLottoInteroCompletedEventHandler
    
    Public Event SetDatiRegistrazioneCompleted As SetDatiRegistrazioneCompletedEventHandler
    
    Public Event ResetDataCompleted As ResetDataCompletedEventHandler
    
    ''' <summary>
    ''' The first string is the SOAPAction header value. With Literal use and Wrapped style, the
    ''' request is a Contatto element in the service namespace, and the ContattoResult child of the
    ''' response fills the first out parameter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/Contatto", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub Contatto(<System.Xml.Serialization.XmlElementAttribute("ContattoResult"), System.Runtime.InteropServices.OutAttribute()> ByRef ContattoResult As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute(), System.Runtime.InteropServices.OutAttribute()> ByRef ContattoResultSpecified As Boolean)
        ' New Object(-1) {} has an upper bound of -1, so it is an empty array and Contatto sends
        ' an empty wrapper element. Invoke finds this method's serialization settings by the name
        ' Contatto, so the string must stay equal to the method name.
        Dim results() As Object = Me.Invoke("Contatto", New Object(-1) {})
        ' Contatto is a Sub, so results holds only the out values in declaration order:
        ' ContattoResult at index 0 and its Specified flag at index 1. Under Option Strict Off,
        ' CType converts these boxed values with no compile-time type check.
        ContattoResult = CType(results(0),Boolean)
        ContattoResultSpecified = CType(results(1),Boolean)
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as the user state. Handlers then cannot tell concurrent Contatto calls apart
    ''' by UserState; use the other overload with a distinct object for that.
    ''' </summary>
    Public Overloads Sub ContattoAsync()
        Me.ContattoAsync(Nothing)
    End Sub
    
    Public Overloads Sub ContattoAsync(ByVal userState As Object)
        ' Created on the first async call and kept for later ones. The delegate points at
        ' OnContattoOperationCompleted, which turns the raw completion into the ContattoCompleted
        ' event.
        If (Me.ContattoOperationCompleted Is Nothing) Then
            Me.ContattoOperationCompleted = AddressOf Me.OnContattoOperationCompleted
        End If
        ' Returns at once while the request runs in the background. The outcome, including any
        ' failure, reaches code only through ContattoCompleted and its Error property.
        Me.InvokeAsync("Contatto", New Object(-1) {}, Me.ContattoOperationCompleted, userState)
    End Sub
    
    Private Sub OnContattoOperationCompleted(ByVal arg As Object)
        ' ContattoCompletedEvent is the backing field VB declares for the ContattoCompleted event.
        ' It is Nothing while no handler is attached, and then the result and any error of the
        ' call are dropped silently.
        If (Not (Me.ContattoCompletedEvent) Is Nothing) Then
            ' arg is the state object InvokeAsync hands back. Casting it to
            ' InvokeCompletedEventArgs gives access to Results, which the base
            ' AsyncCompletedEventArgs does not have.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are copied into the typed arguments.
            ' Handlers can then read ContattoResult instead of indexing the raw array themselves.
            RaiseEvent ContattoCompleted(Me, New ContattoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return element is nillable, so a nil answer gives Nothing rather than an empty string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/GetVersion", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetVersion() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
        ' Sends no parameters. Because GetVersion has no out parameters, results holds just the
        ' return value at index 0.
        Dim results() As Object = Me.Invoke("GetVersion", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetVersionAsync()
        Me.GetVersionAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetVersionAsync(ByVal userState As Object)
        If (Me.GetVersionOperationCompleted Is Nothing) Then
            Me.GetVersionOperationCompleted = AddressOf Me.OnGetVersionOperationCompleted
        End If
        Me.InvokeAsync("GetVersion", New Object(-1) {}, Me.GetVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVersionOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetVersionCompleted(Me, New GetVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The returned Autorizzazione is nillable, so the synchronous call can return Nothing just as
    ''' the asynchronous Result can.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/GetAutorizzazioni", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAutorizzazioni() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Autorizzazione
        Dim results() As Object = Me.Invoke("GetAutorizzazioni", New Object(-1) {})
        Return CType(results(0),Autorizzazione)
    End Function
    
    Public Overloads Sub GetAutorizzazioniAsync()
        Me.GetAutorizzazioniAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetAutorizzazioniAsync(ByVal userState As Object)
        If (Me.GetAutorizzazioniOperationCompleted Is Nothing) Then
            Me.GetAutorizzazioniOperationCompleted = AddressOf Me.OnGetAutorizzazioniOperationCompleted
        End If
        Me.InvokeAsync("GetAutorizzazioni", New Object(-1) {}, Me.GetAutorizzazioniOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAutorizzazioniOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAutorizzazioniCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetAutorizzazioniCompleted(Me, New GetAutorizzazioniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' In Wrapped style, each parameter name becomes a child element name, here request. Renaming
    ''' the parameter changes the XML that is sent. The response array items are DatiFattura
    ''' elements in the DTO namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/GetFatture", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFatture(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal request As GetFattureRequest) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://zalvovo.it/FatturaPassivaPA/DTO/V1.0")> DatiFattura()
        ' The request object is serialized as it stands, so its Specified flags decide which
        ' filters go out. Passing Nothing sends request as xsi:nil, because the parameter has
        ' IsNullable.
        Dim results() As Object = Me.Invoke("GetFatture", New Object() {request})
        Return CType(results(0),DatiFattura())
    End Function
    
    Public Overloads Sub GetFattureAsync(ByVal request As GetFattureRequest)
        Me.GetFattureAsync(request, Nothing)
    End Sub
    
    ''' <summary>
    ''' A second GetFattureAsync started while the first is still running needs its own userState
    ''' for the handler to tell the two results apart.
    ''' </summary>
    Public Overloads Sub GetFattureAsync(ByVal request As GetFattureRequest, ByVal userState As Object)
        If (Me.GetFattureOperationCompleted Is Nothing) Then
            Me.GetFattureOperationCompleted = AddressOf Me.OnGetFattureOperationCompleted
        End If
        ' The request object is read when the background call serializes it. Leave its filters
        ' unchanged until GetFattureCompleted fires, so that what is sent matches what was set.
        Me.InvokeAsync("GetFatture", New Object() {request}, Me.GetFattureOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetFattureOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetFattureCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetFattureCompleted(Me, New GetFattureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' dataInizio and dataFine are plain Dates, each with an XmlIgnore flag. A flag of False leaves
    ''' its date out, so GetFattureParam(code, start, True, finish, False) sends only the start
    ''' date.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/GetFattureParam", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFattureParam(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal codiceUfficio As String, ByVal dataInizio As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal dataInizioSpecified As Boolean, ByVal dataFine As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal dataFineSpecified As Boolean) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://zalvovo.it/FatturaPassivaPA/DTO/V1.0")> DatiFattura()
        ' The object order must follow the parameter declaration: codiceUfficio, dataInizio, its
        ' flag, dataFine, its flag. Swapping two entries pairs values with the wrong elements or
        ' makes serialization fail on the type.
        Dim results() As Object = Me.Invoke("GetFattureParam", New Object() {codiceUfficio, dataInizio, dataInizioSpecified, dataFine, dataFineSpecified})
        Return CType(results(0),DatiFattura())
    End Function
    
    Public Overloads Sub GetFattureParamAsync(ByVal codiceUfficio As String, ByVal dataInizio As Date, ByVal dataInizioSpecified As Boolean, ByVal dataFine As Date, ByVal dataFineSpecified As Boolean)
        Me.GetFattureParamAsync(codiceUfficio, dataInizio, dataInizioSpecified, dataFine, dataFineSpecified, Nothing)
    End Sub
    
    Public Overloads Sub GetFattureParamAsync(ByVal codiceUfficio As String, ByVal dataInizio As Date, ByVal dataInizioSpecified As Boolean, ByVal dataFine As Date, ByVal dataFineSpecified As Boolean, ByVal userState As Object)
        If (Me.GetFattureParamOperationCompleted Is Nothing) Then
            Me.GetFattureParamOperationCompleted = AddressOf Me.OnGetFattureParamOperationCompleted
        End If
        Me.InvokeAsync("GetFattureParam", New Object() {codiceUfficio, dataInizio, dataInizioSpecified, dataFine, dataFineSpecified}, Me.GetFattureParamOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetFattureParamOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetFattureParamCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetFattureParamCompleted(Me, New GetFattureParamCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends an office code as its own element next to a GetFattureRequest filter. Nothing for
    ''' either one goes out as nil, not left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/GetFattureFilter", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFattureFilter(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal codiceUfficio As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal filtro As GetFattureRequest) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://zalvovo.it/FatturaPassivaPA/DTO/V1.0")> DatiFattura()
        Dim results() As Object = Me.Invoke("GetFattureFilter", New Object() {codiceUfficio, filtro})
        Return CType(results(0),DatiFattura())
    End Function
    
    Public Overloads Sub GetFattureFilterAsync(ByVal codiceUfficio As String, ByVal filtro As GetFattureRequest)
        Me.GetFattureFilterAsync(codiceUfficio, filtro, Nothing)
    End Sub
    
    Public Overloads Sub GetFattureFilterAsync(ByVal codiceUfficio As String, ByVal filtro As GetFattureRequest, ByVal userState As Object)
        If (Me.GetFattureFilterOperationCompleted Is Nothing) Then
            Me.GetFattureFilterOperationCompleted = AddressOf Me.OnGetFattureFilterOperationCompleted
        End If
        Me.InvokeAsync("GetFattureFilter", New Object() {codiceUfficio, filtro}, Me.GetFattureFilterOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetFattureFilterOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetFattureFilterCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetFattureFilterCompleted(Me, New GetFattureFilterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' idSdi is a Long without IsNullable, so it can only be sent or left out. idSdiSpecified True
    ''' sends it; False leaves the element out whatever the number is.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/GetFattura", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFattura(ByVal idSdi As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal idSdiSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Fattura
        ' For example, GetFattura(12345, True) sends an idSdi element holding 12345, while
        ' GetFattura(12345, False) sends the wrapper with no idSdi element at all.
        Dim results() As Object = Me.Invoke("GetFattura", New Object() {idSdi, idSdiSpecified})
        ' The Fattura result is nillable, so this can return Nothing. Check it before reading
        ' DatiFattura or FileFattura.
        Return CType(results(0),Fattura)
    End Function
    
    Public Overloads Sub GetFatturaAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean)
        Me.GetFatturaAsync(idSdi, idSdiSpecified, Nothing)
    End Sub
    
    Public Overloads Sub GetFatturaAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal userState As Object)
        If (Me.GetFatturaOperationCompleted Is Nothing) Then
            Me.GetFatturaOperationCompleted = AddressOf Me.OnGetFatturaOperationCompleted
        End If
        Me.InvokeAsync("GetFattura", New Object() {idSdi, idSdiSpecified}, Me.GetFatturaOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetFatturaOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetFatturaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetFatturaCompleted(Me, New GetFatturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same arguments and Fattura result type as GetFattura. Only the operation name differs, and
    ''' with it the SOAPAction and the wrapper element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/GetFatturaDisinbustata", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFatturaDisinbustata(ByVal idSdi As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal idSdiSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Fattura
        Dim results() As Object = Me.Invoke("GetFatturaDisinbustata", New Object() {idSdi, idSdiSpecified})
        Return CType(results(0),Fattura)
    End Function
    
    Public Overloads Sub GetFatturaDisinbustataAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean)
        Me.GetFatturaDisinbustataAsync(idSdi, idSdiSpecified, Nothing)
    End Sub
    
    Public Overloads Sub GetFatturaDisinbustataAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal userState As Object)
        If (Me.GetFatturaDisinbustataOperationCompleted Is Nothing) Then
            Me.GetFatturaDisinbustataOperationCompleted = AddressOf Me.OnGetFatturaDisinbustataOperationCompleted
        End If
        Me.InvokeAsync("GetFatturaDisinbustata", New Object() {idSdi, idSdiSpecified}, Me.GetFatturaDisinbustataOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetFatturaDisinbustataOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetFatturaDisinbustataCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetFatturaDisinbustataCompleted(Me, New GetFatturaDisinbustataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The return is base64Binary and nillable. The bytes are decoded before they reach the caller,
    ''' and a nil answer returns Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/GetEsito", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetEsito(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal idEsito As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", IsNullable:=true)> Byte()
        ' idEsito is a String with IsNullable, so Nothing is sent as nil rather than left out.
        Dim results() As Object = Me.Invoke("GetEsito", New Object() {idEsito})
        Return CType(results(0),Byte())
    End Function
    
    Public Overloads Sub GetEsitoAsync(ByVal idEsito As String)
        Me.GetEsitoAsync(idEsito, Nothing)
    End Sub
    
    Public Overloads Sub GetEsitoAsync(ByVal idEsito As String, ByVal userState As Object)
        If (Me.GetEsitoOperationCompleted Is Nothing) Then
            Me.GetEsitoOperationCompleted = AddressOf Me.OnGetEsitoOperationCompleted
        End If
        Me.InvokeAsync("GetEsito", New Object() {idEsito}, Me.GetEsitoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetEsitoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetEsitoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetEsitoCompleted(Me, New GetEsitoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Two value parameters each have their own flag: idSdi with idSdiSpecified, and esito with
    ''' esitoSpecified. With esitoSpecified False the esito element is left out, so the chosen enum
    ''' value is never sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/CreaEsitoCommittente", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CreaEsitoCommittente(ByVal idSdi As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal idSdiSpecified As Boolean, ByVal esito As TipoEsitoCommittenteEnum, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal esitoSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal descrizione As String)
        ' The value from Invoke is not used because the operation returns nothing. An error answer
        ' from the service still surfaces as a SoapException thrown by Invoke.
        Me.Invoke("CreaEsitoCommittente", New Object() {idSdi, idSdiSpecified, esito, esitoSpecified, descrizione})
    End Sub
    
    Public Overloads Sub CreaEsitoCommittenteAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal esito As TipoEsitoCommittenteEnum, ByVal esitoSpecified As Boolean, ByVal descrizione As String)
        Me.CreaEsitoCommittenteAsync(idSdi, idSdiSpecified, esito, esitoSpecified, descrizione, Nothing)
    End Sub
    
    Public Overloads Sub CreaEsitoCommittenteAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal esito As TipoEsitoCommittenteEnum, ByVal esitoSpecified As Boolean, ByVal descrizione As String, ByVal userState As Object)
        If (Me.CreaEsitoCommittenteOperationCompleted Is Nothing) Then
            Me.CreaEsitoCommittenteOperationCompleted = AddressOf Me.OnCreaEsitoCommittenteOperationCompleted
        End If
        Me.InvokeAsync("CreaEsitoCommittente", New Object() {idSdi, idSdiSpecified, esito, esitoSpecified, descrizione}, Me.CreaEsitoCommittenteOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreaEsitoCommittenteOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreaEsitoCommittenteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' There is no result to carry, so the handler gets a plain AsyncCompletedEventArgs
            ' built from Error, Cancelled and UserState; Results is never read.
            RaiseEvent CreaEsitoCommittenteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Adds numeroFattura between the idSdi pair and the esito pair. Its place in the declaration
    ''' is its place in the request, so reordering the parameters reorders the elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/CreaEsitoCommittenteSingolaFattura", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CreaEsitoCommittenteSingolaFattura(ByVal idSdi As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal idSdiSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal numeroFattura As String, ByVal esito As TipoEsitoCommittenteEnum, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal esitoSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal descrizione As String)
        ' Six entries in the same order as the parameters. The async overload below builds an
        ' identical array, so both paths send the same message.
        Me.Invoke("CreaEsitoCommittenteSingolaFattura", New Object() {idSdi, idSdiSpecified, numeroFattura, esito, esitoSpecified, descrizione})
    End Sub
    
    Public Overloads Sub CreaEsitoCommittenteSingolaFatturaAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroFattura As String, ByVal esito As TipoEsitoCommittenteEnum, ByVal esitoSpecified As Boolean, ByVal descrizione As String)
        Me.CreaEsitoCommittenteSingolaFatturaAsync(idSdi, idSdiSpecified, numeroFattura, esito, esitoSpecified, descrizione, Nothing)
    End Sub
    
    Public Overloads Sub CreaEsitoCommittenteSingolaFatturaAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroFattura As String, ByVal esito As TipoEsitoCommittenteEnum, ByVal esitoSpecified As Boolean, ByVal descrizione As String, ByVal userState As Object)
        If (Me.CreaEsitoCommittenteSingolaFatturaOperationCompleted Is Nothing) Then
            Me.CreaEsitoCommittenteSingolaFatturaOperationCompleted = AddressOf Me.OnCreaEsitoCommittenteSingolaFatturaOperationCompleted
        End If
        Me.InvokeAsync("CreaEsitoCommittenteSingolaFattura", New Object() {idSdi, idSdiSpecified, numeroFattura, esito, esitoSpecified, descrizione}, Me.CreaEsitoCommittenteSingolaFatturaOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreaEsitoCommittenteSingolaFatturaOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreaEsitoCommittenteSingolaFatturaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreaEsitoCommittenteSingolaFatturaCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Both strings are nillable: Nothing goes out as an xsi:nil element and an empty string as an
    ''' empty element, which the service receives as different input.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/SetProtocollo", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetProtocollo(ByVal idSdi As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal idSdiSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal numeroFattura As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal numeroProtocollo As String)
        Me.Invoke("SetProtocollo", New Object() {idSdi, idSdiSpecified, numeroFattura, numeroProtocollo})
    End Sub
    
    Public Overloads Sub SetProtocolloAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroFattura As String, ByVal numeroProtocollo As String)
        Me.SetProtocolloAsync(idSdi, idSdiSpecified, numeroFattura, numeroProtocollo, Nothing)
    End Sub
    
    Public Overloads Sub SetProtocolloAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroFattura As String, ByVal numeroProtocollo As String, ByVal userState As Object)
        If (Me.SetProtocolloOperationCompleted Is Nothing) Then
            Me.SetProtocolloOperationCompleted = AddressOf Me.OnSetProtocolloOperationCompleted
        End If
        Me.InvokeAsync("SetProtocollo", New Object() {idSdi, idSdiSpecified, numeroFattura, numeroProtocollo}, Me.SetProtocolloOperationCompleted, userState)
    End Sub
    
    Private Sub OnSetProtocolloOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetProtocolloCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent SetProtocolloCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same as SetProtocollo with a sezionale string added at the end. That element comes last
    ''' because the parameter is declared last.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/SetProtocolloSezionale", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetProtocolloSezionale(ByVal idSdi As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal idSdiSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal numeroFattura As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal numeroProtocollo As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal sezionale As String)
        Me.Invoke("SetProtocolloSezionale", New Object() {idSdi, idSdiSpecified, numeroFattura, numeroProtocollo, sezionale})
    End Sub
    
    Public Overloads Sub SetProtocolloSezionaleAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroFattura As String, ByVal numeroProtocollo As String, ByVal sezionale As String)
        Me.SetProtocolloSezionaleAsync(idSdi, idSdiSpecified, numeroFattura, numeroProtocollo, sezionale, Nothing)
    End Sub
    
    Public Overloads Sub SetProtocolloSezionaleAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroFattura As String, ByVal numeroProtocollo As String, ByVal sezionale As String, ByVal userState As Object)
        If (Me.SetProtocolloSezionaleOperationCompleted Is Nothing) Then
            Me.SetProtocolloSezionaleOperationCompleted = AddressOf Me.OnSetProtocolloSezionaleOperationCompleted
        End If
        Me.InvokeAsync("SetProtocolloSezionale", New Object() {idSdi, idSdiSpecified, numeroFattura, numeroProtocollo, sezionale}, Me.SetProtocolloSezionaleOperationCompleted, userState)
    End Sub
    
    Private Sub OnSetProtocolloSezionaleOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetProtocolloSezionaleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent SetProtocolloSezionaleCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' dataProtocollo is a plain Date with its own flag, so the date can be left out but never sent
    ''' as nil. Passing Nothing from VB gives the default Date, which is sent if
    ''' dataProtocolloSpecified is True.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/SetDatiProtocollo", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetDatiProtocollo(ByVal idSdi As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal idSdiSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal numeroFattura As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal numeroProtocollo As String, ByVal dataProtocollo As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal dataProtocolloSpecified As Boolean)
        Me.Invoke("SetDatiProtocollo", New Object() {idSdi, idSdiSpecified, numeroFattura, numeroProtocollo, dataProtocollo, dataProtocolloSpecified})
    End Sub
    
    Public Overloads Sub SetDatiProtocolloAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroFattura As String, ByVal numeroProtocollo As String, ByVal dataProtocollo As Date, ByVal dataProtocolloSpecified As Boolean)
        Me.SetDatiProtocolloAsync(idSdi, idSdiSpecified, numeroFattura, numeroProtocollo, dataProtocollo, dataProtocolloSpecified, Nothing)
    End Sub
    
    Public Overloads Sub SetDatiProtocolloAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroFattura As String, ByVal numeroProtocollo As String, ByVal dataProtocollo As Date, ByVal dataProtocolloSpecified As Boolean, ByVal userState As Object)
        If (Me.SetDatiProtocolloOperationCompleted Is Nothing) Then
            Me.SetDatiProtocolloOperationCompleted = AddressOf Me.OnSetDatiProtocolloOperationCompleted
        End If
        Me.InvokeAsync("SetDatiProtocollo", New Object() {idSdi, idSdiSpecified, numeroFattura, numeroProtocollo, dataProtocollo, dataProtocolloSpecified}, Me.SetDatiProtocolloOperationCompleted, userState)
    End Sub
    
    Private Sub OnSetDatiProtocolloOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetDatiProtocolloCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent SetDatiProtocolloCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike SetDatiProtocollo it takes no numeroFattura. The message carries only the id, the
    ''' protocol number and the optional date.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/SetDatiProtocolloLottoIntero", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetDatiProtocolloLottoIntero(ByVal idSdi As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal idSdiSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal numeroProtocollo As String, ByVal dataProtocollo As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal dataProtocolloSpecified As Boolean)
        Me.Invoke("SetDatiProtocolloLottoIntero", New Object() {idSdi, idSdiSpecified, numeroProtocollo, dataProtocollo, dataProtocolloSpecified})
    End Sub
    
    Public Overloads Sub SetDatiProtocolloLottoInteroAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroProtocollo As String, ByVal dataProtocollo As Date, ByVal dataProtocolloSpecified As Boolean)
        Me.SetDatiProtocolloLottoInteroAsync(idSdi, idSdiSpecified, numeroProtocollo, dataProtocollo, dataProtocolloSpecified, Nothing)
    End Sub
    
    Public Overloads Sub SetDatiProtocolloLottoInteroAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroProtocollo As String, ByVal dataProtocollo As Date, ByVal dataProtocolloSpecified As Boolean, ByVal userState As Object)
        If (Me.SetDatiProtocolloLottoInteroOperationCompleted Is Nothing) Then
            Me.SetDatiProtocolloLottoInteroOperationCompleted = AddressOf Me.OnSetDatiProtocolloLottoInteroOperationCompleted
        End If
        Me.InvokeAsync("SetDatiProtocolloLottoIntero", New Object() {idSdi, idSdiSpecified, numeroProtocollo, dataProtocollo, dataProtocolloSpecified}, Me.SetDatiProtocolloLottoInteroOperationCompleted, userState)
    End Sub
    
    Private Sub OnSetDatiProtocolloLottoInteroOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetDatiProtocolloLottoInteroCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent SetDatiProtocolloLottoInteroCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Mirrors SetDatiProtocollo, with numeroRegistrazione and dataRegistrazione in place of the
    ''' protocol pair. The same flag rule applies to the date.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/SetDatiRegistrazione", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetDatiRegistrazione(ByVal idSdi As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal idSdiSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal numeroFattura As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal numeroRegistrazione As String, ByVal dataRegistrazione As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal dataRegistrazioneSpecified As Boolean)
        Me.Invoke("SetDatiRegistrazione", New Object() {idSdi, idSdiSpecified, numeroFattura, numeroRegistrazione, dataRegistrazione, dataRegistrazioneSpecified})
    End Sub
    
    Public Overloads Sub SetDatiRegistrazioneAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroFattura As String, ByVal numeroRegistrazione As String, ByVal dataRegistrazione As Date, ByVal dataRegistrazioneSpecified As Boolean)
        Me.SetDatiRegistrazioneAsync(idSdi, idSdiSpecified, numeroFattura, numeroRegistrazione, dataRegistrazione, dataRegistrazioneSpecified, Nothing)
    End Sub
    
    Public Overloads Sub SetDatiRegistrazioneAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal numeroFattura As String, ByVal numeroRegistrazione As String, ByVal dataRegistrazione As Date, ByVal dataRegistrazioneSpecified As Boolean, ByVal userState As Object)
        If (Me.SetDatiRegistrazioneOperationCompleted Is Nothing) Then
            Me.SetDatiRegistrazioneOperationCompleted = AddressOf Me.OnSetDatiRegistrazioneOperationCompleted
        End If
        Me.InvokeAsync("SetDatiRegistrazione", New Object() {idSdi, idSdiSpecified, numeroFattura, numeroRegistrazione, dataRegistrazione, dataRegistrazioneSpecified}, Me.SetDatiRegistrazioneOperationCompleted, userState)
    End Sub
    
    Private Sub OnSetDatiRegistrazioneOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetDatiRegistrazioneCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent SetDatiRegistrazioneCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends only the id and its flag. With idSdiSpecified False the request carries no id at all.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalvovo.it/FatturaPassivaPA/V1.0/ResetData", RequestNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", ResponseNamespace:="http://zalvovo.it/FatturaPassivaPA/V1.0", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ResetData(ByVal idSdi As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal idSdiSpecified As Boolean)
        Me.Invoke("ResetData", New Object() {idSdi, idSdiSpecified})
    End Sub
    
    Public Overloads Sub ResetDataAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean)
        Me.ResetDataAsync(idSdi, idSdiSpecified, Nothing)
    End Sub
    
    Public Overloads Sub ResetDataAsync(ByVal idSdi As Long, ByVal idSdiSpecified As Boolean, ByVal userState As Object)
        ' The same lazy callback setup as every other operation. The field belongs to this proxy
        ' instance, so separate FatturaPassivaPA objects never share callbacks or events.
        If (Me.ResetDataOperationCompleted Is Nothing) Then
            Me.ResetDataOperationCompleted = AddressOf Me.OnResetDataOperationCompleted
        End If
        Me.InvokeAsync("ResetData", New Object() {idSdi, idSdiSpecified}, Me.ResetDataOperationCompleted, userState)
    End Sub
    
    Private Sub OnResetDataOperationCompleted(ByVal arg As Object)
        ' With no ResetDataCompleted handler attached, a failed async ResetData ends here, and no
        ' exception ever reaches the caller.
        If (Not (Me.ResetDataCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ResetDataCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
End Class
