''' <summary>
''' 右括号
''' </summary>
<Serializable()> _
	Public Enum RightBracketOp As Integer
	''' <summary>
	''' These count closing brackets from 0 to 5, the same range as LeftBracketOp.
	''' </summary>
	Zero = 0
	One = 1
	Two = 2
	Three = 3
	Four = 4
	Five = 5
End Enum
