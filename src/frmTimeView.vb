''' <summary>
''' Shows calculation rows in the vTimeView grid, backed by the calc table of CalcdataDataSet. Load
''' fills that table through CalcTableAdapter. addrow appends a period, NetGrowth and Total row,
''' then tries to save the dataset through OleDbDataAdapter1 over OleDbConnection2, ignoring any
''' save failure. Clicking the form clears the table, resizing keeps the grid fitted to the client
''' area, and scrollDataGrid brings the last row into view.
''' </summary>
Public Class frmTimeView
    Private Sub frmTimeView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

        ' Rows.Clear drops the rows without marking them deleted, so a later Update does not
        ' remove them from the database.
        CalcdataDataSet.Tables("calc").Rows.Clear()

    End Sub
    Private Sub frmTimeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the fill fails, the table stays empty and the form keeps working in memory.
            Me.CalcTableAdapter.Fill(Me.CalcdataDataSet.calc)
        Catch ex As Exception
            MsgBox("Saving Connection Failed. Everything still works but the data will not last longer than this session.")
        End Try

    End Sub

    Private Sub frmTimeView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
    Public Sub addrow(ByVal period As Decimal, ByVal netgrowth As Decimal, ByVal total As Decimal)
        Dim cel As New DataGridViewTextBoxCell
        ' The current column-1 template is kept so that, after a period-0 row is added, columns 1
        ' to 3 can go back to the normal cell look.
        Dim gcel As DataGridViewCell = vTimeView.Columns(1).CellTemplate
        Dim cell As DataGridViewColumn = vTimeView.Columns(1)
        Dim cell2 As DataGridViewColumn = vTimeView.Columns(2)
        Dim cell3 As DataGridViewColumn = vTimeView.Columns(3)

        ' A period of 0 gets a red background by giving columns 1 to 3 a red template before the
        ' row is added.
        If period = 0 Then
            cel.Style.BackColor = Color.IndianRed
            cell.CellTemplate = cel
            cell2.CellTemplate = cel
            cell3.CellTemplate = cel
        End If
        vTimeView.DefaultCellStyle.Format = "N2"
        Dim row As DataRow
        row = CalcdataDataSet.Tables("calc").NewRow
        row("period") = period
        row("NetGrowth") = netgrowth
        row("Total") = total

        CalcdataDataSet.Tables("calc").Rows.Add(row)
        Try
            OleDbConnection2.Open()
            ' Any failure to open the connection or to update is swallowed, so the new row still
            ' shows in the grid.
            OleDbDataAdapter1.Update(CalcdataDataSet)
        Catch

        End Try


        If period = 0 Then
            cell.CellTemplate = gcel
            cell2.CellTemplate = gcel
            cell3.CellTemplate = gcel
        End If

        OleDbConnection2.Close()


    End Sub
    Private Sub OleDbConnection1_InfoMessage(ByVal sender As System.Object, ByVal e As System.Data.OleDb.OleDbInfoMessageEventArgs)

    End Sub
    Private Sub frmTimeView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ReSizeDatagrid()
    End Sub
    Private Sub ReSizeDatagrid()
        ' Sized from the form's client area, inside its borders and title bar.
        vTimeView.Width = Me.ClientSize.Width - 10
        vTimeView.Height = Me.ClientSize.Height - 10

    End Sub


    Private Sub BindingSource1_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingSource1.CurrentChanged

    End Sub
    Public Sub scrollDataGrid()
        Try

            ' With no rows this index is -1, and the exception it raises is caught below.
            vTimeView.FirstDisplayedScrollingRowIndex = vTimeView.RowCount - 1
        Catch ex As Exception
            'hide, doesn't matter.
        End Try


    End Sub
    Public Sub ScrollToRow(ByVal theRow As Integer)


    End Sub

    Private Sub vTimeView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles vTimeView.CellContentClick

    End Sub

End Class
