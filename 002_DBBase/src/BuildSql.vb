''' <summary>
''' Serializable data holders that describe query conditions and field values, each paired with a
''' collection backed by an ArrayList. ConditionItem holds what BuildSql needs for one WHERE
''' fragment: brackets, field name, value, data type, comparison and logic operator.
''' ConditionCollection keeps the items in insertion order, which is the order their fragments are
''' joined in. Field and FieldCollection hold a name, value and type for equality lists and support
''' lookup by position, by name or by instance. CheckedField ties a table name to a FieldCollection,
''' and CheckedCollection lists these; every collection exposes GetEnumerator so For Each can walk
''' it.
''' </summary>
<Serializable()> _
Public Class ConditionItem
#Region "Properties"
    ''' <summary>
    ''' Brackets default to Zero, so an item with no brackets set adds none; the other enum fields
    ''' start at their type's default value.
    ''' </summary>
    Private m_leftBracket As LeftBracketOp = LeftBracketOp.Zero
    Public Property LeftBracket() As LeftBracketOp
        Get
            Return m_leftBracket
        End Get
        Set(ByVal Value As LeftBracketOp)
            m_leftBracket = Value
        End Set
    End Property
    Private m_rightBracket As RightBracketOp = RightBracketOp.Zero
    Public Property RightBracket() As RightBracketOp
        Get
            Return m_rightBracket
        End Get
        Set(ByVal Value As RightBracketOp)
            m_rightBracket = Value
        End Set
    End Property
    ''' <summary>
    ''' FldName goes into the SQL as given, without quoting.
    ''' </summary>
    Private m_fldName As String
    Public Property FldName() As String
        Get
            Return m_fldName
        End Get
        Set(ByVal Value As String)
            m_fldName = Value
        End Set
    End Property
    ''' <summary>
    ''' FldValue is formatted according to FldDataType and CompareOp when the SQL is built.
    ''' </summary>
    Private m_fldValue As String
    Public Property FldValue() As String
        Get
            Return m_fldValue
        End Get
        Set(ByVal Value As String)
            m_fldValue = Value
        End Set
    End Property
    Private m_fldDataType As FieldDataType
    Public Property FldDataType() As FieldDataType
        Get
            Return m_fldDataType
        End Get
        Set(ByVal Value As FieldDataType)
            m_fldDataType = Value
        End Set
    End Property
    Private m_compareOp As CompareOp
    Public Property CompareOp() As CompareOp
        Get
            Return m_compareOp
        End Get
        Set(ByVal Value As CompareOp)
            m_compareOp = Value
        End Set
    End Property
    ''' <summary>
    ''' LogicOp joins this item to the one before it; for the first item in a collection the
    ''' operator word is removed.
    ''' </summary>
    Private m_logicOp As LogicOp
    Public Property LogicOp() As LogicOp
        Get
            Return m_logicOp
        End Get
        Set(ByVal Value As LogicOp)
            m_logicOp = Value
        End Set
    End Property
#End Region
End Class
<Serializable()> _
Public Class ConditionCollection
    ''' <summary>
    ''' Insertion order is kept, and BuildSql reads the items in that order.
    ''' </summary>
    Dim al As New ArrayList
#Region "Methods of a Collection"
    ''' <summary>
    ''' Returns the index where the item was stored.
    ''' </summary>
    Public Function Add(ByVal conditionItem As ConditionItem) As Integer
        Return al.Add(conditionItem)
    End Function
    ''' <summary>
    ''' Removes the first occurrence, and does nothing if the item is not there.
    ''' </summary>
    Public Sub Remove(ByVal conditionItem As ConditionItem)
        al.Remove(conditionItem)
    End Sub
    Public ReadOnly Property Count() As Integer
        Get
            Return al.Count
        End Get
    End Property
    Default Public Property Item(ByVal index As Integer) As ConditionItem
        Get
            Return CType(al.Item(index), ConditionItem)
        End Get
        Set(ByVal Value As ConditionItem)
            al.Item(index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Matching uses Equals, which ConditionItem as shown does not override, so only the same
    ''' instance is found; no match throws IndexOutOfRangeException.
    ''' </summary>
    Default Public Property Item(ByVal index As ConditionItem) As ConditionItem
        Get
            Dim obj As Object
            For Each obj In al
                If obj.Equals(index) Then
                    Return CType(obj, ConditionItem)
                End If
            Next
            'not found, throw exception
            Throw New System.IndexOutOfRangeException
        End Get
        Set(ByVal Value As ConditionItem)
            ' The getter runs first and throws if the item is not there; otherwise the first
            ' matching position is overwritten.
            Dim i As Integer = al.IndexOf(Me.Item(index))
            al.Item(i) = Value
        End Set
    End Property
    Public Sub Clear()
        al.Clear()
    End Sub
    ''' <summary>
    ''' Providing GetEnumerator lets For Each walk the collection, as BuildSqlByConditionCollection
    ''' does.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator
        Return al.GetEnumerator
    End Function
#End Region
End Class

<Serializable()> _
Public Class Field
#Region "Properties"
    Private m_fldName As String
    Public Property FldName() As String
        Get
            Return m_fldName
        End Get
        Set(ByVal Value As String)
            m_fldName = Value
        End Set
    End Property
    Private m_fldValue As String
    Public Property FldValue() As String
        Get
            Return m_fldValue
        End Get
        Set(ByVal Value As String)
            m_fldValue = Value
        End Set
    End Property
    Private m_fldDataType As FieldDataType
    Public Property FldDataType() As FieldDataType
        Get
            Return m_fldDataType
        End Get
        Set(ByVal Value As FieldDataType)
            m_fldDataType = Value
        End Set
    End Property
#End Region
End Class
<Serializable()> _
Public Class FieldCollection
    Dim al As New ArrayList
#Region "Methods of a Collection"
    Public Function Add(ByVal field As Field) As Integer
        Return al.Add(field)
    End Function
    Public Sub Remove(ByVal field As Field)
        al.Remove(field)
    End Sub
    Public ReadOnly Property Count() As Integer
        Get
            Return al.Count
        End Get
    End Property
    Default Public Property Item(ByVal index As Integer) As Field
        Get
            Return CType(al.Item(index), Field)
        End Get
        Set(ByVal Value As Field)
            al.Item(index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Finds the first field whose name equals index exactly, including case, and throws
    ''' IndexOutOfRangeException if there is none.
    ''' </summary>
    Default Public Property Item(ByVal index As String) As Field
        Get
            For Each obj As Object In al
                If CType(obj, Field).FldName = index Then
                    Return CType(obj, Field)
                End If
            Next
            Throw New System.IndexOutOfRangeException
        End Get
        Set(ByVal Value As Field)
            ' Replaces the first field with that name; if there is none, the getter throws.
            Dim i As Integer = al.IndexOf(Me.Item(index))
            al.Item(i) = Value
        End Set
    End Property
    ''' <summary>
    ''' Matches by Equals, which here means the same Field instance, since Field does not override
    ''' it.
    ''' </summary>
    Default Public Property Item(ByVal index As Field) As Field
        Get
            Dim obj As Object
            For Each obj In al
                If obj.Equals(index) Then
                    Return CType(obj, Field)
                End If
            Next
            'not found, throw exception
            Throw New System.IndexOutOfRangeException
        End Get
        Set(ByVal Value As Field)
            Dim i As Integer = al.IndexOf(Me.Item(index))
            al.Item(i) = Value
        End Set
    End Property
    Public Sub Clear()
        al.Clear()
    End Sub
    ''' <summary>
    ''' Unlike the string indexer, this compares names without regard to case and also requires the
    ''' same data type: "id" as FldNumber matches "ID" as FldNumber but not "ID" as FldString. A
    ''' Nothing argument returns False.
    ''' </summary>
    Public Function ContainsField(ByVal field As Field) As Boolean
        If field Is Nothing Then
            Return False
        End If
        For Each f As Field In Me
            ' Every stored field and the argument need a FldName that is not Nothing, because
            ' ToUpper is called on both.
            If f.FldName.ToUpper = field.FldName.ToUpper AndAlso f.FldDataType = field.FldDataType Then
                Return True
            End If
        Next
        Return False
    End Function
    Public Function GetEnumerator() As System.Collections.IEnumerator
        Return al.GetEnumerator
    End Function
#End Region
End Class
<Serializable()> _
Public Class CheckedField
#Region "Properties"
    ''' <summary>
    ''' TableName is the table that the Fields belong to.
    ''' </summary>
    Private m_tableName As String
    Public Property TableName() As String
        Get
            Return m_tableName
        End Get
        Set(ByVal Value As String)
            m_tableName = Value
        End Set
    End Property

    Private m_fc As FieldCollection
    Public Property Fields() As FieldCollection
        Get
            Return m_fc
        End Get
        Set(ByVal Value As FieldCollection)
            m_fc = Value
        End Set
    End Property
#End Region
End Class
<Serializable()> _
Public Class CheckedCollection
    Dim al As New ArrayList
#Region "Methods of a Collection..."
    ''' <summary>
    ''' Unlike the other collections, Add returns no index here.
    ''' </summary>
    Public Sub Add(ByVal cf As CheckedField)
        al.Add(cf)
    End Sub
    Public Sub Remove(ByVal cf As CheckedField)
        al.Remove(cf)
    End Sub
    ''' <summary>
    ''' Count here is a method, while the other collections expose Count as a property.
    ''' </summary>
    Public Function Count() As Integer
        Return al.Count
    End Function
    Default Public Property Item(ByVal index As Integer) As CheckedField
        Get
            Return CType(al.Item(index), CheckedField)
        End Get
        Set(ByVal Value As CheckedField)
            al.Item(index) = Value
        End Set
    End Property
    Public Sub Clear()
        al.Clear()
    End Sub
    Public Function GetEnumerator() As System.Collections.IEnumerator
        Return al.GetEnumerator
    End Function
#End Region
End Class
