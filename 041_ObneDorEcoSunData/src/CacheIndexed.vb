' Written from its caller (tKatalog's RTF header check): a function from a key to its value, built from a
' lambda and called with the key (tci(Me.Nazov)).
Public Delegate Function CacheIndexed(Of TKey, TValue)(kluc As TKey) As TValue
