Imports WindowsApplication1

Public Class Form2Tests
    Inherits UiTest

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own folder and template.
    ''' </summary>
    Private dir As String = tmp()
    Private f As Form2

    ' A template whose 12 cells hold q1 to q12, listed as Form3 lists it, then Form2 shown.
    Public Sub New()
        xls(dir & "/TPLQ.xls", "q")
        ' A fixed date lets the refusal test prove the file was never rewritten.
        IO.File.SetLastWriteTime(dir & "/TPLQ.xls", #1/1/2001#)
        Dim filwrk As New dofile With {.soursdir = dir}
        filwrk.arcstclr()
        filwrk.opncom()
        Dim xl As New doexcel With {.dirpas = dir}
        f = New Form2()
        f.Show()
        pump()
        ' Cleared so only boxes from the test's own actions count.
        boxes.Clear()
    End Sub

    Private Sub pick()
        ' Setting SelectedItem raises no Click, so click calls OnClick to run the form's handler.
        CType(ctl(f, "ListBox1"), ListBox).SelectedItem = "TPLQ"
        click(ctl(f, "ListBox1"))
    End Sub

    <Fact>
    Public Sub PickFillsTheBoxesAndAddSavesThemAsANewWorkbook()
        pick()
        Assert.Equal("TPLQ", f.artxtbx(0).Text)
        For i As Integer = 1 To 12
            Assert.Equal("q" & i, f.artxtbx(i).Text)
        Next
        ' Typed in lower case, the name is saved and read back as NEWQ, and the cell values come
        ' back in upper case too.
        f.artxtbx(0).Text = "newq"
        run(Sub() CType(ctl(f, "Button1"), Button).PerformClick())
        Dim back As New doexcel()
        back.shopn("NEWQ")
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(i) "Q" & i), back.exlnet)
        Assert.Equal({"NEWQ", "TPLQ"}, items(f, "ListBox1").OrderBy(Function(n) n))
        Assert.Empty(boxes)
    End Sub

    <Fact>
    Public Sub AddRefusesAnEmptyNameAndThePickedTemplatesOwn()
        pick()
        ' Each refusal shows one message box, two in all, and writes nothing.
        For Each name As String In {"", "tplq"}
            f.artxtbx(0).Text = name
            run(Sub() CType(ctl(f, "Button1"), Button).PerformClick())
        Next
        Assert.Equal(2, boxes.Count)
        Assert.Equal({dir & "/TPLQ.xls"}, IO.Directory.GetFiles(dir))
        Assert.Equal(#1/1/2001#, IO.File.GetLastWriteTime(dir & "/TPLQ.xls"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesThePickedTemplate()
        CType(ctl(f, "ListBox1"), ListBox).SelectedItem = "TPLQ"
        ' Called without run, so a message box here would block the test.
        CType(ctl(f, "Button2"), Button).PerformClick()
        Assert.False(IO.File.Exists(dir & "/TPLQ.xls"))
        Assert.Empty(items(f, "ListBox1"))
    End Sub

    <Fact>
    Public Sub EnterMovesToTheNextBox()
        Assert.True(f.artxtbx(0).Focused)
        ' Enter arrives as a character message, as typed keys do.
        key(f.artxtbx(0), ChrW(13))
        Assert.True(f.artxtbx(1).Focused)
    End Sub
End Class
