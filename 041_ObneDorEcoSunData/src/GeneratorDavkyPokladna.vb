' Turns unposted cash documents into accounting journal documents as one step of batch generation,
' using the settings passed to the constructor. VyberDokladovPreGenerovanie builds a query of
' document keys filtered by cash register and by the chosen range. SpracujDoklad takes one key,
' creates the postings, attaches a new journal document and marks the source as posted, keeping it
' in ZdrojoveDoklady.
Imports ObneDor.Fw.Data
Imports System.Linq

Public Class GeneratorDavkyPokladna
    Inherits GeneratorDavky

    Public Sub New(gd As GenerovanieDavkyPu)
        MyBase.new(gd)
        ZdrojoveDoklady = New XPCollectionSun(uow, GetType(tPokladnicnyDoklad), False)
        ' Names the source-document property that SpracujDoklad fills with the created journal
        ' document.
        DennikDokladMember = "DennikDoklad"
    End Sub
    Protected ReadOnly Property gdo As GenerovanieDavkyPu
        Get
            ' Exposes the base settings as GenerovanieDavkyPu to reach the register, range and
            ' period options.
            Return CType(gdi, GenerovanieDavkyPu)
        End Get
    End Property

    ''' <summary>
    ''' Set by VyberDokladovPreGenerovanie and kept after it returns.
    ''' </summary>
    Protected QVsetkyDoklady As IQueryable(Of tPokladnicnyDoklad)

    Private Sub GenerujDoklad(druh As tDruhUctDokladu)
        Dim DennikDoklad As tDennikDoklad
        DennikDoklad = VytvorDennikDoklad()

        DennikDoklad.CisloDokladu = CisloDokladu
        DennikDoklad.DruhDokladu = druh

        GenerujPolozky(DennikDoklad, kontaciaSklHromadna, DennikDoklad.Oid, "")
    End Sub



    Protected PoklDoklad As tPokladnicnyDoklad
    Protected Overrides Sub SpracujDoklad(Oid As System.Guid)
        PoklDoklad = uow.GetObjectByKey(Of tPokladnicnyDoklad)(Oid)

        PoklDoklad.VytvorKontaciu(Me)
        Dim DennikDoklad As tDennikDoklad = VytvorDennikDoklad()
        GenerujPolozky(DennikDoklad, PoklDoklad.Kontacie, PoklDoklad.Oid, "")
        PoklDoklad.DennikDoklad = DennikDoklad

        ' Setting Zauct removes the document from the Zauct = False query, so a later run does not
        ' select it again.
        PoklDoklad.Zauct = True
        PoklDoklad.AplikacnaLogikaVypnuta = True
        ZdrojoveDoklady.Add(PoklDoklad)
    End Sub
    Protected Overrides Function VyberDokladovPreGenerovanie() As System.Linq.IQueryable(Of System.Guid)
        Dim QueryPokl As New DevExpress.Xpo.XPQuery(Of tPokladnicnyDoklad)(uow)
        QVsetkyDoklady = From pokl In QueryPokl Where pokl.Zauct = False

        ' Guid is a value type, so Nothing means Guid.Empty here; with no register chosen,
        ' documents from every register remain.
        If gdo.VybranaPokladna <> Nothing Then
            QVsetkyDoklady = QVsetkyDoklady.Where(Function(pd) pd.Pokladna.Oid = Me.gdo.VybranaPokladna)
        End If

        Select Case gdo.RozsahGenerovania
            Case eRozsahGener.OznacX
                QVsetkyDoklady = QVsetkyDoklady.Where(Function(pd) pd.OznacX = "X")
            Case eRozsahGener.ZaObdobie
                ' For a calendar year the period string is the month number, e.g. Obdobie "3"
                ' keeps March documents of the application year.
                If oAplikaciaData.ROT.AppRok.JeKalendarny Then
                    QVsetkyDoklady = QVsetkyDoklady.Where(Function(pd) pd.Datum.Month = CInt(gdo.Obdobie) And
                                                      pd.Datum.Year = CInt(oAplikaciaData.ROT.AppRok.Rok))
                Else
                    Dim ozc As Date = oAplikaciaData.ROT.AppRok.ZaciatokObdobia(gdo.Obdobie)
                    ' One day is added and compared with <, so documents timed later on the
                    ' period's last day are still included.
                    Dim ozd As Date = oAplikaciaData.ROT.AppRok.KoniecObdobia(gdo.Obdobie).AddDays(1)
                    QVsetkyDoklady = QVsetkyDoklady.Where(Function(pd) pd.Datum >= ozc AndAlso
                                                      pd.Datum < ozd)
                End If
            Case eRozsahGener.RozsahDatumov
                ' Both bounds are inclusive and compare date parts only.
                QVsetkyDoklady = QVsetkyDoklady.Where(Function(pd) pd.Datum.Date >= gdo.DatumOd.Date And
                                                      pd.Datum.Date <= gdo.DatumDo.Date)
        End Select


        Dim VyberObj As System.Linq.IQueryable(Of Guid) = From doklady In QVsetkyDoklady
                                                          Select doklady.Oid

        Return VyberObj
    End Function
    Protected Overrides Function DajKontacieSumovane(kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)
        ' When the global setting asks not to merge cash items, postings go through
        ' DajKontacieCore instead of the base summing.
        If (oAplikaciaData.Nastavenia.GlobalPu.GenDavNezlucovatPolozkyPok) Then
            Return DajKontacieCore(kontacie)
        End If
        Return MyBase.DajKontacieSumovane(kontacie)
    End Function
    Public Overrides Property Agenda As eDennikAgenda = eDennikAgenda.Pokladna

    Public Overrides Property Modul As eDennikModul = eDennikModul.Pokladňa

    Public Overrides Property PriebehText() As String = "Generovanie dávky pokladničných dokladov"

End Class
