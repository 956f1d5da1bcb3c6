' Fills two ListBoxes in parallel from one query: display names go into one and the matching
' values into the other at the same index. Get_SYS_DATA builds the SQL from the table, filter and
' field-name properties, runs it through AppDB.getDataSet, and preselects the row whose value
' equals mStrValue. When asked to, it also links the two lists so that choosing a name selects the
' value at the same index. The list and field properties must be set before Get_SYS_DATA is
' called.
Imports System.Data
Imports System.Windows.Forms

Public Class ListData
    ''' <summary>
    ''' Gate for the selection handler, which copies the index only while this is True.
    ''' </summary>
    Private booChange As Boolean = False
    Private listName As ListBox
    Private listValue As ListBox
    Private strTable As String
    Private strQuery As String
    Private strSql As String
    Private strNameField As String
    Private strValueField As String
    Private strName As String
    Private strValue As String
    Public Property mListName() As ListBox
        Get
            Return listName
        End Get
        Set(ByVal value As ListBox)
            listName = value
        End Set
    End Property
    Public Property mListValue() As ListBox
        Get
            Return listValue
        End Get
        Set(ByVal value As ListBox)
            listValue = value
        End Set
    End Property
    Public Property mStrTable() As String
        Get
            Return strTable
        End Get
        Set(ByVal value As String)
            strTable = value
        End Set
    End Property
    Public Property mStrQuery() As String
        Get
            Return strQuery
        End Get
        Set(ByVal value As String)
            strQuery = value
        End Set
    End Property
    Public Property mStrSql() As String
        Get
            Return strSql
        End Get
        Set(ByVal value As String)
            strSql = value
        End Set
    End Property
    Public Property mStrNameField() As String
        Get
            Return strNameField
        End Get
        Set(ByVal value As String)
            strNameField = value
        End Set
    End Property
    Public Property mStrValueField() As String
        Get
            Return strValueField
        End Get
        Set(ByVal value As String)
            strValueField = value
        End Set
    End Property
    Public Property mStrName() As String
        Get
            Return strName
        End Get
        Set(ByVal value As String)
            strName = value
        End Set
    End Property
    Public Property mStrValue() As String
        Get
            Return strValue
        End Get
        Set(ByVal value As String)
            strValue = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the query when no SQL was given. For example, table "T", filter "A=1", name field "N"
    ''' and value field "V" give "select * from T where A=1", which becomes "select N,V from T where
    ''' A=1".
    ''' </summary>
    Public Sub Get_SYS_DATA(sysParams As String(), Optional ByVal booUnion As Boolean = True)
        Dim strI As String = ""
        Dim datRow1 As DataRow
        If strNameField <> "" Then
            strI = strNameField
        End If
        If strValueField <> "" Then
            If strI <> "" Then
                strI = strI & "," & strValueField
            Else
                strI = strValueField
            End If
        End If
        If strSql = "" Then
            strSql = "select * from " & strTable
        End If
        If strQuery <> "" Then
            strSql += " where " + strQuery
        End If
        If strI <> "" Then
            ' Replace swaps every asterisk in the statement for the field list.
            strSql = Replace(strSql, "*", strI)
        End If
        Dim list As Integer = 0
        Dim select_list As Integer = 0
        Dim dataSet As DataSet = AppDB.getDataSet(sysParams, strSql, Nothing)
        listName.Items.Clear()
        listValue.Items.Clear()
        ' select_list stays 0 if no value matches, so the first item is chosen. If several rows
        ' match, the last one wins.
        If dataSet.Tables(0).Rows.Count > 0 Then
            datRow1 = dataSet.Tables(0).Rows(0)
            For Each datRow1 In dataSet.Tables(0).Rows
                ' Both field names must be columns in the result, because each row is read by
                ' column name.
                listName.Items.Add(datRow1(strNameField).ToString)
                listValue.Items.Add(datRow1(strValueField).ToString)
                If (datRow1(strValueField).ToString = strValue) Then
                    select_list = list
                End If
                list += 1
            Next
        End If
        booChange = False
        ' The handler copies the name list's selected index onto the value list.
        If booUnion Then
            AddHandler listName.SelectedIndexChanged, AddressOf comName_SelectedIndexChanged
        End If
        booChange = True
        ' Setting SelectedIndex fires SelectedIndexChanged. Because booChange is already True, a
        ' linked value list moves to the same row.
        If (listName.Items.Count > 0) Then
            listName.SelectedIndex = select_list
        End If
    End Sub
    ''' <summary>
    ''' Relies on both lists having the same count, which holds because Get_SYS_DATA adds to them in
    ''' pairs.
    ''' </summary>
    Private Sub comName_SelectedIndexChanged(sender As Object, e As EventArgs)
        If booChange Then
            listValue.SelectedIndex = listName.SelectedIndex
        End If
    End Sub

End Class
