''' <summary>
''' Picks working folders from the computer name, sets them on a new Form1, dofile and doexcel, then
''' calls filwrk.opncom and filwrk.allxls before showing Form1 and closing itself. Any other machine
''' name leaves every folder unset.
''' </summary>
Public Class Form3
    Const FILE_SPC01 As String = "C:\Users\Public\Pictures\現品票"
    Const FILE_ETCT As String = "\\SPC01\Users\Public\Pictures\現品票"
    Const FILE_STAFF As String = "C:\現品票"
    Const SOURCE_XL As String = "\source"

    Const SPC01 As String = "SPC01"
    Const SPC02 As String = "SPC02"
    Const SPC03 As String = "SPC03"
    Const STAFFPC As String = "STAFF-PC"
    Private Sub Form3_Shown() Handles Me.Shown
        Dim wform1 As New Form1()
        Dim filwrk As New dofile()
        Dim xl As New doexcel()

        ' Each branch needs an exact, case-sensitive match with a constant.
        Dim Sname As String = System.Windows.Forms.SystemInformation.ComputerName

        ' Only SPC01 uses the local folder and sets pcname on Form1.
        If Sname = SPC01 Then
            wform1.dirpas = FILE_SPC01
            filwrk.dirnme = FILE_SPC01
            filwrk.soursdir = FILE_SPC01 & SOURCE_XL
            xl.dirpas = FILE_SPC01 & SOURCE_XL
            wform1.pcname = Sname
        ElseIf Sname = SPC02 Then
            wform1.dirpas = FILE_ETCT
            filwrk.dirnme = FILE_ETCT
            filwrk.soursdir = FILE_ETCT & SOURCE_XL
            xl.dirpas = FILE_ETCT & SOURCE_XL
        ElseIf Sname = SPC03 Then
            wform1.dirpas = FILE_ETCT
            filwrk.dirnme = FILE_ETCT
            filwrk.soursdir = FILE_ETCT & SOURCE_XL
            xl.dirpas = FILE_ETCT & SOURCE_XL
        ElseIf Sname = STAFFPC Then
            wform1.dirpas = FILE_STAFF
            filwrk.dirnme = FILE_STAFF
            filwrk.soursdir = FILE_STAFF & SOURCE_XL
            xl.dirpas = FILE_STAFF & SOURCE_XL

        End If


        ' Both calls come after dirnme and soursdir are assigned.
        filwrk.opncom()
        filwrk.allxls()

        wform1.Show()
        Me.Close()
    End Sub

End Class
