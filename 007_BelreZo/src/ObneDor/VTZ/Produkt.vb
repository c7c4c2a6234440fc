' Models one product item held by an organization, combining an evidence number and description
' with a catalog card, location, acquisition, contract and retirement data. Attachments are an
' aggregated association. Related projects, tasks and activities are found by querying those types
' for records whose Produkt field points here. CelyNazov and LogString build readable text and
' fall back to a shorter form when no card is set.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class Produkt
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Association("Kontakt-Produkt")>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Organizacia As Organizacia
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("Ev.číslo")>
    Public EvidencneCislo As String
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("Karta")>
    Public ProduktKarta As ProduktKarta
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Popis As String
    <DisplayName("Dátum nadobudnutia")>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public DatumNadobudnutia As Date
    <DisplayName("Číslo zmluvy")>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public CisloZmluvy As String
    <DisplayName("Dátum vyradenia")>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public DatumVyradenia As Date
    <DisplayName("Dôvod vyradenia")>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public DovodVyradenia As DovodVyradenia
    <DisplayName("Poznámka")>
    <Size(SizeAttribute.Unlimited)>
    Public Poznamka As String
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Umiestnenie As Umiestnenie


    ''' <summary>
    ''' Aggregated, so deleting the product deletes its attachments.
    ''' </summary>
    <AssociationAttribute("Produkt-Prilohy", GetType(Priloha))>
    <AggregatedAttribute()>
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return Me.GetCollection("Prilohy")
        End Get
    End Property

    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public ReadOnly Property CelyNazov As String
        Get
            ' The guard avoids a null reference on ProduktKarta. Number "E12", description
            ' "Tlačiareň" and card "K7"/"Laser" give "E12-Tlačiareň (K7-Laser)", and without a
            ' card the result is "E12-Tlačiareň (Neex.karta)".
            If Me.ProduktKarta IsNot Nothing Then
                Return String.Format("{0}-{1} ({2}-{3})", Me.EvidencneCislo, Me.Popis, Me.ProduktKarta.Cislo, Me.ProduktKarta.Nazov)
            Else
                Return String.Format("{0}-{1} (Neex.karta)", Me.EvidencneCislo, Me.Popis)
            End If
        End Get
    End Property

    Public ReadOnly Property Projekty As XPCollectionSun
        Get
            ' Each read builds a new collection filtered by Produkt = this object, so it reflects
            ' the database at access time but costs a query. It relies on the target type having a
            ' Produkt member, as Projekt does.
            Dim col As New XPCollectionSun(Me.Session, GetType(Projekt), CriteriaOperator.Parse("Produkt = ?", Me))
            Return col
        End Get
    End Property

    Public ReadOnly Property Ulohy As XPCollectionSun
        Get
            Dim col As New XPCollectionSun(Me.Session, GetType(Uloha), CriteriaOperator.Parse("Produkt = ?", Me))
            Return col
        End Get
    End Property

    Public ReadOnly Property Aktivity As XPCollectionSun
        Get
            Dim col As New XPCollectionSun(Me.Session, GetType(Aktivita), CriteriaOperator.Parse("Produkt = ?", Me))
            Return col
        End Get
    End Property


    Public Overrides ReadOnly Property LogString As String
        Get
            ' The date is formatted with the current culture's default format through
            ' String.Format.
            If Me.ProduktKarta IsNot Nothing Then
                Return String.Format("{0}, {1}, {2}, {3}", Me.DatumNadobudnutia, Me.Popis, Me.ProduktKarta.Cislo, Me.ProduktKarta.Nazov)
            Else
                Return String.Format("{0}, {1}", Me.DatumNadobudnutia, Me.Popis)
            End If

        End Get
    End Property
End Class
End Namespace
