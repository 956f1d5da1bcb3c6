''' <summary>
'''逻辑关系
''' </summary>
<Serializable()> _
	Public Enum LogicOp As Integer
		''' <summary>
		''' Numbering starts at 1, so an unassigned LogicOp, 0, is neither And nor Or.
		''' </summary>
		[And] = 1
		[Or] = 2
	End Enum
