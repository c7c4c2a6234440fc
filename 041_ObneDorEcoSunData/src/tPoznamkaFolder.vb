' Defines one-time data conversions, each a KonverzBase subclass that registers a single nested
' KonverznePravidloZmena1 rule. Every rule is marked Jednorazova and gets a Critical message
' formatted from a shared resource with KonvertorName. Validacia returns True, so all the work is
' in Konvertuj. Some rules convert one property through KonvertujPoleNadrocna. Others create their
' own UnitOfWorkSun, load every instance of a persistent class, change field values and commit.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class KonverziaV163
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' The Pravidla.Count = 0 guard keeps repeated initialisation from registering the same rule
    ''' twice.
    ''' </summary>
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Jednorazova
            ' KonvertorName fills the resource text's placeholder, so the message names this
            ' converter.
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

#Region " Validovanie "
        ''' <summary>
        ''' The rule has no precondition; Validacia returns True unconditionally.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function
#End Region

#Region " Konvertovanie "
        Public Overrides Function Konvertuj() As Boolean
            ' NameOf binds the property name at compile time, so renaming KodNedostatku updates
            ' this call. Konvertuj returns True only when KonvertujPoleNadrocna returns True.
            If Me.KonvertujPoleNadrocna(GetType(tDruhNedostatku), NameOf(tDruhNedostatku.KodNedostatku)) Then Return True

            Return False
        End Function

#Region " pomocne metody "

#End Region

#End Region

    End Class
End Class


Public Class KonverziaV116
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Jednorazova
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

#Region " Validovanie "
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function
#End Region

#Region " Konvertovanie "
        Public Overrides Function Konvertuj() As Boolean
            ' The VTZ setting is written first, and its return value is ignored. The conversion
            ' result depends only on the field conversion that follows.
            NaplnTrueModulyVTZ(oAplikaciaData)

            If Me.KonvertujPoleNadrocna(GetType(tSudnyPoplatokPravo), NameOf(tSudnyPoplatokPravo.Popis)) Then Return True

            Return False
        End Function

#Region " pomocne metody "
        Private Function NaplnTrueModulyVTZ(ByVal lAplikaciaData As AplikaciaData) As Boolean
            Dim lVysledok As Boolean = False
            ' The unit of work's concrete type comes from SpolocneAppData.TypUow. Activator passes
            ' lAplikaciaData to its constructor, so this code gets a unit of work separate from
            ' any caller's.
            Dim lUow As UnitOfWorkSun = Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData)
            ' The collection loads every tNastaveniaEcoSunGlobal record. Only the first one is
            ' updated. With zero records nothing is changed, but CommitChanges still runs.
            Dim lstarsiePravaInst As New XPCollectionSun(Of tNastaveniaEcoSunGlobal)(lUow, True)
            If lstarsiePravaInst.Count > 0 Then
                Dim lInstPrav As tNastaveniaEcoSunGlobal = lstarsiePravaInst(0)
                lInstPrav.VtzModulyVykazyPrac = True

                lInstPrav.SaveAndCommit()

            End If
            lUow.CommitChanges()
            Return lVysledok
        End Function
#End Region

#End Region

    End Class
End Class

Public Class KonverziaV114
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Jednorazova
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

#Region " Validovanie "
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function
#End Region

#Region " Konvertovanie "
        Public Overrides Function Konvertuj() As Boolean
            Dim lVysledok As Boolean = False
            If NaplnTypStavov(oAplikaciaData) Then lVysledok = True

            Return lVysledok
        End Function

#Region " pomocne metody "
        Private Function NaplnTypStavov(ByVal lAplikaciaData As AplikaciaData) As Boolean
            Dim lVysledok As Boolean = False
            ' A separate unit of work is built the same way as in KonverziaV116, so these changes
            ' commit on their own.
            Dim lUow As UnitOfWorkSun = Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData)
            Dim lstavyZoznam As New XPCollectionSun(Of tStavPripadu)(lUow, True)
            If lstavyZoznam.Count > 0 Then
                ' Every tStavPripadu record gets Typ set to eTypPripaduStav.Všetky. A commit
                ' happens only when at least one record was loaded.
                For Each lStav As tStavPripadu In lstavyZoznam
                    lStav.Typ = eTypPripaduStav.Všetky
                Next
                lUow.CommitChanges()
            End If
            Return lVysledok
        End Function
#End Region

#End Region

    End Class
End Class

Public Class KonverziaV104
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Jednorazova
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

#Region " Validovanie "
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function
#End Region

#Region " Konvertovanie "
        Public Overrides Function Konvertuj() As Boolean
            Dim lVysledok As Boolean = False
            If NaplnTrueModulyCRM(oAplikaciaData) Then lVysledok = True

            Return lVysledok
        End Function

#Region " pomocne metody "
        Private Function NaplnTrueModulyCRM(ByVal lAplikaciaData As AplikaciaData) As Boolean
            Dim lVysledok As Boolean = False
            ' The unit of work is created through Activator from SpolocneAppData.TypUow, the same
            ' pattern the other conversions use.
            Dim lUow As UnitOfWorkSun = Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData)
            Dim lstarsiePravaInst As New XPCollectionSun(Of tNastaveniaEcoSunGlobal)(lUow, True)
            If lstarsiePravaInst.Count > 0 Then
                Dim lInstPrav As tNastaveniaEcoSunGlobal = lstarsiePravaInst(0)
                ' NaplnTrueModulyCRMSetTrue is called on the first settings record and receives
                ' that same record as its argument. SaveAndCommit then persists it before the
                ' outer CommitChanges.
                lInstPrav.NaplnTrueModulyCRMSetTrue(lInstPrav)
                lInstPrav.SaveAndCommit()

            End If
            lUow.CommitChanges()
            Return lVysledok
        End Function
#End Region

#End Region

    End Class
End Class
