''' <summary>Test helpers of the analytics and documents area.</summary>
Partial Public NotInheritable Class ShellProstredie

    ''' <summary>
    ''' Creates the tables of the given classes in the logged-in environment, as the schema update of the
    ''' program's modules does for their classes.
    ''' </summary>
    Public Sub VytvorTabulky(ParamArray typy As Type())
        Using uow As New UnitOfWork(XpoDefault.GetDataLayer(AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema))
            uow.UpdateSchema(typy)
        End Using
    End Sub

    ''' <summary>
    ''' Fills the users' rights in the logged-in environment as the program's conversion does after it fills
    ''' its code lists (Konverzie.PoNaplnenieDatPoPoradi), and reads the current user's rights anew.
    ''' </summary>
    Public Sub NaplnOpravneniaPrihlaseneho()
        Using k As New Konverzie(AppData, EcoSpustit.LenNaplnanieOpravneni)
            k.PoNaplnenieDatPoPoradi(True)
        End Using
        AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
    End Sub
End Class
