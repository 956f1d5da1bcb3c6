Imports DevExpress.XtraGrid.Views.Tile
''' <summary>
''' Tile (card) layout of a data page whose TNB_SQL.BS_OTHER is 'Y'. frmMainData binds the rows to
''' gridControl1, reads the focused card's c_Bill_ID through tileView1, and shows its status text in
''' BarStaticItem1.
''' </summary>
Public Class DataTileView
    Public mfrmMainData As frmMainData = Nothing

    ''' <summary>
    ''' Each bound table gets a card template of its visible columns, one line per column (c_Bill_ID
    ''' only carries the key and is not shown).
    ''' </summary>
    Private Sub gridControl1_DataSourceChanged(sender As Object, e As EventArgs) Handles gridControl1.DataSourceChanged
        Try
            Dim table As DataTable = TryCast(gridControl1.DataSource, DataTable)
            If table Is Nothing Then Exit Sub
            tileView1.TileTemplate.Clear()
            Dim i As Integer = 0
            For Each col As DataColumn In table.Columns
                If col.ColumnName <> "c_Bill_ID" Then
                    Dim el As New TileViewItemElement()
                    el.Column = tileView1.Columns(col.ColumnName)
                    el.RowIndex = i
                    el.Text = col.ColumnName & "："
                    tileView1.TileTemplate.Add(el)
                    i += 1
                    If i >= 5 Then Exit For
                End If
            Next
        Catch ex As Exception
            ShowError(ex, "DataTileView", Nothing, False)
        End Try
    End Sub
End Class
