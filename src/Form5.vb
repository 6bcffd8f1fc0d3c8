''' <summary>
''' Fills ListBox1 from filwrk.combx once shown, and each click stores the selected entry, or
''' Nothing, in filwrk.listpro.
''' </summary>
Public Class Form5

    Public filwrk As New dofile()

    Private Sub Form5_Shown() Handles Me.Shown
        For Each fl As String In filwrk.combx
            ListBox1.Items.Add(fl)
        Next
    End Sub

    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        filwrk.listpro = CType(ListBox1.SelectedItem, String)
    End Sub
End Class
