Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EswWebService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3190.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dk.obnedor.sk/EswMonitor")>  _
    Partial Public Class sRegistraciaX
        Inherits Object
        
        Private lIcoField As String
        
        Public Property lIco() As String
            Get
                Return Me.lIcoField
            End Get
            Set
                Me.lIcoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3190.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dk.obnedor.sk/EswMonitor")>  _
    Partial Public Class sKlucOdpoved
        Inherits Object
        
        Private kolkoDniField As Integer
        
        Private akyKlucField As Integer
        
        Private odpovedKlucaField As String
        
        Private datumField As Date
        
        Private problemField As Integer
        
        Private popisProblemuField As String
        
        Private prihlasenyKtoField As String
        
        Private organizaciaInfoField As String
        
        Private idKlucaField As String
        
        Private povolenyField As Integer
        
        Private typOvereniaField As Integer
        
        Private jeVybavenaZiadostField As Boolean
        
        Public Property KolkoDni() As Integer
            Get
                Return Me.kolkoDniField
            End Get
            Set
                Me.kolkoDniField = value
            End Set
        End Property
        
        Public Property AkyKluc() As Integer
            Get
                Return Me.akyKlucField
            End Get
            Set
                Me.akyKlucField = value
            End Set
        End Property
        
        Public Property OdpovedKluca() As String
            Get
                Return Me.odpovedKlucaField
            End Get
            Set
                Me.odpovedKlucaField = value
            End Set
        End Property
        
        Public Property Datum() As Date
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
        
        Public Property Problem() As Integer
            Get
                Return Me.problemField
            End Get
            Set
                Me.problemField = value
            End Set
        End Property
        
        Public Property PopisProblemu() As String
            Get
                Return Me.popisProblemuField
            End Get
            Set
                Me.popisProblemuField = value
            End Set
        End Property
        
        Public Property PrihlasenyKto() As String
            Get
                Return Me.prihlasenyKtoField
            End Get
            Set
                Me.prihlasenyKtoField = value
            End Set
        End Property
        
        Public Property OrganizaciaInfo() As String
            Get
                Return Me.organizaciaInfoField
            End Get
            Set
                Me.organizaciaInfoField = value
            End Set
        End Property
        
        Public Property IdKluca() As String
            Get
                Return Me.idKlucaField
            End Get
            Set
                Me.idKlucaField = value
            End Set
        End Property
        
        Public Property Povoleny() As Integer
            Get
                Return Me.povolenyField
            End Get
            Set
                Me.povolenyField = value
            End Set
        End Property
        
        Public Property TypOverenia() As Integer
            Get
                Return Me.typOvereniaField
            End Get
            Set
                Me.typOvereniaField = value
            End Set
        End Property
        
        Public Property jeVybavenaZiadost() As Boolean
            Get
                Return Me.jeVybavenaZiadostField
            End Get
            Set
                Me.jeVybavenaZiadostField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3190.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dk.obnedor.sk/EswMonitor")>  _
    Partial Public Class sKlucX
        Inherits Object
        
        Private kolkoDniField As Integer
        
        Private akyKlucField As Integer
        
        Private licStringField As String
        
        Private datumField As Date
        
        Private idZiadostiField As String
        
        Private oidZiadostiField As String
        
        Private icoPreKohoField As String
        
        Private nazovPreKohoField As String
        
        Private hesloKohoField As String
        
        Private menoKohoField As String
        
        Public Property KolkoDni() As Integer
            Get
                Return Me.kolkoDniField
            End Get
            Set
                Me.kolkoDniField = value
            End Set
        End Property
        
        Public Property AkyKluc() As Integer
            Get
                Return Me.akyKlucField
            End Get
            Set
                Me.akyKlucField = value
            End Set
        End Property
        
        Public Property LicString() As String
            Get
                Return Me.licStringField
            End Get
            Set
                Me.licStringField = value
            End Set
        End Property
        
        Public Property Datum() As Date
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
        
        Public Property IdZiadosti() As String
            Get
                Return Me.idZiadostiField
            End Get
            Set
                Me.idZiadostiField = value
            End Set
        End Property
        
        Public Property OidZiadosti() As String
            Get
                Return Me.oidZiadostiField
            End Get
            Set
                Me.oidZiadostiField = value
            End Set
        End Property
        
        Public Property IcoPreKoho() As String
            Get
                Return Me.icoPreKohoField
            End Get
            Set
                Me.icoPreKohoField = value
            End Set
        End Property
        
        Public Property NazovPreKoho() As String
            Get
                Return Me.nazovPreKohoField
            End Get
            Set
                Me.nazovPreKohoField = value
            End Set
        End Property
        
        Public Property HesloKoho() As String
            Get
                Return Me.hesloKohoField
            End Get
            Set
                Me.hesloKohoField = value
            End Set
        End Property
        
        Public Property MenoKoho() As String
            Get
                Return Me.menoKohoField
            End Get
            Set
                Me.menoKohoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3190.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dk.obnedor.sk/EswMonitor")>  _
    Partial Public Class sLicencieOdpoved
        Inherits Object
        
        Private oidZiadostiField As String
        
        Private idZiadostiField As String
        
        Private problemField As Integer
        
        Private popisProblemuField As String
        
        Private aktivacnyKlucField As String
        
        Private mamKlucField As Boolean
        
        Private popisInfoField As String
        
        Private odpovedField As String
        
        Public Property OidZiadosti() As String
            Get
                Return Me.oidZiadostiField
            End Get
            Set
                Me.oidZiadostiField = value
            End Set
        End Property
        
        Public Property IdZiadosti() As String
            Get
                Return Me.idZiadostiField
            End Get
            Set
                Me.idZiadostiField = value
            End Set
        End Property
        
        Public Property Problem() As Integer
            Get
                Return Me.problemField
            End Get
            Set
                Me.problemField = value
            End Set
        End Property
        
        Public Property PopisProblemu() As String
            Get
                Return Me.popisProblemuField
            End Get
            Set
                Me.popisProblemuField = value
            End Set
        End Property
        
        Public Property AktivacnyKluc() As String
            Get
                Return Me.aktivacnyKlucField
            End Get
            Set
                Me.aktivacnyKlucField = value
            End Set
        End Property
        
        Public Property mamKluc() As Boolean
            Get
                Return Me.mamKlucField
            End Get
            Set
                Me.mamKlucField = value
            End Set
        End Property
        
        Public Property PopisInfo() As String
            Get
                Return Me.popisInfoField
            End Get
            Set
                Me.popisInfoField = value
            End Set
        End Property
        
        Public Property odpoved() As String
            Get
                Return Me.odpovedField
            End Get
            Set
                Me.odpovedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3190.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dk.obnedor.sk/EswMonitor")>  _
    Partial Public Class sLicencieX
        Inherits Object
        
        Private licenciaField As String
        
        Private lIcoField As String
        
        Private lteleField As String
        
        Private lMailField As String
        
        Private ldovodField As String
        
        Private oidZiadostiField As String
        
        Private idZiadostiField As String
        
        Public Property licencia() As String
            Get
                Return Me.licenciaField
            End Get
            Set
                Me.licenciaField = value
            End Set
        End Property
        
        Public Property lIco() As String
            Get
                Return Me.lIcoField
            End Get
            Set
                Me.lIcoField = value
            End Set
        End Property
        
        Public Property ltele() As String
            Get
                Return Me.lteleField
            End Get
            Set
                Me.lteleField = value
            End Set
        End Property
        
        Public Property lMail() As String
            Get
                Return Me.lMailField
            End Get
            Set
                Me.lMailField = value
            End Set
        End Property
        
        Public Property ldovod() As String
            Get
                Return Me.ldovodField
            End Get
            Set
                Me.ldovodField = value
            End Set
        End Property
        
        Public Property OidZiadosti() As String
            Get
                Return Me.oidZiadostiField
            End Get
            Set
                Me.oidZiadostiField = value
            End Set
        End Property
        
        Public Property IdZiadosti() As String
            Get
                Return Me.idZiadostiField
            End Get
            Set
                Me.idZiadostiField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3190.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dk.obnedor.sk/EswMonitor")>  _
    Partial Public Class sRegistraciaOdpoved
        Inherits Object
        
        Private lIDField As String
        
        Private lNazovField As String
        
        Private lMamFirmuField As Boolean
        
        Private problemField As Integer
        
        Private popisProblemuField As String
        
        Private odpovedField As String
        
        Public Property lID() As String
            Get
                Return Me.lIDField
            End Get
            Set
                Me.lIDField = value
            End Set
        End Property
        
        Public Property lNazov() As String
            Get
                Return Me.lNazovField
            End Get
            Set
                Me.lNazovField = value
            End Set
        End Property
        
        Public Property lMamFirmu() As Boolean
            Get
                Return Me.lMamFirmuField
            End Get
            Set
                Me.lMamFirmuField = value
            End Set
        End Property
        
        Public Property Problem() As Integer
            Get
                Return Me.problemField
            End Get
            Set
                Me.problemField = value
            End Set
        End Property
        
        Public Property PopisProblemu() As String
            Get
                Return Me.popisProblemuField
            End Get
            Set
                Me.popisProblemuField = value
            End Set
        End Property
        
        Public Property odpoved() As String
            Get
                Return Me.odpovedField
            End Get
            Set
                Me.odpovedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class ZistiRegistraciuNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As sRegistraciaOdpoved
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),sRegistraciaOdpoved)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class ZistiRegistraciuCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class VyziadajLicenciuNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As sLicencieOdpoved
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),sLicencieOdpoved)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class VyziadajLicenciuCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class ZapisLicenciuNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As sLicencieOdpoved
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),sLicencieOdpoved)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class ZapisLicenciuCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class GetLicencnyKlucOverCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As sKlucOdpoved
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),sKlucOdpoved)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class GetLicencnyKlucXDniCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As sKlucOdpoved
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),sKlucOdpoved)
            End Get
        End Property
    End Class
    
End Namespace
