' Declares the callback delegates and typed completion arguments for the event-based asynchronous
' operations of a SOAP client, plus the enums that XmlSerializer maps to the service's DTO
' namespace. Operations with no return value use the plain AsyncCompletedEventArgs, so their
' handlers see only Error, Cancelled and UserState. Those that return data get an args class whose
' Result rethrows any stored failure and then casts the first element of a results array. The
' constructors are Friend, so only code in this assembly can build these args.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Unlike the handlers that take the base AsyncCompletedEventArgs, this one receives a typed args
''' class whose Result carries the returned value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub ContattoCompletedEventHandler(ByVal sender As Object, ByVal e As ContattoCompletedEventArgs)

''' <summary>
''' Plain AsyncCompletedEventArgs: a handler can only learn whether the call failed or was
''' cancelled, and which userState it belonged to.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub CreaEsitoCommittenteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub CreaEsitoCommittenteSingolaFatturaCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub GetAutorizzazioniCompletedEventHandler(ByVal sender As Object, ByVal e As GetAutorizzazioniCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub GetEsitoCompletedEventHandler(ByVal sender As Object, ByVal e As GetEsitoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub GetFatturaCompletedEventHandler(ByVal sender As Object, ByVal e As GetFatturaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub GetFatturaDisinbustataCompletedEventHandler(ByVal sender As Object, ByVal e As GetFatturaDisinbustataCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub GetFattureCompletedEventHandler(ByVal sender As Object, ByVal e As GetFattureCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub GetFattureParamCompletedEventHandler(ByVal sender As Object, ByVal e As GetFattureParamCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub GetFattureFilterCompletedEventHandler(ByVal sender As Object, ByVal e As GetFattureFilterCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub GetVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetVersionCompletedEventArgs)

''' <summary>
''' Same base-args pattern as the other no-result operations, so check e.Error before assuming the
''' operation succeeded.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub ResetDataCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub SetDatiProtocolloCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub SetDatiProtocolloLottoInteroCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub SetDatiRegistrazioneCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub SetProtocolloCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Delegate Sub SetProtocolloSezionaleCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Partial Class GetFattureParamCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result reads only index 0, and any further elements are ignored. If the array is Nothing or
    ''' empty, reading Result throws NullReferenceException or IndexOutOfRangeException after the
    ''' error check passes.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The base constructor stores the exception, cancellation flag and caller state. The array
    ''' reference is kept as given, so later changes to that array show through Result.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DatiFattura()
        Get
            ' If Error is set this throws a TargetInvocationException wrapping it, and if
            ' Cancelled is true it throws InvalidOperationException. Handlers should test e.Error
            ' and e.Cancelled first, or catch around Result.
            Me.RaiseExceptionIfNecessary
            ' CType to an array type is a checked reference cast, so Nothing passes through as
            ' Nothing and a value of another type raises InvalidCastException.
            Return CType(Me.results(0),DatiFattura())
        End Get
    End Property
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Partial Class GetFattureFilterCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DatiFattura()
        Get
            Me.RaiseExceptionIfNecessary
            ' Same unwrapping as GetFattureParamCompletedEventArgs: the error check first, then a
            ' cast of element 0 to the DatiFattura array.
            Return CType(Me.results(0),DatiFattura())
        End Get
    End Property
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Partial Class GetFatturaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Fattura
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns a single Fattura rather than an array, and Nothing in element 0 comes back
            ' as Nothing.
            Return CType(Me.results(0),Fattura)
        End Get
    End Property
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Partial Class GetFatturaDisinbustataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Fattura
        Get
            Me.RaiseExceptionIfNecessary
            ' Identical unwrapping to GetFatturaCompletedEventArgs, with the same Fattura result
            ' type.
            Return CType(Me.results(0),Fattura)
        End Get
    End Property
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
Public Partial Class GetEsitoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Byte()
        Get
            Me.RaiseExceptionIfNecessary
            ' Hands back the raw byte array without decoding, so callers must interpret the
            ' content themselves.
            Return CType(Me.results(0),Byte())
        End Get
    End Property
End Class

''' <summary>
''' XmlSerializer writes the member name as text, so renaming a member changes the XML and breaks
''' round-tripping. Reordering changes only the underlying integers, which here run 0 to 3 in
''' declared order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://2csolution.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Enum CanaleSdiEnum
    
    ''' <summary>
    ''' As the first member, PEC has value 0, so an unassigned CanaleSdiEnum field reads as PEC.
    ''' </summary>
    PEC
    
    SPCoop
    
    SdIFtp
    
    SdiCoop
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://2csolution.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Enum StatoArchiviazioneEnum
    
    ''' <summary>
    ''' DaConservare is 0 and Conservata is 3. Comparing with less-than follows declaration order
    ''' only as long as that order is kept.
    ''' </summary>
    DaConservare
    
    VersataPdV
    
    VersataRdV
    
    Conservata
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://2csolution.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Enum TipoEsitoFatturaEnum
    
    ''' <summary>
    ''' Here NotificaEsitoCommittenteRifiuto is 1. In TipoEsitoCommittenteEnum,
    ''' EsitoCommittenteRifiuto is 0, so map between the two enums by meaning, never by integer
    ''' cast.
    ''' </summary>
    NotificaEsitoCommittenteAccettazione
    
    NotificaEsitoCommittenteRifiuto
    
    ScartoEsitoCommittente
    
    NotificaDecorrenzaTermini
    
    MetadatiInvioFattura
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://2csolution.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Enum StatoEsitiEnum
    
    ''' <summary>
    ''' Sconosciuto is 0, so a default-initialized StatoEsitiEnum, or one the serializer never set,
    ''' reads as Sconosciuto.
    ''' </summary>
    Sconosciuto
    
    InAttesaEsito
    
    EsitoAccettazione
    
    EsitoRifiuto
    
    EsitoScartato
    
    DecorrenzaTermini
    
    ''' <summary>
    ''' LottoFatture is 6 and the last member. Adding members after it keeps the existing integer
    ''' values stable.
    ''' </summary>
    LottoFatture
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://2csolution.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Enum StatoRegistrazioneEnum
    
    ''' <summary>
    ''' NonSpecificato is 0, so it is what a fresh field holds before any value is assigned or
    ''' deserialized.
    ''' </summary>
    NonSpecificato
    
    Registrato
    
    DaRegistrare
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://2csolution.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Enum StatoProtocolloEnum
    
    ''' <summary>
    ''' The same 0, 1, 2 layout as StatoRegistrazioneEnum: NonSpecificato, then Protocollato, then
    ''' DaProtocollare.
    ''' </summary>
    NonSpecificato
    
    Protocollato
    
    DaProtocollare
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://2csolution.it/FatturaPassivaPA/DTO/V1.0")>  _
Public Enum TipoEsitoCommittenteEnum
    
    ''' <summary>
    ''' Rifiuto is declared first here, so it is 0, and Accettazione is 1. A default value therefore
    ''' means rejection, which is the reverse of the order in TipoEsitoFatturaEnum.
    ''' </summary>
    EsitoCommittenteRifiuto
    
    EsitoCommittenteAccettazione
End Enum
