Option Strict Off
Option Explicit On
Partial Friend Class deve
	Inherits System.Windows.Forms.Form

	Private Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
	
	Private Sub Label2_Click()
		
	End Sub
	
	Private Sub Text1_Change()
		
	End Sub
	
	Private Sub Command4_Click()
		
	End Sub
	
	''' <summary>
	''' Closing here still raises FormClosed, so the two text values are handed to Form1 even when
	''' this button is used.
	''' </summary>
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		Me.Close()
	End Sub

    Private Sub deve_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
    End Sub

    Private Sub deve_BackgroundImageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.BackgroundImageChanged

    End Sub

    ''' <summary>
    ''' Runs after every close, whether the code was accepted or rejected in Command1_Click, so
    ''' Form1 always receives the shown key and whatever was typed.
    ''' </summary>
    Private Sub deve_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.AC = Cle1.Text
        Form1.AR = cle2.Text
    End Sub

    Private Sub deve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub deve_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim SC As Double

        ' GetSetting returns a string, with "0" when no value is stored; with Option Strict Off it
        ' is converted implicitly to Double, and a non-numeric stored value would throw here.
        SC = GetSetting("ListVCan", "Process", "FLC", "0")

        ' Cos stays within -1 to 1, so the absolute integer part is between 0 and 1000000000
        ' before the fixed offset is added; the trailing "C" is ignored later because Val stops
        ' reading at the first non-digit.
        Cle1.Text = CStr(Math.Abs(Int(Math.Cos(SC) * 1000000000)) + 4138003975) & "C"

    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim MSG As String
        Dim NLS As String
        Dim Msg2 As String
        Dim CdeClien As Double
        Dim CleTempo As Double

        Dim Chaine As String
        Dim Chaine2 As String
        Dim fPath As String
        Dim i As Integer
        NLS = vbCrLf


        ' Val turns an empty or non-numeric box into 0 instead of raising an error.
        CleTempo = Val(Cle1.Text)
        CdeClien = Val(cle2.Text)

        ' The typed code must equal, as an exact Double, the whole part of the combined divisions
        ' of the shown key plus a fixed offset.
        If CdeClien = (Int(CleTempo / 3.4 - CleTempo / 4.9 + CleTempo / 10.9) + 129096897) Then
            Dim A As Double
            Dim B As Double
            Dim E As Double
            Dim C As Double
            Dim D As Double
            Dim t As String

            MSG = GetSetting("ListVCan", "Process", "FLC", "0")


            ' E depends only on the stored setting, so the same setting always gives the same
            ' value written at record 4.
            E = Math.Abs(Int(Math.Cos(MSG) * 1000000)) + Math.Abs(Int(Math.Sin(MSG) * 1000000)) + 28401586

            t = CStr(E)

            Dim Chemin2 As String

            Chemin2 = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\System"

            fPath = Chemin2 & "\DriverN.dat"
            i = FreeFile()
            ' Random mode with 15-byte records; each string put this way carries a length prefix,
            ' and all five values here are at most ten digits, so they fit one record each.
            FileOpen(i, fPath, OpenMode.Random, , , 15)
            ' A, B, C and D come from Rnd and serve as the surrounding records 1, 2, 3 and 5.
            A = Int((1000000 * Rnd()) + 24878753)
            B = Int((50000111 * Rnd()) + 1005512453)
            C = Int((1000000 * Rnd()) + 245443)
            D = Int((7455000 * Rnd()) + 2002453)

            Chaine = CStr(A)
            Chaine2 = CStr(B)
            Dim Chaine3 As String
            Chaine3 = CStr(C)
            Dim Chaine4 As String
            Chaine4 = CStr(D)


            FilePut(i, Chaine, 1)

            FilePut(i, Chaine2, 2)
            FilePut(i, Chaine3, 3)
            FilePut(i, t, 4)
            FilePut(i, Chaine4, 5)

            FileClose(i)

            ' These assignments switch Form1 into its full-licence state for the current session.
            Form1.ComboBanque.Tag = 1

            Form1.Text = "Chèque Express Canada - Version Complète"
            Form1.DévérToolStripMenuItem.Enabled = False

            Form1.STATUTLICENCE = 3

            Msg2 = " Chèque Express Canada a été enregistré avec succés !" & NLS & " Vous disposez maintenant de la version complète. "
            MsgBox(Msg2, MsgBoxStyle.OkOnly, "Félicitation ")

        Else

            ' The empty loop only busy-waits, delaying the error message on the UI thread.
            Dim I2 As Integer
            For I2 = 0 To 5000000 ' beaucoup de chiffres
            Next
            MsgBox(" Code non valide", MsgBoxStyle.OkOnly, "Erreur")

        End If

        Form1.LANCEUNIQUE = 0 ' on met à zéro pour relancer le test !
        Me.Close()

    End Sub

    Private Sub Cle1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cle1.TextChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Command4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command4.Enter

    End Sub

    ''' <summary>
    ''' Clears the entry box and puts the cursor there each time the form appears.
    ''' </summary>
    Private Sub deve_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        cle2.Text = ""
        cle2.Focus()
    End Sub

    Private Sub cle2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cle2.LostFocus
    End Sub

    Private Sub cle2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cle2.TextChanged

    End Sub
End Class
