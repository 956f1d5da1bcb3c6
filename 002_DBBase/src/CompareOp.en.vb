''' <summary>
''' Serializable comparison operators numbered 1 to 10; zero is no member, so an unset field matches
''' none.
''' </summary>
<Serializable()> _
Public Enum CompareOp As Integer
		'=
		Equal = 1
		'>
		GreaterThan = 2
		'<
		LessThan = 3
		'>=
		GreaterThanEqual = 4
		'<=
		LessThanEqual = 5
		'like
		[Like] = 6
		'!=
		NotEqual = 7
		'in
		[In] = 8
		'notin
		NotIn = 9
		'notlike
		NotLike = 10
End Enum
