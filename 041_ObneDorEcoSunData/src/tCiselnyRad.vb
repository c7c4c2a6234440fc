' Holds one numbering range, with validation, as a persistent record. A range is either a fixed
' MinCislo–MaxCislo pair or a Maska. With a mask, the bounds are computed by
' DataSpolfunEcoSun.DajCislozMasky from a date, or from a period and year. MinCisloPreDoklad and
' MaxCisloPreDoklad pick between the two sources. The constructor attaches tCiselnyRadValidator,
' whose rules check the bounds, the mask and the Nemenit flag, while OnSaving clears the fixed
' bounds whenever a mask is present. The shared Fields object supplies typed criteria operands for
' queries over these properties.
Imports System.ComponentModel
Imports DevExpress
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Administrativny)>
<Aplikacia(eAplikaciaTyp.lite), Aplikacia(eAplikaciaTyp.Uctovnictvo), ZachovatPriCisteniAttribute(eZachovat.nic)>
<NazovTabulkyAttribute("Číselný rad", "Číselné rady")>
<KeyPropertyForImport({"Tpoh", "MinCislo", "MaxCislo"})>
Public Class tCiselnyRad
    Inherits XpoEcoSunRocna
    Implements iMaskaCislo

    Public Shared EditForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Registers a new validator through ValidatorGlobal.PridajValidator and passes the result
        ' to InitValidator, so every rule in tCiselnyRadValidator applies to this instance.
        InitValidator(ValidatorGlobal.PridajValidator(New tCiselnyRadValidator))
    End Sub

    ''' <summary>
    ''' When True, ValidaciaDeletNemenit refuses to delete the record with a critical error.
    ''' </summary>
    <NekopirovatAttribute>
    Public Property Nemenit As Boolean

    <DXDisplayNameAttribute(GetType(tCiselnyRad), "EcoSunDataRes", "Nazov")>
    Public Property Nazov As String


    <DXDisplayNameAttribute(GetType(tCiselnyRad), "EcoSunDataRes", "Tpoh")>
    Public Property Tpoh As eTpoh

    ''' <summary>
    ''' Without a mask the text is the fixed range plus the name, for example MinCislo 1, MaxCislo
    ''' 999 and a null Nazov give "1 - 999 ()". With a mask it is the mask followed by the name in
    ''' parentheses.
    ''' </summary>
    <PersistentAlias("iif(isnull(Maska),Concat(ToStr(MinCislo),' - ',ToStr(MaxCislo),' (',iif(isnull(Nazov),'',Nazov),')'),Concat(Maska,' (',iif(isnull(Nazov),'',Nazov),')'))")>
    <DXDisplayNameAttribute(GetType(tCiselnyRad), "EcoSunDataRes", "MinMax")>
    <ShowInGridAttribute(InGrid.Allways)>
    Public ReadOnly Property OdDo() As String
        Get
            ' Evaluates the same alias expression on this object, so the displayed text matches
            ' what queries over OdDo compute.
            Return CStr(EvaluateAlias("OdDo"))
        End Get
    End Property


    ''' <summary>
    ''' The stored lower bound is used only while Maska is empty, because OnSaving resets it to 0
    ''' once a mask exists.
    ''' </summary>
    Public Property MinCislo As Long Implements iMaskaCislo.MinCislo

    <FilterLookup>
    <DXDisplayNameAttribute(GetType(tCiselnyRad), "EcoSunDataRes", "MaxCislo")>
    Public Property MaxCislo As Long


    ' Maska číslovania
    Public Property Maska As String Implements iMaskaCislo.Maska

    <DXDisplayNameAttribute(GetType(tCiselnyRad), "EcoSunDataRes", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Public Function MinCisloPodlaMasky(datum As DateTime) As Long Implements iMaskaCislo.MinCisloPodlaMasky
        ' True asks for the lower bound of the mask at the given date. The -1 fills the slot that
        ' DajDalsieCislo in tDruhUctDokladu uses for an explicit sequence number.
        Return DataSpolfunEcoSun.DajCislozMasky(Maska, datum, True, -1)
    End Function

    Public Function MaxCisloPodlaMasky(datum As DateTime) As Long Implements iMaskaCislo.MaxCisloPodlaMasky
        ' False asks for the upper bound of the mask at the given date.
        Return DataSpolfunEcoSun.DajCislozMasky(Maska, datum, False, -1)
    End Function

    ''' <summary>
    ''' Chooses the source of the lower bound: with no mask, MinCislo 1 returns 1. With a mask, the
    ''' bound is derived from the document date.
    ''' </summary>
    Public Function MinCisloPreDoklad(datum As DateTime) As Long
        If Maska.IsEmpty Then
            Return MinCislo
        Else
            Return MinCisloPodlaMasky(datum)
        End If
    End Function

    ''' <summary>
    ''' Same choice as MinCisloPreDoklad, for the upper bound.
    ''' </summary>
    Public Function MaxCisloPreDoklad(datum As DateTime) As Long
        If Maska.IsEmpty Then
            Return MaxCislo
        Else
            Return MaxCisloPodlaMasky(datum)
        End If
    End Function


    ''' <summary>
    ''' The base save logic runs first. When AplikacnaLogikaVypnuta is set, the range is stored
    ''' exactly as entered.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        If AplikacnaLogikaVypnuta Then Exit Sub

        ' A mask makes the fixed bounds irrelevant, so they are stored as 0 and cannot be mistaken
        ' for the active range.
        If Not Maska.IsEmpty Then
            MinCislo = 0
            MaxCislo = 0
        End If
    End Sub


    ''' <summary>
    ''' Overload that derives the mask bound from a period and year instead of a full date.
    ''' </summary>
    Public Function MinCisloPodlaMasky(obdobie As Integer, rok As Integer) As Long Implements iMaskaCislo.MinCisloPodlaMasky
        Return DataSpolfunEcoSun.DajCislozMasky(Maska, obdobie, rok, True, -1)
    End Function

    Public Function MaxCisloPodlaMasky(obdobie As Integer, rok As Integer) As Long Implements iMaskaCislo.MaxCisloPodlaMasky
        Return DataSpolfunEcoSun.DajCislozMasky(Maska, obdobie, rok, False, -1)
    End Function

    ''' <summary>
    ''' Created on first access and then reused for every later call. Shadows hides the base class's
    ''' Fields.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then

                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass


    ''' <summary>
    ''' Each operand is built with GetNestedName, so the same class yields plain property names at
    ''' the top level and prefixed paths when reached through a parent's FieldsClass.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XpoEcoSunUctovnyRok.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns the nested tDruhUctDokladu field set, so criteria can walk from a range into the
        ''' properties of that type.
        ''' </summary>
        Public ReadOnly Property DruhUctovnehoDokladu() As tDruhUctDokladu.FieldsClass
            Get
                Return New tDruhUctDokladu.FieldsClass(GetNestedName("DruhUctovnehoDokladu"))
            End Get
        End Property


#Region "Value Fields"


        Public ReadOnly Property MinCislo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("MinCislo"))
            End Get
        End Property

        Public ReadOnly Property MaxCislo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("MaxCislo"))
            End Get
        End Property


        Public ReadOnly Property AktCislo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("AktCislo"))
            End Get
        End Property


        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property


#End Region

        Public ReadOnly Property OdDo As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("OdDo"))
            End Get
        End Property
    End Class

End Class

''' <summary>
''' Registers the rules in a fixed order: accounting year, lower bound, upper bound, mask, then the
''' deletion guard.
''' </summary>
Public Class tCiselnyRadValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaUctovnyRok, Me)
        PridajPravidlo(New ValidaciaMinCislo, Me)
        PridajPravidlo(New ValidaciaMaxCislo, Me)
        PridajPravidlo(New ValidaciaMaska, Me)
        PridajPravidlo(New ValidaciaDeletNemenit, Me)

    End Sub

    Public Class ValidaciaDeletNemenit
        Inherits ValidaciaDelete

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            NastavDefaultChybu()

            ' The cast expects a tCiselnyRad. Any record whose Nemenit flag is False passes.
            Dim obj = DirectCast(BussinessObjekt, tCiselnyRad)
            If Not obj.Nemenit Then
                Return True
            Else
                Sprava = "Tento záznam je prednastavený, nie je možné ho vymazať"
                TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

        End Function

    End Class

    Public Class ValidaciaMinCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "MinCislo"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj = DirectCast(BussinessObjekt, tCiselnyRad)
            ' Unchanged objects pass without checks, so records that are not being edited are not
            ' re-validated.
            If Not obj.MaZmeny Then Return True

            ' Rejects 0 and negative values, which are also what OnSaving writes when a mask is
            ' set.
            If obj.MinCislo < 1 Then
                Me.Sprava = My.Resources.Číslo_nesmie_byť_menšie_ako_1
                Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaMaxCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "MaxCislo"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj = DirectCast(BussinessObjekt, tCiselnyRad)
            If Not obj.MaZmeny Then Return True

            If obj.MaxCislo < 1 Then
                Me.Sprava = My.Resources.Číslo_nesmie_byť_menšie_ako_1
                Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' Requires a strictly increasing range: MinCislo 100 with MaxCislo 100 fails, while 1
            ' with 100 passes.
            If obj.MinCislo >= obj.MaxCislo Then
                Me.Sprava = My.Resources.Koncové_číslo_radu_musí_byť_vä
                Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If


            Return True
        End Function

    End Class

    Public Class ValidaciaMaska
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Maska"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim obj = DirectCast(BussinessObjekt, tCiselnyRad)
            If Not obj.MaZmeny Then Return True
            ' An empty mask means the fixed range is in use, so there is nothing to check here.
            If String.IsNullOrEmpty(obj.Maska) Then Return True

            ' MaskaJeValidna rejects masks whose sequence digits are split, which is what the
            ' message states.
            If Not DataSpolfunEcoSun.MaskaJeValidna(obj.Maska) Then
                Me.Sprava = "Poradové čísla nesmú byť oddelené"
                Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' A lower bound of 0 for the current date is treated as a mask that DajCislozMasky
            ' cannot evaluate.
            If obj.MinCisloPodlaMasky(Now) = 0 Then
                Me.Sprava = "Neplatná maska číslovania"
                Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True

        End Function

    End Class

    Public Class ValidaciaUctovnyRok
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "UctovnyRok!"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj = DirectCast(BussinessObjekt, tCiselnyRad)
            If Not obj.MaZmeny Then Return True

            Return True
        End Function

    End Class

End Class
