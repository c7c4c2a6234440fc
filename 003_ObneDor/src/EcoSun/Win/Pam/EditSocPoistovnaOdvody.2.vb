' Edit form for a single tSocPoistovnaOdvody record, built on _frmEditDetail, that links each
' calculator editor on the layout to one persistent field of that record. The parameterized
' constructor passes EditDetailParametre to the base and creates the designer controls. Only after
' that does it bind them in InitProperties, because the bindings need the controls to exist.
' Binding is skipped in design mode, and the parameterless constructor never binds, so in both
' cases the editors stay unbound.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
    Partial Public Class EditSocPoistovnaOdvody
        Inherits _frmEditDetail

        ''' <summary>
        ''' Builds the controls only and makes no field bindings, so this form has no link to a
        ''' record's fields.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

        Public Sub New(EDP As EditDetailParametre)
            ' Visual Basic requires the base constructor call to be the first statement, so the
            ' parameters reach _frmEditDetail before any control of this form is created.
            MyBase.New(EDP)

            InitializeComponent()

            ' In design mode InitProperties is skipped, so the form opens in the designer without
            ' setting up any of its data bindings.
            If Not Systemove.IsDesignMode Then
                InitProperties()
            End If
        End Sub

        ''' <summary>
        ''' Binds each editor by the property name read from tSocPoistovnaOdvody.Fields instead of a
        ''' literal string, so a field that no longer exists in Fields fails at compile time here.
        ''' The prefixes Np, Sp, Ip and Pvn each get six editors: MinimalnyVZ, MaximalnyVZ,
        ''' OdvodZamestnanec, OdvodZamestnavatel and the two Znizeny variants. Gp, Rfs and Up each
        ''' get four, because they have no Zamestnanec pair.
        ''' </summary>
        Private Sub InitProperties()

            BindXpoTextEdit(BCalcEditNpMinimalnyVZ, tSocPoistovnaOdvody.Fields.NpMinimalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditNpMaximalnyVZ, tSocPoistovnaOdvody.Fields.NpMaximalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditNpOdvodZamestnanec, tSocPoistovnaOdvody.Fields.NpOdvodZamestnanec.PropertyName)
            BindXpoTextEdit(BCalcEditNpOdvodZamestnavatel, tSocPoistovnaOdvody.Fields.NpOdvodZamestnavatel.PropertyName)
            BindXpoTextEdit(BCalcEditNpOdvodZamestnanecZnizeny, tSocPoistovnaOdvody.Fields.NpOdvodZamestnanecZnizeny.PropertyName)
            BindXpoTextEdit(BCalcEditNpOdvodZamestnavatelZnizeny, tSocPoistovnaOdvody.Fields.NpOdvodZamestnavatelZnizeny.PropertyName)
            BindXpoTextEdit(BCalcEditSpMinimalnyVZ, tSocPoistovnaOdvody.Fields.SpMinimalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditSpMaximalnyVZ, tSocPoistovnaOdvody.Fields.SpMaximalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditSpOdvodZamestnanec, tSocPoistovnaOdvody.Fields.SpOdvodZamestnanec.PropertyName)
            BindXpoTextEdit(BCalcEditSpOdvodZamestnavatel, tSocPoistovnaOdvody.Fields.SpOdvodZamestnavatel.PropertyName)
            BindXpoTextEdit(BCalcEditSpOdvodZamestnanecZnizeny, tSocPoistovnaOdvody.Fields.SpOdvodZamestnanecZnizeny.PropertyName)
            BindXpoTextEdit(BCalcEditSpOdvodZamestnavatelZnizeny, tSocPoistovnaOdvody.Fields.SpOdvodZamestnavatelZnizeny.PropertyName)
            BindXpoTextEdit(BCalcEditIpMinimalnyVZ, tSocPoistovnaOdvody.Fields.IpMinimalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditIpMaximalnyVZ, tSocPoistovnaOdvody.Fields.IpMaximalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditIpOdvodZamestnanec, tSocPoistovnaOdvody.Fields.IpOdvodZamestnanec.PropertyName)
            BindXpoTextEdit(BCalcEditIpOdvodZamestnavatel, tSocPoistovnaOdvody.Fields.IpOdvodZamestnavatel.PropertyName)
            BindXpoTextEdit(BCalcEditIpOdvodZamestnanecZnizeny, tSocPoistovnaOdvody.Fields.IpOdvodZamestnanecZnizeny.PropertyName)
            BindXpoTextEdit(BCalcEditIpOdvodZamestnavatelZnizeny, tSocPoistovnaOdvody.Fields.IpOdvodZamestnavatelZnizeny.PropertyName)
            BindXpoTextEdit(BCalcEditPvnMinimalnyVZ, tSocPoistovnaOdvody.Fields.PvnMinimalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditPvnMaximalnyVZ, tSocPoistovnaOdvody.Fields.PvnMaximalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditPvnOdvodZamestnanec, tSocPoistovnaOdvody.Fields.PvnOdvodZamestnanec.PropertyName)
            BindXpoTextEdit(BCalcEditPvnOdvodZamestnavatel, tSocPoistovnaOdvody.Fields.PvnOdvodZamestnavatel.PropertyName)
            BindXpoTextEdit(BCalcEditPvnOdvodZamestnanecZnizeny, tSocPoistovnaOdvody.Fields.PvnOdvodZamestnanecZnizeny.PropertyName)
            BindXpoTextEdit(BCalcEditPvnOdvodZamestnavatelZnizeny, tSocPoistovnaOdvody.Fields.PvnOdvodZamestnavatelZnizeny.PropertyName)
            ' From here on only the MinimalnyVZ, MaximalnyVZ and Zamestnavatel fields are bound.
            ' Adding a Zamestnanec rate for Gp, Rfs or Up would need both a field and an editor
            ' with its own line.
            BindXpoTextEdit(BCalcEditGpMinimalnyVZ, tSocPoistovnaOdvody.Fields.GpMinimalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditGpMaximalnyVZ, tSocPoistovnaOdvody.Fields.GpMaximalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditGpOdvodZamestnavatel, tSocPoistovnaOdvody.Fields.GpOdvodZamestnavatel.PropertyName)
            BindXpoTextEdit(BCalcEditGpOdvodZamestnavatelZnizeny, tSocPoistovnaOdvody.Fields.GpOdvodZamestnavatelZnizeny.PropertyName)
            BindXpoTextEdit(BCalcEditRfsMinimalnyVZ, tSocPoistovnaOdvody.Fields.RfsMinimalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditRfsMaximalnyVZ, tSocPoistovnaOdvody.Fields.RfsMaximalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditRfsOdvodZamestnavatel, tSocPoistovnaOdvody.Fields.RfsOdvodZamestnavatel.PropertyName)
            BindXpoTextEdit(BCalcEditRfsOdvodZamestnavatelZnizeny, tSocPoistovnaOdvody.Fields.RfsOdvodZamestnavatelZnizeny.PropertyName)
            BindXpoTextEdit(BCalcEditUpMinimalnyVZ, tSocPoistovnaOdvody.Fields.UpMinimalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditUpMaximalnyVZ, tSocPoistovnaOdvody.Fields.UpMaximalnyVZ.PropertyName)
            BindXpoTextEdit(BCalcEditUpOdvodZamestnavatel, tSocPoistovnaOdvody.Fields.UpOdvodZamestnavatel.PropertyName)
            BindXpoTextEdit(BCalcEditUpOdvodZamestnavatelZnizeny, tSocPoistovnaOdvody.Fields.UpOdvodZamestnavatelZnizeny.PropertyName)

        End Sub

    End Class
End Namespace
