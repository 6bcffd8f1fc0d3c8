Imports WindowsApplication1

Public Class Form4Tests
    Inherits UiTest

    <Fact>
    Public Sub SearchByDatesThenDeleteTheSelected()
        Dim dir As String = tmp()
        ' DATEA carries a time of day, so its ListBox2 text shows that time, while CStr of a
        ' midnight date shows the date alone.
        Dim made As New Dictionary(Of String, Date) From {{"DATEA", #5/10/2001 9:00:00 AM#}, {"DATEB", #5/20/2001#}, {"DATEC", #7/1/2001#}}
        For Each m In made
            xls(dir & "/" & m.Key & ".xls")
            ' Set after writing, since writing the file stamps the current time.
            IO.File.SetLastWriteTime(dir & "/" & m.Key & ".xls", m.Value)
        Next
        Dim filwrk As New dofile With {.dirnme = dir}
        filwrk.allxls()
        Dim f As New Form4()
        f.Show()
        ' The range 5/1 to 5/31 takes DATEA and DATEB but not DATEC in July.
        CType(ctl(f, "DateTimePicker1"), DateTimePicker).Value = #5/1/2001#
        CType(ctl(f, "DateTimePicker2"), DateTimePicker).Value = #5/31/2001#
        CType(ctl(f, "Button1"), Button).PerformClick()
        Dim names As List(Of String) = items(f, "ListBox1")
        Assert.Equal({"DATEA", "DATEB"}, names.OrderBy(Function(n) n))
        Assert.Equal(names.Select(Function(n) CStr(made(n))), items(f, "ListBox2"))

        ' Nothing selected: nothing deleted.
        CType(ctl(f, "Button2"), Button).PerformClick()
        Assert.Equal(names, items(f, "ListBox1"))
        Assert.True(IO.File.Exists(dir & "/DATEA.xls"))

        ' This makes DATEA's row the only selected index, which Button2 maps through dtflnm.
        CType(ctl(f, "ListBox1"), ListBox).SelectedItem = "DATEA"
        CType(ctl(f, "Button2"), Button).PerformClick()
        Assert.False(IO.File.Exists(dir & "/DATEA.xls"))
        Assert.Equal({"DATEB"}, items(f, "ListBox1"))
        ' The test's own dofile is searched, so the delete must also have dropped DATEA from the
        ' shared index, leaving DATEB and DATEC.
        filwrk.txtchg("DATE")
        Assert.Equal({"DATEB", "DATEC"}, filwrk.dict.Values.OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub BackShowsForm2AndClosesForm4()
        ' The Form2 opened by the back button lists this empty folder.
        Dim filwrk As New dofile With {.soursdir = tmp()}
        Dim f As New Form4()
        f.Show()
        run(Sub() CType(ctl(f, "Button3"), Button).PerformClick())
        Assert.True(f.IsDisposed)
        Assert.Single(Application.OpenForms.OfType(Of Form2)())
    End Sub
End Class

Public Class Form5Tests
    Inherits UiTest

    <Fact>
    Public Sub ListsTheTemplates()
        Dim dir As String = tmp()
        xls(dir & "/TPLX1.xls")
        xls(dir & "/TPLX2.xls")
        Dim filwrk As New dofile With {.soursdir = dir}
        filwrk.arcstclr()
        filwrk.opncom()
        Dim f As New Form5()
        f.Show()
        ' ListBox1 is filled on Shown, so pump lets that event run.
        pump()
        Assert.Equal({"TPLX1", "TPLX2"}, items(f, "ListBox1").OrderBy(Function(n) n))
    End Sub
End Class
