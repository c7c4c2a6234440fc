' Template journal entry tied to a template document through the "denniksab-dokladsab"
' association. It shares the entry base class with real entries but has no document number. A
' change to MaDat or Dal recalculates the template document at once when that document has
' OkamzityPrepocet set, and then runs the UI callback. Saving marks the parent document as
' modified.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<
    Aplikacia(eAplikaciaTyp.UctovanieDennik), TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulky),
    NazovTabulky("Šablóna denníka", "Šablóny denníka")>
Public Class tDennikSablona
    Inherits tDennikBase

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tDennikValidator))
    End Sub

    Private _DennikDoklad As tDennikDokladSablona
    <Association("denniksab-dokladsab")>
    Public Property DennikDoklad As tDennikDokladSablona
        Get
            Return _DennikDoklad
        End Get
        Set(value As tDennikDokladSablona)
            SetPropertyValue(NameOf(DennikDoklad), _DennikDoklad, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Nikdy)>
    <PersistentAlias("DennikDoklad.DruhDokladu")>
    Public ReadOnly Property DruhDokladu As tDruhUctDokladu
        Get
            Return EvaluateAlias(NameOf(DruhDokladu))
        End Get
    End Property


#Region "Properties pre aplikacny kod"
    Private _dPH As tDphNedanova
    Public Property DPH() As tDphNedanova
        Get
            Return _dPH
        End Get
        Set(ByVal value As tDphNedanova)
            SetPropertyValue(NameOf(DPH), _dPH, value)
        End Set
    End Property

#End Region

#Region "IDennikBase implementacia"
    Public Overrides ReadOnly Property CisloDokladu() As Long
        Get
            ' Templates have no document number. Returning Nothing from a Long property yields 0.
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property IDruhDokladu As tDruhUctDokladu
        Get
            Return DruhDokladu
        End Get
    End Property

#End Region


    Public FuncAktualizujUI As Action = Nothing

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' With application logic switched off, only the base handling runs and EndEdit is not
        ' called.
        If AplikacnaLogikaVypnuta Then Exit Sub

        If propertyName = NameOf(MaDat) Or propertyName = NameOf(Dal) Then
            ' Recalculates the parent only when it exists and has OkamzityPrepocet set.
            If Me.DennikDoklad IsNot Nothing Then If Me.DennikDoklad.OkamzityPrepocet Then Me.DennikDoklad.Prepocet()
        End If

        If propertyName = NameOf(MaDat) Or propertyName = NameOf(Dal) Then
            EndEdit()
            If FuncAktualizujUI IsNot Nothing Then FuncAktualizujUI.Invoke()
        End If

        ' Every other property change also ends with EndEdit, so a MaDat or Dal change calls it
        ' twice.
        EndEdit()
    End Sub

    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        MyBase.OnSaving()

        DennikDoklad?.SetModified()
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Poznamka
        End Get
    End Property


End Class
