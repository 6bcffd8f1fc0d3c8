''' <summary>
''' Builds a data-entry screen at runtime: 13 labelled text boxes beside a list box that is filled
''' with names from filwrk. Clicking a name stores it in selectfle, opens it through xl and copies
''' xl.exlnet's values into the boxes below the name box. Button1 refuses an empty name or one equal
''' to selectfle, then sends every box's upper-cased text to xl and calls shsave. Button2 passes the
''' selected name to filwrk.deletst and clears the boxes, and both buttons refill the list
''' afterwards. Other buttons open Form4, Form1 or Form5.
''' </summary>
Public Class Form2

    Public filwrk As New dofile()
    Public xl As New doexcel()

    Public artxtbx As New List(Of TextBox)
    Public arlbl As New List(Of Label)

    Dim selectfle As String
    Private Sub Form2_Shown() Handles Me.Shown
      
      
        Dim a As Integer = 0
        Dim datetxtbx As TextBox
        Dim namelbl As Label
        ' Creates boxes 0 to 12 in a column with y = 80 + a * 30, so box 12 sits at y 440, and
        ' TabIndex equals the index so Tab and Enter move top to bottom.
        For a = 0 To 12
            datetxtbx = New TextBox()
            datetxtbx.Size = New System.Drawing.Size(250, 20)
            datetxtbx.Location = New System.Drawing.Point(300, 80 + a * 30)
            datetxtbx.Font = New System.Drawing.Font("ＭＳゴシック", 12, FontStyle.Bold)
            datetxtbx.ForeColor = System.Drawing.Color.Navy
            datetxtbx.TabIndex = a
            datetxtbx.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            artxtbx.Add(datetxtbx)
            Me.Controls.Add(datetxtbx)
        Next
        artxtbx(0).Focus()

        For a = 0 To 12

            namelbl = New Label
            namelbl.Size = New System.Drawing.Size(100, 20)
            namelbl.Location = New System.Drawing.Point(190, 80 + a * 30)
            namelbl.Font = New System.Drawing.Font("ＭＳゴシック", 12, FontStyle.Bold)
            namelbl.ForeColor = System.Drawing.Color.Navy
            namelbl.BorderStyle = Windows.Forms.BorderStyle.Fixed3D

            arlbl.Add(namelbl)
            Me.Controls.Add(namelbl)

        Next

        ' Each label shares its row with the text box of the same index, and index 0 holds the
        ' file name that the other handlers treat apart from the data fields.
        arlbl(0).Text = "ファル名"
        arlbl(1).Text = "得意先名"
        arlbl(2).Text = "図番"
        arlbl(3).Text = "品名"
        arlbl(4).Text = "納期"
        arlbl(5).Text = "材料"
        arlbl(6).Text = "品名"
        arlbl(7).Text = "受注数"
        arlbl(8).Text = "材料数"
        arlbl(9).Text = "材質"
        arlbl(10).Text = "加工予定数"
        arlbl(11).Text = "完成在庫"
        arlbl(12).Text = "材料サイズ"

        ' KeyPreview lets Form2_KeyPress see Enter before the focused text box does.
        Me.KeyPreview = True

        Dim fidn As String
        ListBox1.Items.Clear()

        ' arcstclr is called before opncom, and only then is firstcom read to fill the list.
        filwrk.arcstclr()
        filwrk.opncom()
        For Each fidn In filwrk.firstcom
            ListBox1.Items.Add(fidn)
        Next

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If artxtbx(0).Text = "" Then
            MsgBox("ファイル名を入力してください。")
            Return
        End If

        ' The typed name is upper-cased before the comparison, but selectfle is compared as it was
        ' clicked.
        If UCase(artxtbx(0).Text) = selectfle Then
            MsgBox("ファイル名が同一です。")
            Return
        End If

        ' Texts go to txtlst in box order, 0 through 12, and shsave runs only after all 13 have
        ' been passed.
        For Each txtbx As TextBox In artxtbx
            xl.txtlst(UCase(txtbx.Text))
        Next
        xl.shsave()

        ListBox1.Items.Clear()
        ' custom is assigned before combx is enumerated, so the refreshed list follows the name
        ' just saved.
        filwrk.custom = UCase(artxtbx(0).Text)
        For Each fl As String In filwrk.combx
            ListBox1.Items.Add(fl)
        Next


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim fn As String
        ' With nothing selected, fn is Nothing when it reaches deletst.
        fn = CType(ListBox1.SelectedItem, String)
        filwrk.deletst(fn)

        ListBox1.Items.Clear()

        Dim fnme As String
        For Each fnme In filwrk.firstcom
            ListBox1.Items.Add(fnme)
        Next

        For Each txtbx In artxtbx
            txtbx.Text = ""
        Next


    End Sub

    Private Sub Form2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' The arguments move forward, tab stops only, into nested controls, and wrap from the last
        ' control to the first; Handled stops the key from going on to the box.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then

            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            e.Handled = True
        End If
    End Sub

    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        selectfle = CType(ListBox1.SelectedItem, String)
        artxtbx(0).Text = selectfle
        xl.shopn(selectfle)
        Dim i As Integer
        ' i is incremented before use, so the first value lands in box 1 and box 0 keeps the
        ' selected name.
        For Each fl As String In xl.exlnet
            i = i + 1
            artxtbx(i).Text = fl
        Next

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim shuko As New Form4()
        shuko.Show()
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim shuko As New Form1()
        shuko.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Form5 opens alongside this form, unlike Form3 and Form4's buttons, which close it.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Dim wform5 As New Form5()
        wform5.Show()


    End Sub
End Class
