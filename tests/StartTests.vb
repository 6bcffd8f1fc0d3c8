Imports WindowsApplication1

Public Class StartTests
    <Fact>
    Public Sub LoaderListsTemplatesIndexesWorkbooksAndShowsForm1()
        ' The fixed share folder the program reads at start holds templates in source and
        ' workbooks at its top; because it is shared, the files are deleted in Finally.
        Dim share As String = "/SPC01/Users/Public/Pictures/現品票"
        Dim made As String() = {share & "/source/STARTTPL1.xls", share & "/source/STARTTPL2.xls", share & "/STARTREC.xls"}
        For Each p As String In made
            xls(p)
        Next
        boxes.Clear()
        Dim shown As Form1 = Nothing
        Try
            ' As the program starts: its entry point runs until every form is closed.
            run(Sub()
                    Dim t As New Timer With {.Interval = 200}
                    ' Polls for Form1 and closes it, which ends the entry point's run; without it
                    ' Invoke would never return.
                    AddHandler t.Tick, Sub()
                                           shown = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                                           If shown IsNot Nothing Then t.Stop() : shown.Close()
                                       End Sub
                    t.Start()
                    GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                End Sub)
            Assert.NotNull(shown)
            Assert.Empty(boxes)
            ' A fresh dofile still sees what the start filled in.
            Dim filwrk As New dofile()
            Assert.Contains("STARTTPL1", filwrk.firstcom)
            Assert.Contains("STARTTPL2", filwrk.firstcom)
            filwrk.txtchg("START")
            ' Three hits: the two templates in source and the workbook at the top are all indexed.
            Assert.Equal(3, filwrk.dict.Count)
        Finally
            For Each p As String In made
                IO.File.Delete(p)
            Next
        End Try
    End Sub
End Class
