Imports WindowsApplication1

Public Class Form1Tests
    Inherits UiTest

    Private Function shown(Optional ByVal pcname As String = Nothing) As Form1
        ' pcname is set before Show, so the form's load and shown handlers see it, and pump lets
        ' them run.
        Dim f As New Form1 With {.pcname = pcname}
        f.Show()
        pump()
        Return f
    End Function

    <Fact>
    Public Sub SearchListsNamesWithTheirDatesByPrefix()
        Dim dir As String = tmp()
        For Each n As String In {"FINDAB1", "FINDAB2", "FINDC"}
            xls(dir & "/" & n & ".xls")
        Next
        Dim filwrk As New dofile With {.dirnme = dir}
        ' The files exist before allxls runs, so the index holds all three; the lower-case search
        ' still finds both FINDAB names but not FINDC.
        filwrk.allxls()
        Dim f As Form1 = shown()
        ctl(f, "TextBox1").Text = "findab"
        Dim names As List(Of String) = items(f, "ListBox1")
        Assert.Equal({"FINDAB1", "FINDAB2"}, names.OrderBy(Function(n) n))
        ' ListBox2 holds each name's last write time as CStr gives it, row for row with ListBox1.
        Assert.Equal(names.Select(Function(n) CStr(IO.File.GetLastWriteTime(dir & "/" & n & ".xls"))), items(f, "ListBox2"))
        ctl(f, "TextBox1").Text = "FINDX"
        Assert.Empty(items(f, "ListBox1"))
        Assert.Empty(items(f, "ListBox2"))
    End Sub

    <Fact>
    Public Sub NextPageShowsForm2AndClosesForm1()
        Dim filwrk As New dofile With {.soursdir = tmp()}
        Dim f As Form1 = shown()
        run(Sub() CType(ctl(f, "Button1"), Button).PerformClick())
        Assert.True(f.IsDisposed)
        Assert.Single(Application.OpenForms.OfType(Of Form2)())
    End Sub

    ' Form3 sets pcname on SPC01 alone; a Form1 made again (Form2's back button) has none.
    <Fact>
    Public Sub WatcherStartedOnceIndexesANewWorkbook()
        Dim dir As String = tmp()
        Dim filwrk As New dofile With {.dirnme = dir}
        ' The SPC01 form only starts the watcher; the second form, with no pcname, is the one
        ' searched, and the two waits give the watcher time to start and then to see the new file.
        shown("SPC01")
        Dim f As Form1 = shown()
        pump(3000)
        xls(dir & "/WATCHED1.xls")
        pump(3000)
        boxes.Clear()
        run(Sub() ctl(f, "TextBox1").Text = "WATCHED")
        Assert.Equal({"WATCHED1"}, items(f, "ListBox1"))
        Assert.Empty(boxes)
    End Sub
End Class
