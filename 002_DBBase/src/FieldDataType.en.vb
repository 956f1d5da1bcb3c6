''' <summary>
''' 字段类型
''' </summary>
<Serializable()> _
	Public Enum FieldDataType
		''' <summary>
		''' Numbering starts at 1, so an unassigned field type, 0, names no type.
		''' </summary>
		FldString = 1
		FldDateTime = 2
		FldNumber = 3
		FldColumns = 4
	End Enum
