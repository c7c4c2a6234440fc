Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

''' <summary>
''' Validator for tZariadenie that registers the field rules plus the delete and decommission
''' checks. The rules read settings through Validator.oAplikaciaData, which the constructor fills.
''' </summary>
Public Class tZariadenieValidator
    Inherits ValidatorBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        '************************************************************************************
        'Name:	        tZariadenieValidator.New()
        'Popis:         Inicializacia triedy tZariadenieValidator.
        '   
        'Vstupy:      	lAplikaciaData As AplikaciaData:     FObneDor master data (globalne nastavenia).
        '   
        'Vystupy: 	    nie su 
        'Modifikacie : 	nie su
        '************************************************************************************
        MyBase.New()
        ' Rules below reach this through Validator.oAplikaciaData, so passing Nothing makes them
        ' throw as soon as they read a setting.
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaNazov, Me)
        PridajPravidlo(New ValidaciaPopis, Me)
        PridajPravidlo(New ValidaciaOrganizacia, Me)
        PridajPravidlo(New ValidaciaZodpovedny, Me)
        PridajPravidlo(New ValidaciaDatumZaradenia, Me)
        PridajPravidlo(New ValidaciaDatumVyroby, Me)
        PridajPravidlo(New ValidaciaEvidencneCislo, Me)
        PridajPravidlo(New ValidaciaSerioveCislo, Me)
        PridajPravidlo(New ValidaciaDeleteZariadenie, Me)
        PridajPravidlo(New ValidaciaVyradenieZariadenia, Me)
    End Sub

    ''' <summary>
    ''' Presets defaults on a new record before the base handling. Vykon is set only when a current
    ''' one exists, Technik always, and DatumZaradenia only for VTZ types.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        'Na zobrazenie
        With DirectCast(BussinessObjekt, tZariadenie)
            If .oAplikaciaData.AktualnyVykon IsNot Nothing Then .Vykon = .oAplikaciaData.AktualnyVykon
            ' The user is fetched from the record's own session, since XPO rejects references to
            ' objects loaded in a different session.
            .Technik = .oAplikaciaData.AktualnyUzivatelFromUnit(.Session)
            ' Now includes the time of day, not just the date.
            If JeVtzZariadenie(BussinessObjekt, False) Then .DatumZaradenia = Now
        End With
        NovyZaznam = MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Tells whether the object is one of the VTZ types. With lPreDatum True, only the three types
    ''' that need a production date count; with False, the full list of ten counts. Nothing matches
    ''' no type, so it returns False.
    ''' </summary>
    Public Shared Function JeVtzZariadenie(ByVal Zariadenie As Object, ByVal lPreDatum As Boolean) As Boolean
        If lPreDatum Then
            If TypeOf Zariadenie Is tVtzPoziarnyUzaver Or
                TypeOf Zariadenie Is tVtzZariadenieHydrant Or
                TypeOf Zariadenie Is tVtzZariadeniePHP Then Return True
        Else
            If TypeOf Zariadenie Is tVtzZariadenieDraha Or
                        TypeOf Zariadenie Is tVtzPoziarnyUzaver Or
                        TypeOf Zariadenie Is tVtzZariadenieElektricke Or
                        TypeOf Zariadenie Is tVtzZariadenieHydrant Or
                        TypeOf Zariadenie Is tVtzZariadenieNezaradene Or
                        TypeOf Zariadenie Is tVtzZariadeniePHP Or
                        TypeOf Zariadenie Is tVtzZariadeniePlynove Or
                        TypeOf Zariadenie Is tVtzZariadenieTlakove Or
                        TypeOf Zariadenie Is tVtzZariadenieZdvihacie Or
                        TypeOf Zariadenie Is tVtzZariadenieKalibracia Then Return True
        End If
        Return False
    End Function

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            '************************************************************************************
            'Name:	        ValidaciaNazov.New()
            'Popis:         Inicializacia triedy ValidaciaNazov.
            '   
            'Vstupy:      	nie su 
            '   
            'Vystupy: 	  
            'Modifikacie : 	nie su
            '************************************************************************************
            MyBase.New()
            PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            '************************************************************************************
            'Name:	        ValidaciaNazov.NastavDefaultChybu()
            'Popis:         Nastavenie navratoveho kodu v pripade nezadaneho nazvu.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            Sprava = My.Resources.Resources.Názov_musí_byť_zadaný
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            '************************************************************************************
            'Name:	        ValidaciaNazov.Validacia()
            'Popis:         Validacia zadaneho nazvuzariadenia.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            NastavDefaultChybu()

            ' NastavDefaultChybu has just reset the message and Critical severity, so a False
            ' return carries them. Only the success branch clears the severity, and the other
            ' rules follow the same pattern.
            With DirectCast(BussinessObjekt, tZariadenie)
                ' The name may stay empty only for PHP and Hydrant; any other kind fails on a null
                ' or empty Nazov.
                If String.IsNullOrEmpty(.Nazov) AndAlso
                   .DruhVtz <> EnumDruhVTZ.PHP AndAlso
                   .DruhVtz <> EnumDruhVTZ.Hydrant Then
                    Return False
                Else
                    TypChyby = ErrorType.None
                    Return True
                End If
            End With

        End Function
    End Class

    Public Class ValidaciaPopis
        Inherits ValidacnePravidlo

        Public Sub New()
            '************************************************************************************
            'Name:	        ValidaciaPopis.New()
            'Popis:         Inicializacia triedy ValidaciaPopis.
            '   
            'Vstupy:      	nie su 
            '   
            'Vystupy: 	  
            'Modifikacie : 	nie su
            '************************************************************************************
            MyBase.New()
            PropertyName = "Popis"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            '************************************************************************************
            'Name:	        ValidaciaPopis.NastavDefaultChybu()
            'Popis:         Nastavenie navratoveho kodu v pripade nezadaneho popisu.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            Sprava = My.Resources.Resources.Pro_tZariadenieValidator_PopisZariadeniaMozeObsahovatMaximalne255Znakov
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            '************************************************************************************
            'Name:	        ValidaciaPopis.Validacia()
            'Popis:         Validacia zadaneho popisu zariadenia.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tZariadenie)
                ' Null or empty passes. The limit is exclusive: 255 characters pass and 256 fail.
                If Not String.IsNullOrEmpty(.Popis) AndAlso .Popis.Length > 255 Then
                    Return False
                Else
                    TypChyby = ErrorType.None
                    Return True
                End If
            End With

        End Function
    End Class

    ''' <summary>
    ''' Commit rule that blocks the decommission status while any inspection is unfinished. It
    ''' applies only when the global setting VtzNevyradZarBezDokPrehliadok is on.
    ''' </summary>
    Public Class ValidaciaVyradenieZariadenia
        Inherits ValidaciaCommit

        Public Sub New()
            '************************************************************************************
            'Name:	        ValidaciaVyradenieZariadenia.New()
            'Popis:         Inicializacia.
            '   
            'Vstupy:      	nie su 
            '   
            'Vystupy: 	  
            'Modifikacie : 	nie su
            '************************************************************************************
            MyBase.New()
            PropertyName = "Stav"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            '************************************************************************************
            'Name:	        ValidaciaVyradenieZariadenia.NastavDefaultChybu()
            'Popis:         Nastavenie navratoveho kodu v pripade nedokoncenych prehliadok.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            Sprava = My.Resources.Resources.Pro_tZariadenieValidator_PreVyradenieZaradeniaJeNutneDokoncitVsetkyPrehliadky
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            '************************************************************************************
            'Name:	        ValidaciaVyradenieZariadenia.Validacia()
            'Popis:         
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************

            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tZariadenie)
                ' With the setting off, the check is skipped entirely.
                If Not CType(.oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.Global.VtzNevyradZarBezDokPrehliadok Then Return True
                ' ToLower makes the match case-insensitive. A missing Stav or Nazov yields
                ' Nothing, which does not equal the text, so the rule passes.
                If .Stav?.Nazov?.ToLower = "vyradené z prevádzky" Then 'Ked je pokus o vyradenie
                    ' Cast throws if the collection holds anything other than tPrehliadka. One
                    ' unfinished inspection is enough to fail.
                    If .PrehliadkyZariadenia.Cast(Of tPrehliadka)().
                              Where(Function(p) Not p.Dokoncene).
                              Select(Function(p) p).
                              Any Then Return False
                End If
            End With

            Return True
        End Function
    End Class

    ''' <summary>
    ''' A missing Technik is only a warning by default. With Nortevik set it becomes Critical with its
    ''' own message. Both cases return False, so callers tell them apart by TypChyby.
    ''' </summary>
    Public Class ValidaciaZodpovedny
        Inherits ValidacnePravidlo

        Public Sub New()
            '************************************************************************************
            'Name:	        ValidaciaZodpovedny.New()
            'Popis:         Inicializacia triedy ValidaciaZodpovedny.
            '   
            'Vstupy:      	nie su 
            '   
            'Vystupy: 	  
            'Modifikacie : 	nie su
            '************************************************************************************
            MyBase.New()
            PropertyName = "Technik!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            '************************************************************************************
            'Name:	        ValidaciaZodpovedny.NastavDefaultChybu()
            'Popis:         Nastavenie navratoveho kodu v pripade nezadaneho zodpovedneho.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            Sprava = My.Resources.Resources.Zodpovedný_by_nemal_byť_prázdn
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            '************************************************************************************
            'Name:	        ValidaciaZodpovedny.Validacia()
            'Popis:         Validacia vybrania zodpovedneho pre objekt s nazvom nastaveny zodpovedny.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tZariadenie)
                If .Technik Is Nothing Then
                    If Validator.oAplikaciaData.SpolocneAppData.Nortevik Then
                        Sprava = My.Resources.Resources.Pro_tUlohaValidator_ZodpovednyMusiBytZadany
                        TypChyby = ErrorType.Critical
                    End If
                    Return False
                Else
                    TypChyby = ErrorType.None
                    Return True
                End If
            End With
        End Function
    End Class

    Public Class ValidaciaOrganizacia
        Inherits ValidacnePravidlo

        Public Sub New()
            '************************************************************************************
            'Name:	        ValidaciaOrganizacia.New()
            'Popis:         Inicializacia triedy ValidaciaOrganizacia.
            '   
            'Vstupy:      	nie su 
            '   
            'Vystupy: 	  
            'Modifikacie : 	nie su
            '************************************************************************************
            MyBase.New()
            PropertyName = "Organizacia!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            '************************************************************************************
            'Name:	        ValidaciaOrganizacia.NastavDefaultChybu()
            'Popis:         Nastavenie navratoveho kodu v pripade nezadanej organizacie.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            Sprava = My.Resources.Resources.Organizácia_musí_byť_zadaná
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            '************************************************************************************
            'Name:	        ValidaciaOrganizacia.Validacia()
            'Popis:         Validacia vybrania organizacie pre zariadenie.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tZariadenie)
                If .Organizacia Is Nothing Then
                    Return False
                Else
                    TypChyby = ErrorType.None
                    Return True
                End If
            End With
        End Function
    End Class

    ''' <summary>
    ''' Requires DatumZaradenia on every type in the full VTZ list; all other types pass.
    ''' </summary>
    Public Class ValidaciaDatumZaradenia
        Inherits ValidacnePravidlo

        Public Sub New()
            '************************************************************************************
            'Name:	        ValidaciaDatumZaradenia.New()
            'Popis:         Inicializacia triedy ValidaciaDatumZaradenia.
            '   
            'Vstupy:      	nie su 
            '   
            'Vystupy: 	  
            'Modifikacie : 	nie su
            '************************************************************************************
            MyBase.New()
            PropertyName = "DatumZaradenia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            '************************************************************************************
            'Name:	        ValidaciaDatumZaradenia.NastavDefaultChybu()
            'Popis:         Nastavenie navratoveho kodu v pripade nezadaneho datum zaradenia.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            Sprava = My.Resources.Resources.Dátum_zaradenia_musí_byť_zadan
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            '************************************************************************************
            'Name:	        ValidaciaDatumZaradenia.Validacia()
            'Popis:         
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tZariadenie)
                ' Comparing a Date with Nothing tests for the default value 1/1/0001, so an unset
                ' date fails.
                If tZariadenieValidator.JeVtzZariadenie(BussinessObjekt, False) AndAlso .DatumZaradenia = Nothing Then
                    ' With OUSA set the failure is downgraded to a warning; otherwise it stays
                    ' Critical. Both branches return False.
                    If CType(.oAplikaciaData, AplikaciaDataEcoSun).SpolocneAppDataEcoSun.OUSA Then
                        TypChyby = ErrorType.Warning
                        Return False
                    Else
                        Return False
                    End If
                Else
                    TypChyby = ErrorType.None
                    Return True
                End If
            End With

        End Function
    End Class

    Public Class ValidaciaDatumVyroby
        Inherits ValidacnePravidlo

        Public Sub New()
            '************************************************************************************
            'Name:	        ValidaciaDatumVyroby.New()
            'Popis:         Inicializacia triedy ValidaciaDatumVyroby.
            '   
            'Vstupy:      	nie su 
            '   
            'Vystupy: 	  
            'Modifikacie : 	nie su
            '************************************************************************************
            MyBase.New()
            PropertyName = "DatumVyroby"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            '************************************************************************************
            'Name:	        ValidaciaDatumVyroby.NastavDefaultChybu()
            'Popis:         Nastavenie navratoveho kodu v pripade nezadaneho datumu vyroby.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            Sprava = My.Resources.Resources.Dátum_výroby_musí_byť_zadaný
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            '************************************************************************************
            'Name:	        ValidaciaDatumVyroby.Validacia()
            'Popis:         
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tZariadenie)
                ' Uses the narrow list, so only the three types selected by lPreDatum True need a
                ' production date. The same default-date comparison marks the date as missing.
                If tZariadenieValidator.JeVtzZariadenie(BussinessObjekt, True) _
                  And .DatumVyroby = Nothing Then
                    Return False
                Else
                    TypChyby = ErrorType.None
                    Return True
                End If
            End With

        End Function
    End Class

    Public Class ValidaciaEvidencneCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            '************************************************************************************
            'Name:	        ValidaciaEvidencneCislo.New()
            'Popis:         Inicializacia.
            '   
            'Vstupy:      	nie su 
            '   
            'Vystupy: 	  
            'Modifikacie : 	nie su
            '************************************************************************************
            MyBase.New()
            PropertyName = "EvidencneCislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            '************************************************************************************
            'Name:	        ValidaciaEvidencneCislo.NastavDefaultChybu()
            'Popis:         Nastavenie navratoveho kodu v pripade duplicity.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            Sprava = My.Resources.Resources.Duplicitné_evidenčné_číslo
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            '************************************************************************************
            'Name:	        ValidaciaEvidencneCislo.Validacia()
            'Popis:         
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tZariadenie)
                'ak evidencne cislo nie je povinne, chceme zaznam pre zariadenie vytvorit aj bez neho
                If String.IsNullOrEmpty(.EvidencneCislo) Then
                    If Validator.oAplikaciaData.SpolocneAppData.Nortevik Then
                        Sprava = My.Resources.Resources.Evidenčné_číslo_musí_byť_zadan
                        Return False
                    Else
                        Return True
                    End If
                Else
                    ' Duplicates are checked only when EditMod is set; otherwise any non-empty
                    ' value passes.
                    If Not BussinessObjekt.EditMod Then Return True
                    ' The column name is taken from Fields, so it follows a rename of the
                    ' property.
                    If Not BussinessObjekt.ValidaciaDuplicityStlpca(tZariadenie.Fields.EvidencneCislo.PropertyName, Nothing, False, Nothing) Then
                        TypChyby = ErrorType.Critical
                        Return False
                    Else
                        TypChyby = ErrorType.None
                        Return True
                    End If
                End If
            End With

        End Function
    End Class

    Public Class ValidaciaSerioveCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            '************************************************************************************
            'Name:	        ValidaciaSerioveCislo.New()
            'Popis:         Inicializacia.
            '   
            'Vstupy:      	nie su 
            '   
            'Vystupy: 	  
            'Modifikacie : 	nie su
            '************************************************************************************
            MyBase.New()
            PropertyName = "SerioveCislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            '************************************************************************************
            'Name:	        ValidaciaSerioveCislo.NastavDefaultChybu()
            'Popis:         Nastavenie navratoveho kodu v pripade duplicity.
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            Sprava = My.Resources.Resources.Pro_tZariadenieValidator_DuplicitneVyrobneCislo
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            '************************************************************************************
            'Name:	        ValidaciaSerioveCislo.Validacia()
            'Popis:         
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tZariadenie)
                'chceme ulozit aj bez serioveho cisla
                If Not BussinessObjekt.EditMod Then Return True
                ' The duplicate check runs only when the global setting
                ' ZakazanaDuplicitaVcZariadenia is on.
                If DirectCast(Validator.oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.Global.ZakazanaDuplicitaVcZariadenia Then
                    ' The column name is a literal here, so renaming SerioveCislo requires
                    ' changing this string as well.
                    If Not BussinessObjekt.ValidaciaDuplicityStlpca("SerioveCislo", Nothing, False, Nothing) Then
                        TypChyby = ErrorType.Critical
                        Return False
                    End If
                End If
                TypChyby = ErrorType.None
                Return True
            End With

        End Function
    End Class

    Public Class ValidaciaDeleteZariadenie
        Inherits ValidaciaDelete

        Public Sub New()
            '************************************************************************************
            'Name:	        ValidaciaDeleteZariadenie.New()
            'Popis:         Inicializacia.
            '   
            'Vstupy:      	nie su 
            '   
            'Vystupy: 	  
            'Modifikacie : 	nie su
            '************************************************************************************
            MyBase.New()

            PropertyName = "Deleted_Zar"
            ' Severity is fixed here because this rule never calls NastavDefaultChybu; Sprava is
            ' set only by the failing branch. The base delete check runs first, and the first
            ' blocking reason found ends the check.
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            '************************************************************************************
            'Name:	        ValidaciaDeleteZariadenie.Validacia()
            'Popis:         
            '   
            'Vstupy:     	nie su 
            '   
            'Vystupy: 	    nie su 
            'Modifikacie : 	nie su
            '************************************************************************************
            Dim lValid As Boolean = MyBase.Validacia(BussinessObjekt)
            If Not lValid Then Return False

            Dim oZariadenie As tZariadenie = DirectCast(BussinessObjekt, tZariadenie)
            With oZariadenie
                ' Only VTZ types are checked for inspections.
                If tZariadenieValidator.JeVtzZariadenie(oZariadenie, False) Then
                    ' DirectCast assumes every VTZ type implements IVtzZariadenie. A type added to
                    ' JeVtzZariadenie without it would throw here.
                    If DirectCast(oZariadenie, IVtzZariadenie).Prehliadky.Count > 0 Then
                        Sprava = My.Resources.Resources.Pro_tZariadenieValidator_ZariadenieNieJeMozneVymazatMaPrehliadky
                        Return False
                    End If
                End If

                'Posuvacia10 vs CMMS Plan
                If .CmmsPlanyUdrzby.Count > 0 Then
                    Sprava = My.Resources.Resources.Pro_tZariadenieValidator_ZariadenieNieJeMozneVymazatMaPlanUdrzby
                    Return False
                End If

                'Posuvacia10 vs CMMS Porucha
                If .CmmsPoruchy.Count > 0 Then
                    Sprava = My.Resources.Resources.Pro_tZariadenieValidator_ZariadenieNieJeMozneVymazatMaPoruchy
                    Return False
                End If

                ' Checked last, so a device that also has plans or faults reports those messages
                ' first.
                If .CmmsVsetkyVykony.Count > 0 Then
                    Sprava = "Zariadenie nie je možné vymazať, má výkony"
                    Return False
                End If

                Return True
            End With
        End Function
    End Class

End Class
