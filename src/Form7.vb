Public Class Form7
    Private Sub SaveGridData(ByRef ThisGrid As DataGridView, ByVal Filename As String)
        ' Copies cells tab-separated, one line per row, which is the format LoadGridData splits
        ' back; a tab or line break typed into a cell would shift columns on reload. With no cell
        ' to select there is no content, and the file is written empty.
        ThisGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        ThisGrid.SelectAll()
        IO.File.WriteAllText(Filename,
        ThisGrid.GetClipboardContent()?.GetText().TrimEnd())
        ThisGrid.ClearSelection()
    End Sub

    Private Sub LoadGridData(ByRef ThisGrid As DataGridView, ByVal Filename As String)
        ' Clearing first keeps rows from doubling each time the form is shown.
        ThisGrid.Rows.Clear()
        For Each Row In My.Computer.FileSystem.ReadAllText(Filename).Split(New String() {Environment.NewLine}, StringSplitOptions.None)
            ThisGrid.Rows.Add(Split(Row, vbTab))
        Next
    End Sub


    Private Sub Form7_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        SaveGridData(DataGridView1, Application.StartupPath & "\clients.txt")
    End Sub

    Private Sub Form7_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Me.DataGridView1.CurrentRow.Cells(0).Value <> "" Then
            Start.TextBox2.Text = Me.DataGridView1.CurrentRow.Cells(0).Value
            Start.TextBox3.Text = Me.DataGridView1.CurrentRow.Cells(1).Value
            Start.TextBox4.Text = Me.DataGridView1.CurrentRow.Cells(2).Value
            Start.TextBox5.Text = Me.DataGridView1.CurrentRow.Cells(3).Value
            Start.TextBox6.Text = Me.DataGridView1.CurrentRow.Cells(4).Value
            ' Closing fires FormClosed, which saves the grid.
            Me.Close()
        End If

    End Sub

    Private Sub Form7_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Without the file the grid starts empty; the first close creates it.
        If IO.File.Exists(Application.StartupPath & "\clients.txt") = True Then
            LoadGridData(DataGridView1, Application.StartupPath & "\clients.txt")
        End If
    End Sub
End Class
