''' <summary>
''' Lists workbooks between two picked dates and deletes the selected ones, all through filwrk:
''' Button1 clears it and runs datfle, Button2 hands chosen names to fledelt, and both redraw the
''' boxes with dtlist; Button3 returns to Form2.
''' </summary>
Public Class Form4

    Public filwrk As New dofile()

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        filwrk.clrlist()
        filwrk.datfle(DateTimePicker1.Value, DateTimePicker2.Value)
        dtlist()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dellst As New List(Of String)
        For Each i As Integer In ListBox1.SelectedIndices
            ' A row's index is used as the dtflnm index, so the boxes must keep dtlist's order.
            dellst.Add(filwrk.dtflnm(i))
        Next
        filwrk.fledelt(dellst)
        dtlist()
    End Sub

    ' Names beside their dates, in datfle's order.
    Private Sub dtlist()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        For i As Integer = 0 To filwrk.dtnme.Count - 1
            ListBox1.Items.Add(filwrk.dtnme(i))
            ListBox2.Items.Add(filwrk.dttm(i))
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim shuko As New Form2()
        shuko.Show()
        Me.Close()
    End Sub
End Class
