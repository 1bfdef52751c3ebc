Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine

Module Functions

    Public Sub datagradiviewwared2()
        Try
            ' With fewer than two rows this index would be negative, so the grid is not scrolled
            ' then, and the columns are still reordered below.
            If wared2.DataGridView1.RowCount > 1 Then wared2.DataGridView1.FirstDisplayedScrollingRowIndex = wared2.DataGridView1.RowCount - 2
            ' Needs at least 22 columns; a failure partway keeps only the positions already set.
            wared2.DataGridView1.Columns.Item(20).DisplayIndex = 0
            wared2.DataGridView1.Columns.Item(3).DisplayIndex = 1
            wared2.DataGridView1.Columns.Item(2).DisplayIndex = 2
            wared2.DataGridView1.Columns.Item(0).DisplayIndex = 3
            wared2.DataGridView1.Columns.Item(1).DisplayIndex = 4
            wared2.DataGridView1.Columns.Item(5).DisplayIndex = 5
            wared2.DataGridView1.Columns.Item(14).DisplayIndex = 6
            wared2.DataGridView1.Columns.Item(6).DisplayIndex = 7
            wared2.DataGridView1.Columns.Item(4).DisplayIndex = 8
            wared2.DataGridView1.Columns.Item(21).DisplayIndex = 9
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Readies a search's grid for Mono, before it is bound. Mono does not size rows to their font,
    ''' and draws no text taller than the row; set on rows already there, AutoSizeRowsMode shrinks
    ''' them to the default font. Its grid also loses a row when the search refills the table while
    ''' it offers a new row.
    ''' </summary>
    Public Sub searchgrid(ByVal grid As DataGridView)
        grid.RowTemplate.Height = 30
        grid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        grid.AllowUserToAddRows = False
    End Sub

    ''' <summary>
    ''' Opens BookInfo on the row clicked in a search. The searches' cells follow their select list,
    ''' where 0 is ID and 12 is asd11; year is the one their grid lists.
    ''' </summary>
    Public Sub searchbookinfo(ByVal search As Form, ByVal row As DataGridViewRow, ByVal year As String)
        Try
            BookInfo.TextBox1.Text = row.Cells(1).Value
            BookInfo.TextBox2.Text = row.Cells(2).Value
            BookInfo.TextBox3.Text = row.Cells(3).Value
            BookInfo.TextBox4.Text = row.Cells(4).Value
            BookInfo.TextBox5.Text = row.Cells(5).Value
            BookInfo.TextBox6.Text = row.Cells(6).Value
            BookInfo.TextBox7.Text = row.Cells(7).Value
            BookInfo.TextBox9.Text = row.Cells(12).Value
            BookInfo.TextBox8.Text = year
            BookInfo.MdiParent = search.MdiParent
            BookInfo.Show()
        Catch ex As Exception
            MsgBox("اختر صف أخر")
        End Try
    End Sub

End Module
