' Helpers for the tests: workbooks, a message pump, and the clicks a user makes.
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.Util

Module Ui
    ' The 12 cells that doexcel.shopn reads, in its order.
    Public ReadOnly cells As String() = {"4k", "6k", "8k", "4ck", "6ck", "8CC", "4db", "6db", "8db", "4dy", "6dy", "8dy"}

    ' Titles of the message boxes that were shown (and closed) while run ran.
    Public boxes As New List(Of String)

    ' Writes an .xls whose 12 cells hold v & "1" to v & "12" (all empty when v is empty).
    Public Sub xls(ByVal path As String, Optional ByVal v As String = "")
        Dim book As New HSSFWorkbook()
        Dim sheet = book.CreateSheet("Sheet1")
        For i As Integer = 0 To 11
            Dim r As Integer = CInt(cells(i).Substring(0, 1)) - 1
            Dim c As Integer = CellReference.ConvertColStringToIndex(cells(i).Substring(1))
            If v <> "" Then CellUtil.GetCell(CellUtil.GetRow(r, sheet), c).SetCellValue(v & (i + 1))
        Next
        Using fs As New IO.FileStream(path, IO.FileMode.Create)
            book.Write(fs)
        End Using
    End Sub

    ' A new empty folder, written with /.
    Public Function tmp() As String
        Dim d As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(d)
        Return d
    End Function

    ' Lets the forms handle what is queued for them.
    Public Sub pump(Optional ByVal ms As Integer = 300)
        Dim until As Date = Now.AddMilliseconds(ms)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ' Runs act, which may open a modal message box: a timer closes each one and notes its title.
    Public Sub run(ByVal act As Action)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then boxes.Add(f.Text) : f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            act()
            pump()
        Finally
            t.Stop()
        End Try
    End Sub

    Public Function ctl(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    ' Closes every form a test left open.
    Public Sub closeall()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        pump(50)
    End Sub

    Public Function items(ByVal f As Form, ByVal name As String) As List(Of String)
        Return CType(ctl(f, name), ListBox).Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList()
    End Function

    ' A key typed into a control, as the window system hands it on.
    Public Sub key(ByVal c As Control, ByVal ch As Char)
        Dim m As Message = Message.Create(c.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {m})
    End Sub

    ' A mouse click on a list's selected item, as the form sees it.
    Public Sub click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
End Module

' A test class that shows forms: whatever it leaves open is closed after each test.
Public MustInherit Class UiTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        closeall()
    End Sub
End Class
