' Written from its caller (NakupySluzba.7.vb PripravRocnyPrenos, the year transfer that fills the target unit of work
' and commits it once): the target unit of work is committed as one whole, so rows changed by someone else meanwhile
' must fail the commit instead of being overwritten — optimistic locking, as ZrusPolozku turns it on for SHOP lines.
Imports DevExpress.Xpo

Partial Public NotInheritable Class NakupySluzba

	Private Shared Sub Atomicky(uow As UnitOfWorkEcoSun)
		If uow.LockingOption = LockingOption.None Then uow.LockingOption = LockingOption.Optimistic
	End Sub

End Class
