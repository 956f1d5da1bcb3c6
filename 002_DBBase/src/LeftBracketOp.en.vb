''' <summary>
''' 左括号
''' </summary>
<Serializable()> _
	Public Enum LeftBracketOp As Integer
	''' <summary>
	''' These are bracket counts from 0 to 5, so six or more cannot be expressed.
	''' </summary>
	Zero = 0
	One = 1
	Two = 2
	Three = 3
	Four = 4
	Five = 5
End Enum
