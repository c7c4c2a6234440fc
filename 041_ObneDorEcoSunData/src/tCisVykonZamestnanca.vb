' Defines the employee-performance code list record, keyed by an integer code with a text
' description, together with its validator. The constructor registers
' tCisVykonZamestnancaValidator through ValidatorGlobal and attaches the returned instance with
' InitValidator. The single rule fills a new record's code with the next number after the stored
' maximum. On validation it rejects duplicate codes and codes below 1.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data.Validacia.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<NazovTabulky("Číselník výkonu zamestnanca", "Číselník výkonov zamestnancov")>
<Aplikacia(eAplikaciaTyp.Pamiatka)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Default)>
Public Class tCisVykonZamestnanca
    Inherits XpoEcoSun

#Region "Definícia objektu a jeho vlastností"

    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim oValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tCisVykonZamestnancaValidator)
        MyBase.InitValidator(oValidator)
    End Sub

    ''' <summary>
    ''' The numeric code starts at 0, which fails validation, so new records rely on
    ''' NastavDefaultHodnotu to receive a usable value.
    ''' </summary>
    Private _kodVykonu As Integer

    <ShowInGrid()>
    <DXDisplayName(GetType(tCisVykonZamestnanca), "EcoSunDataRes", "KodVykonu", "Kód výkonu")>
    Public Property KodVykonu As Integer
        Get
            Return _kodVykonu
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("KodVykonu", _kodVykonu, value)
        End Set
    End Property

    Private _popisVykonu As String

    <ShowInGrid()>
    <DXDisplayName(GetType(tCisVykonZamestnanca), "EcoSunDataRes", "PopisVykonu", "Popis výkonu")>
    Public Property PopisVykonu As String
        Get
            Return _popisVykonu
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisVykonu", _popisVykonu, value)
        End Set
    End Property

    ''' <summary>
    ''' Vráti obsah pre logovanie
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return PopisVykonu
        End Get
    End Property
#End Region


End Class

Public Class tCisVykonZamestnancaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        MyBase.PridajPravidlo(New ValidaciaKodVýkonu, Me)
    End Sub

#Region "Definícia validácií"

    Public Class ValidaciaKodVýkonu
        Inherits ValidacnePravidlo

        Public Sub New()
            ' The property name is given as a literal because this class defines no FieldsClass.
            Me.PropertyName = "KodVykonu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kód výkonu musí byť zadaný!"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If Not BussinessObjekt Is Nothing Then
                Dim oVykon As tCisVykonZamestnanca = BussinessObjekt
                Using oUow As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    ' Max over KodVykonu is evaluated through a separate unit of work on the same
                    ' application data. With codes 1, 3 and 7 stored, the result is 7 and the new
                    ' record gets 8. With none stored, Evaluate yields Nothing, which converts to
                    ' 0 and gives 1.
                    Dim nOrder As Integer = oUow.Evaluate(Of tCisVykonZamestnanca)(CriteriaOperator.Parse(String.Format("Max({0})", "KodVykonu")), Nothing)
                    oVykon.KodVykonu = nOrder + 1
                End Using
                oVykon = Nothing
            End If
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim oVykon As tCisVykonZamestnanca = BussinessObjekt
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oVykon As tCisVykonZamestnanca = BussinessObjekt
            ' Searches the record's own session for another object with the same code; the Oid <>
            ' ? condition excludes the record itself, so saving it again unchanged does not count
            ' as a duplicate.
            Dim oVykon2 As tCisVykonZamestnanca = oVykon.Session.FindObject(Of tCisVykonZamestnanca)(CriteriaOperator.Parse(String.Format("{0}=? and {1}<>?", "KodVykonu", "Oid"), oVykon.KodVykonu, oVykon.Oid))
            If Not oVykon2 Is Nothing Then
                ' A duplicate keeps the Critical severity set by NastavDefaultChybu and only
                ' replaces the message.
                Sprava = "Duplicitný kód"
                Return False
            Else
                ' A code of 0 or less fails with the default must-be-entered message and Critical
                ' severity.
                If oVykon.KodVykonu < 1 Then Return False
                If oVykon.KodVykonu < 1 Then
                    TypChyby = ErrorType.Warning
                    Sprava = "Kód nemôže byť menší ako 1!"
                    Return False
                Else
                    Return True
                End If
            End If
        End Function

    End Class


#End Region

End Class
