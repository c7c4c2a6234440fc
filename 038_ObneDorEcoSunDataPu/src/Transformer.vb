' Written from its callers (KontrolaSaldoHk.Vypocitaj): a function that maps a finding to a value
' (its period, or whether it passes the filter).
Public Delegate Function Transformer(Of In T, Out TResult)(ByVal arg As T) As TResult
