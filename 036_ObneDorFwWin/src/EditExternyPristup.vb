''' <summary>
''' The edit form of an external access (tExternyPristup) that GridExternyPristup opens: the name, e-mail and
''' password of the outside user, the period it is valid for (or lasting), whether it is blocked, and the
''' note; the use counter and date are shown read-only.
''' </summary>
Public Class EditExternyPristup
    Inherits _frmEditDetail

    Public ReadOnly BTextEditMeno As New bTextEdit With {.Name = "BTextEditMeno"}
    Public ReadOnly BTextEditEmail As New bTextEdit With {.Name = "BTextEditEmail"}
    Public ReadOnly BTextEditHeslo As New bTextEdit With {.Name = "BTextEditHeslo"}
    Public ReadOnly BDateEditPlatiOd As New bDateEdit With {.Name = "BDateEditPlatiOd"}
    Public ReadOnly BDateEditPlatiDo As New bDateEdit With {.Name = "BDateEditPlatiDo"}
    Public ReadOnly BCheckEditTrvaly As New bCheckEdit With {.Name = "BCheckEditTrvaly"}
    Public ReadOnly BCheckEditBlokovany As New bCheckEdit With {.Name = "BCheckEditBlokovany"}
    Public ReadOnly BTextEditPocetPouziti As New bTextEdit With {.Name = "BTextEditPocetPouziti"}
    Public ReadOnly BMemoEditPoznamka As New bMemoEdit With {.Name = "BMemoEditPoznamka"}

    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        Me.Text = "Externý prístup"
        Me.ClientSize = New Size(420, 330)
        Dim riadky As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(8)}
        Dim pridaj = Sub(popis As String, prvok As Control)
                         riadky.Controls.Add(New Label With {.Text = popis, .AutoSize = True})
                         prvok.Dock = DockStyle.Fill
                         riadky.Controls.Add(prvok)
                     End Sub
        pridaj("Meno", BTextEditMeno)
        pridaj("E-mail", BTextEditEmail)
        pridaj("Heslo", BTextEditHeslo)
        pridaj("Platí od", BDateEditPlatiOd)
        pridaj("Platí do", BDateEditPlatiDo)
        pridaj("Trvalý", BCheckEditTrvaly)
        pridaj("Blokovaný", BCheckEditBlokovany)
        pridaj("Počet použití", BTextEditPocetPouziti)
        pridaj("Poznámka", BMemoEditPoznamka)
        BTextEditPocetPouziti.Properties.ReadOnly = True
        Me.Controls.Add(riadky)
        riadky.BringToFront()
        ' Bound while the form is being made, as the framework's edit forms bind (a loaded form's editor would
        ' push its empty value back at once).
        BindXpoTextEdit(BTextEditMeno, "Meno")
        BindXpoTextEdit(BTextEditEmail, "Email")
        BindXpoTextEdit(BTextEditHeslo, "HesloExt")
        BindXpoTextEdit(BDateEditPlatiOd, "PlatiOd")
        BindXpoTextEdit(BDateEditPlatiDo, "PlatiDo")
        BindXpoCheckEdit(BCheckEditTrvaly, "Trvaly")
        BindXpoCheckEdit(BCheckEditBlokovany, "Blokovany")
        BindXpoTextEdit(BTextEditPocetPouziti, "PocetPouziti")
        BindXpoTextEdit(BMemoEditPoznamka, "Poznamka")
        ' A lasting access has no end date to enter.
        BDateEditPlatiDo.Enabled = Not CBool(BCheckEditTrvaly.EditValue)
        AddHandler BCheckEditTrvaly.EditValueChanged, Sub() BDateEditPlatiDo.Enabled = Not CBool(BCheckEditTrvaly.EditValue)
    End Sub
End Class
