Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Doklad Predfaktúra došla
''' </summary> 
<Aplikacia(eAplikaciaTyp.SKL)> _
<MapInheritance(MapInheritanceType.ParentTable)> _
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Nevyjadrene)>
<NazovTabulkyAttribute("Preddavková FA došlá", "Preddavkové FA došlé")>
Public Class tDokladPDFD
    Inherits tDokladPDF


    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    '---Preddavková FA došlá
    Private _DokladPFD As tDokladOVPFD

    '---Preddavková FA došlá
    ''' <summary>
    ''' Doklad Predfaktúra došla
    ''' </summary> 
    Public ReadOnly Property DokladPFD As tDokladOVPFD
        Get
            If Zdroj IsNot Nothing Then
                Return Zdroj
            End If
            Return Nothing
        End Get
    End Property


    '---Preddavkové FA Vydané k dobropisu
    Private _predfaktury As XPCollectionSun(Of tDokladOVPFD) = Nothing

    '---Preddavkové FA Vydané k dobropisu
    Public ReadOnly Property Predfaktury As XPCollectionSun(Of tDokladOVPFD)
        Get
            ' Built once, only when ZdrojovaUhrada is set, and holds only DokladPFD. Until
            ' then it returns Nothing, and later changes to Zdroj are not reflected.
            If _predfaktury Is Nothing AndAlso ZdrojovaUhrada IsNot Nothing Then
                _predfaktury = New XPCollectionSun(Of tDokladOVPFD)(Uow, False)
                _predfaktury.Add(DokladPFD)
            End If
            Return _predfaktury
        End Get
    End Property

    Public Overrides ReadOnly Property PolozkyBase As XPCollectionSun
        Get
            Return PolozkyPDF
        End Get
    End Property


    '---vzniká pridaním novej položky alebo po natiahnutí dokladu do Uow
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' With application logic off, the stored Tpoh is kept and not reset.
        If AplikacnaLogikaVypnuta Then Return

        Tpoh = eTpoh.PDFD
    End Sub

    Public Overrides Function TypNorritec() As eTypNorritec
        '--- typ norritec zaloga 
        Return eTypNorritec.Žiadne
    End Function
    ''' <summary>
    ''' Left empty because TypNorritec is Žiadne, so there is no ledger balance to fill.
    ''' </summary>
    Public Overrides Sub NaplnSaldoPodlaTypuDokladu()
    End Sub


    '---Sprava vypoctov pri pripadnej zmene ktorejkolvek property v objekte
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Return
        ' Unchanged values stop here, which also ends the chain when VS and CisloKV set each
        ' other.
        If CheckIfSameValues(oldValue, newValue) Then Return


        Select Case propertyName
            Case NameOf(CisloKV)
                '--- po zadani CisloKV vypocitame VS znovu 
                VS = tDoklad.VytvorVS(CisloKV, AplikaciaDataEcoSun.Nastavenia.GlobalPu.Odstranit0zVS)
                EndEdit()
            Case NameOf(VS)
                '--- po zadani VS vypocitame CisloKV znovu - len ak je prazde
                If MaHodnotu(VS) And Not MaHodnotu(CisloKV) Then
                    CisloKV = VS
                End If
                EndEdit()

            Case NameOf(DatumV)
                ' Tax dates follow DatumV.
                NastavDatumyDPH()
                EndEdit()

        End Select
    End Sub


End Class
