' Edit form for a tOdborovyZvaz object that binds text editors and two lookups to the edited
' object. The parameterised constructor calls InitProperties once InitializeComponent has built
' the editors, skipping it in design mode. InitProperties binds each field, then InitLookUpCol
' ties each lookup to one of the object's collections.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Repository

Namespace EcoSun.Win.Pam
Public Class EditOdborovyZvaz
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public ReadOnly Property EditObjectOdborovyZvaz As tOdborovyZvaz
        Get
            ' CType on a reference throws InvalidCastException if EditObject is another type;
            ' Nothing passes through as Nothing.
            Return CType(Me.EditObject, tOdborovyZvaz)
        End Get
    End Property

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Systemove.IsDesignMode Then Exit Sub
        InitProperties()
    End Sub
    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditKod, "OzKod")
        Me.BindXpoTextEdit(Me.BTextEditNazov, "Nazov")

        ' The cast to tOrganizacia exposes the Adresy collection that supplies the lookup rows;
        ' the string array lists the columns shown.
        Me.BindXpoLookup(Me.BLookUpEditXnoPostovaAdresa, "CelaAdresa", CType(EditObjectOdborovyZvaz, tOrganizacia).Adresy, "PostovaAdresa" & "!", {"Ulica", "PSC", "Mesto", "Stat"})
        InitLookUpCol(Me.BLookUpEditXnoPostovaAdresa, tOdborovyZvaz.Fields.Adresy.PropertyName)

        Me.BindXpoLookup(Me.BLookUpEditXnoUcet, "IBANformat", CType(EditObjectOdborovyZvaz, tOrganizacia).BankoveUcty, "HlavnyUcet" & "!", {"IBANformat", "BankUstav" & "." & "Nazov"})
        InitLookUpCol(Me.BLookUpEditXnoUcet, tOdborovyZvaz.Fields.BankoveUcty.PropertyName)

        Me.BindXpoTextEdit(Me.BTextEditVariabilnySymbol, "VariabilnySymbol")
        Me.BindXpoTextEdit(Me.BTextEditKonstantnySymbol, "KonstantnySymbol")
        Me.BindXpoTextEdit(Me.BTextEditSpecifickySymbol, "SpecifickySymbol")

        Me.BindXpoTextEdit(Me.BTextEditPercentoPrispevku, "PercentoPrispevku")
        Me.BindXpoTextEdit(Me.BTextEditUdrziavaciPrispevok, "UdrziavaciPrispevok")

    End Sub
    ''' <summary>
    ''' Sets the edited object and one of its collection property names on the lookup.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, lPoleTabulky As String)
        bLookUp.ParentObject = Me.EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub


End Class
End Namespace
