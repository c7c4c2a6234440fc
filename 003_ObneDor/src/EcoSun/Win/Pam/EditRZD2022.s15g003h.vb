Namespace EcoSun.Win.Pam
' s15 g003h: the designer's container, declared only in the SelneRix designer copy that stays out as a repeat (see the
' project's "repeats"); the EcoSun designer creates it and hands it to its BehaviorManager.
Partial Class EditRZD2022
    Private components As System.ComponentModel.IContainer
End Class
End Namespace
