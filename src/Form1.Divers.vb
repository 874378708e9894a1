' Collects helpers of the main form. Machine identity comes from WMI: the serial of the physical
' disk under the current drive, and the BIOS serial. transform and transformDD turn a string into
' an 8-digit code. Usage and error reports go to a web page on a background thread. Web links open
' through the default browser found in the registry, with fallbacks, and OS and bitness labels are
' built for those reports. The address combo boxes keep per-line histories in the registry and
' refresh the envelope preview; cheques printed are logged to an OleDb history table.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data
Imports System.Data.OleDb
Imports System.net
Imports System.IO
Imports System.Threading


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Structure ChaineSomme
        Dim ChaineSomme1 As String
        Dim ChaineSomme2 As String
    End Structure

    ''' <summary>
    ''' Walks the WMI associations from the current logical drive to its partition, then to its disk
    ''' drive, then to the physical media, and returns that media's serial number. Returns "vide"
    ''' when no drive letter or no WMI service is found, and "err" when any step throws.
    ''' </summary>
    Private Function GetDriveSerialNumber() As String
        Dim objWMIService As Object
        Dim oDrive As Object = Nothing
        Dim colLogicalToPhysical As Object
        GetDriveSerialNumber = "vide"
        Try
            Dim strLetterDrive As String
            ' GetDirectoryRoot yields a root such as "C:\", so its first character is the drive
            ' letter used in the first query.
            strLetterDrive = IO.Directory.GetDirectoryRoot(IO.Directory.GetCurrentDirectory())
            If strLetterDrive.Length > 0 Then
                strLetterDrive = Mid(strLetterDrive, 1, 1)
            Else
                strLetterDrive = Mid(My.Application.Info.DirectoryPath, 1, 1)
            End If
            If strLetterDrive.Length = 0 Then Exit Function

            ' Binds to the local root\cimv2 namespace through a WMI moniker; every later query
            ' runs against this object.
            objWMIService = GetObject("winmgmts:root\cimv2")
            Dim oDriveLetter As String
            oDriveLetter = strLetterDrive
            GetDriveSerialNumber = "vide"
            If Not objWMIService Is Nothing Then
                colLogicalToPhysical = objWMIService.ExecQuery( _
                "REFERENCES OF {Win32_LogicalDisk='" + oDriveLetter + ":'} WHERE ResultClass = Win32_LogicalDiskToPartition")
                ' Each hop keeps only the first association returned and binds its Antecedent path
                ' to get the object one level down.
                For Each oDrive In colLogicalToPhysical
                    oDrive = GetObject("winmgmts:" & oDrive.Antecedent)
                    Exit For
                Next
                If Not oDrive Is Nothing Then
                    ' The partition's DeviceId is the key that the next REFERENCES OF query needs.
                    oDriveLetter = oDrive.DeviceId

                    colLogicalToPhysical = objWMIService.ExecQuery( _
                    "REFERENCES OF {Win32_DiskPartition='" + oDriveLetter + "'} WHERE ResultClass=Win32_DiskDriveToDiskPartition")
                    For Each oDrive In colLogicalToPhysical
                        oDrive = GetObject("winmgmts:" & oDrive.Antecedent)
                        Exit For
                    Next

                    ' The disk drive's DeviceId becomes the key of the Win32_PhysicalMedia lookup
                    ' below.
                    oDriveLetter = oDrive.DeviceId

                    ' get the hard disk properties, including serial number.
                    colLogicalToPhysical = objWMIService.ExecQuery( _
                    "REFERENCES OF {Win32_PhysicalMedia='" + oDriveLetter + "'} WHERE ResultClass=Win32_DiskDrivePhysicalMedia")
                    For Each oDrive In colLogicalToPhysical
                        oDrive = GetObject("winmgmts:" & oDrive.Antecedent)
                        Exit For
                    Next
                    ' Trim removes the surrounding spaces from the serial.
                    GetDriveSerialNumber = Trim(oDrive.SerialNumber)
                End If
            End If

        Catch ex As Exception
            GetDriveSerialNumber = "err"
        End Try
    End Function

    ''' <summary>
    ''' Turns a string into an 8-digit code. Each character code is weighted by a power of ten
    ''' according to its distance from the end. For "12": 49*10 + 50 = 540, plus 11637425 since it
    ''' is under 10000000, giving "11637965". Empty input or any error returns "".
    ''' </summary>
    Private Function transform(ByVal Num As String) As String
        Dim i, j As Integer


        Dim somme As Double = 0
        Dim chaineC As String

        transform = ""

        If Num = "" Then Exit Function

        Try

            ' Keeps only the last ten characters: for a length of 12, Mid starts at 3 and returns
            ' characters 3 to 12.
            If Num.Length > 10 Then Num = Mid(Num, Num.Length - 9, Num.Length)
            For i = 1 To Num.Length
                j = Num.Length - (i - 1)
                ' Character codes run above 9, so neighbouring weighted terms overlap in the sum
                ' instead of forming separate digits.
                somme = somme + Asc(Mid(Num, i, 1)) * 10 ^ (j - 1)
            Next
            ' Small sums are lifted to at least 8 digits, so the code below is always 8 characters
            ' long.
            If (somme < 10000000) Then
                somme = somme + 11637425
            End If
            ' The all-# format rounds to a whole number with no separators.
            chaineC = Trim(somme.ToString("########################################"))
            ' Keeps the last 8 digits of a longer result.
            If chaineC.Length > 8 Then chaineC = Mid(chaineC, chaineC.Length - 7, chaineC.Length)
            transform = chaineC


        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Like transform, but sums pairs of character codes taken from the end. For "1234":
    ''' (52+51+4)*1 + (50+49+2)*100 = 10207, plus 10881755 and then 889763, giving "11781725". With
    ''' an odd length the first character is never read, because the loop stops at index 2.
    ''' </summary>
    Private Function transformDD(ByVal Num As String) As String
        Dim i, j, k As Integer

        Dim somme As Double = 0
        Dim chaineC As String

        transformDD = ""

        If Num = "" Then Exit Function

        Try
            If Num.Length > 10 Then Num = Mid(Num, Num.Length - 9, Num.Length)
            j = 1
            For i = Num.Length To 2 Step -2
                k = Asc(Mid(Num, i, 1)) + Asc(Mid(Num, i - 1, 1))
                ' j steps 1, 3, 5, so the pairs are weighted by 10^0, 10^2, 10^4, and each pair's
                ' position i is added to its code sum.
                somme = somme + (k + i) * 10 ^ (j - 1)
                j = j + 2
            Next
            If (somme < 10000000) Then
                somme = somme + 10881755
            End If
            ' Added whether or not the lift above applied.
            somme = somme + 889763
            chaineC = Trim(somme.ToString("########################################"))
            If chaineC.Length > 8 Then chaineC = Mid(chaineC, chaineC.Length - 7, chaineC.Length)
            transformDD = chaineC
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reports a message with the machine and user name and VERSION_COURANTE by requesting a web
    ''' page on a new thread, so the form never waits on the network. Every failure is swallowed.
    ''' </summary>
    Public Sub EnvoyerPHP(ByVal str0 As String)
        Dim newThread As System.Threading.Thread
        Dim args() As Object
        Dim url As String
        Dim Utilisateur As String

        Try
            Utilisateur = System.Environment.MachineName + "\" + System.Environment.UserName
            ' "\" joins machine and user; spaces become underscores so the name stays one token in
            ' the query string.
            Utilisateur = Utilisateur.Replace(" ", "_")

            url = "http://www.app-stats.example/lanc/cheque-canada/am1.php?machaine=" + Utilisateur + "|" + str0 + "|" + VERSION_COURANTE
            url = url.Replace(" ", "_")
            ' "&" would start a new query parameter, so it is replaced by a marker word before
            ' sending.
            url = url.Replace("&", "Etcom")
            newThread = New System.Threading.Thread(AddressOf accespageAsyncNew)
            args = New Object() {url}
            ' The URL travels inside an Object array, which accespageAsyncNew unpacks with
            ' param(0).
            newThread.Start(args)

        Catch ex As Exception
            ' ne rien faire
        End Try

    End Sub

    ''' <summary>
    ''' Performs a GET on the URL in param(0) and returns True only for HTTP 200. When run as the
    ''' thread body from EnvoyerPHP, the result is not read by anyone.
    ''' </summary>
    Public Function accespageAsyncNew(ByVal param As Object) As Boolean
        accespageAsyncNew = False
        Dim url As String
        url = param(0)
        Try
            Dim request As HttpWebRequest = WebRequest.Create(url)
            Dim response As HttpWebResponse = request.GetResponse
            ' Other success codes, such as redirects that are not followed automatically, leave
            ' the result False.
            If response.StatusCode = HttpStatusCode.OK Then
                accespageAsyncNew = True
            End If
            response.Close()
        Catch ex As WebException
            ' Gérez les erreurs HTTP ici
        Catch ex As System.Exception
            ' Gérez les autres erreurs ici
        End Try
    End Function

    ''' <summary>
    ''' Same GET as accespageAsyncNew, run on the caller's thread with the status ignored.
    ''' </summary>
    Private Sub accespage(ByVal url As String)
        Try
            Dim request As HttpWebRequest = WebRequest.Create(url)
            Dim response As HttpWebResponse = request.GetResponse
            If response.StatusCode = HttpStatusCode.OK Then
            End If
            response.Close()
        Catch ex As WebException
            ' Gérez les erreurs HTTP ici
        Catch ex As System.Exception
            ' Gérez les autres erreurs ici
        End Try
    End Sub

    Private Sub ComboLieu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboMemo.SelectedIndexChanged

    End Sub

    Private Sub Button23_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Opens a link through up to four attempts, each tried only when the one before throws. First
    ''' the registry default browser with the link as argument, or a shell start of the link when no
    ''' path is found. Next a fixed browser executable, and then ShellExecute. Last, a message box
    ''' for one kind of link.
    ''' </summary>
    Sub LancerPageWeb2(ByVal lien As String)
        Dim lienbrowser As String


        lienbrowser = ""

        Try
            lienbrowser = GetDefaultBrowserPath()
            If lienbrowser <> "" Then
                ' The browser path and the link are passed separately, so the link reaches the
                ' browser as its command-line argument.
                System.Diagnostics.Process.Start(lienbrowser, lien)
            Else
                ' il nous manque le chemin complet du browser et ne gère pas le lien qui suit...
                System.Diagnostics.Process.Start(lien)
            End If

        Catch ex As Exception

            Try
                ' Skips the fixed executable when it is the very browser that just failed, and
                ' falls back to a shell start instead.
                If Not LCase(lienbrowser).Contains("iexplore.exe") Then
                    System.Diagnostics.Process.Start("iexplore.exe", lien)
                Else
                    ' il nous manque le chemin complet du browser et ne gère pas le lien qui suit...
                    System.Diagnostics.Process.Start(lien)
                End If

            Catch ex2 As Exception
                Try
                    Dim op As String
                    op = ShellExecute(0, "Open", lien, "", "", SW_SHOWNORMAL)
                    ' ShellExecute reports a failure by a value of 32 or less, not by an exception.
                    If Val(op) <= 32 Then Throw New Exception(op)
                Catch ex4 As Exception

                    ' Only links containing this word get a visible message; failures on other
                    ' links end silently.
                    If LCase(lien).Contains("paypal") Then
                        MsgBox("Pour accéder à la page de commande, rendez-vous sur la page :" + vbCrLf + vbCrLf + "http://www.app-stats.example/ChequeExpress-Canada.html")
                    End If
                End Try
            End Try

        End Try


    End Sub

    ''' <summary>
    ''' Reads the executable of the default web browser from the registry, or returns "" when it
    ''' cannot be found. Vista and Seven use the per-user UserChoice ProgId and then that ProgId's
    ''' open command, XP reads the http class command directly, and any other label, "8" included,
    ''' gives "". A missing registry value, or a command with no double quotes, makes the (1) index
    ''' fail, and the Catch returns "".
    ''' </summary>
    Function GetDefaultBrowserPath() As String

        Dim s_os As String
        Dim DefBr As String

        Dim progId As String

        GetDefaultBrowserPath = ""
        ' The platform comes with its bitness, as "Seven-64": only the name before "-" is matched.
        s_os = Split(getOSPlatForm2(), "-")(0)
        Select Case s_os
            Case "Vista", "Seven"
                Try
                    progId = My.Computer.Registry.GetValue( _
                                     "HKEY_CURRENT_USER\Software\Microsoft\Windows\Shell\Associations\UrlAssociations\http\UserChoice", _
                                      "Progid", Nothing)

                    ' Without a ProgId, DefBr stays unset and the Split below fails into the
                    ' Catch.
                    If Not progId Is Nothing Then
                        DefBr = My.Computer.Registry.GetValue( _
                                     "HKEY_CLASSES_ROOT\" & progId & "\shell\open\command", "", Nothing)
                    End If

                    ' Le résultat est entre double-quote, il faut le nettoyer
                    DefBr = Split(DefBr, """")(1)
                    ' The text between the first two quotes, as in "C:\x\b.exe" "%1", must be an
                    ' existing file to be returned.
                    If My.Computer.FileSystem.FileExists(DefBr) Then
                        GetDefaultBrowserPath = DefBr
                    Else
                        GetDefaultBrowserPath = ""
                    End If
                Catch ex As Exception
                    GetDefaultBrowserPath = ""
                End Try

            Case "XP"
                Try
                    DefBr = My.Computer.Registry.GetValue( _
                                     "HKEY_CLASSES_ROOT\http\shell\open\command", "", Nothing)
                    ' Le résultat est entre double-quote, il faut le nettoyer
                    DefBr = Split(DefBr, """")(1)
                    If My.Computer.FileSystem.FileExists(DefBr) Then
                        GetDefaultBrowserPath = DefBr
                    Else
                        GetDefaultBrowserPath = ""
                    End If
                Catch ex As Exception
                    GetDefaultBrowserPath = ""
                End Try

            Case Else
                GetDefaultBrowserPath = ""
        End Select


    End Function


    ''' <summary>
    ''' Labels the OS as "XP", "Vista", "Seven", "8" or "", followed by "-" and nbdeBits(), for
    ''' example "Seven-64". Unlike getOSPlatForm it recognises "8" and returns "" on error;
    ''' GetDefaultBrowserPath relies on it.
    ''' </summary>
    Public Function getOSPlatForm2() As String
        Dim s_os As String
        Dim nomOS As String

        getOSPlatForm2 = ""
        s_os = ""
        Try

            nomOS = My.Computer.Info.OSFullName
            ' Later tests overwrite earlier ones, so a name matching several tests takes the last
            ' matching label.
            If UCase(nomOS).Contains("8") Then s_os = "8"
            If UCase(nomOS).Contains("XP") Then s_os = "XP"
            If UCase(nomOS).Contains("VISTA") Then s_os = "Vista"
            If UCase(nomOS).Contains("7") Or UCase(nomOS).Contains("SEVEN") Then s_os = "Seven"

            getOSPlatForm2 = s_os + "-" + nbdeBits()

        Catch ex As Exception
            getOSPlatForm2 = ""
        End Try

    End Function

    ''' <summary>
    ''' Queries Win32_BIOS and returns the serial of the last item listed, "" when no item is
    ''' returned, or "" when WMI throws.
    ''' </summary>
    Private Function GetBaseBoardSerialNumber() As String
        Dim objWMIService As Object
        Dim objItems As Object
        Dim objItem As Object
        Dim strComputer As String
        Dim strSerialNumber As Object

        strComputer = "."
        strSerialNumber = ""

        '' Get an instance of the WMI Service
        Try
            objWMIService = GetObject("winmgmts:\\" & strComputer & "\root\cimv2")
            objItems = objWMIService.ExecQuery("Select * from Win32_BIOS")
            For Each objItem In objItems
                ' ToString throws when SerialNumber is Nothing, which sends control to the Catch
                ' and returns "".
                strSerialNumber = objItem.SerialNumber.ToString()
            Next

            GetBaseBoardSerialNumber = strSerialNumber

        Catch ex As Exception
            GetBaseBoardSerialNumber = ""
        End Try

    End Function

    ''' <summary>
    ''' Any text or selection change in the sender or recipient combo boxes, or a click on Button14,
    ''' redraws the small envelope preview.
    ''' </summary>
    Private Sub ComboDest1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboDest1.SelectedIndexChanged, ComboDest1.TextChanged, ComboDest2.SelectedIndexChanged, ComboDest2.TextChanged, ComboDest3.SelectedIndexChanged, ComboDest3.TextChanged, ComboDest4.SelectedIndexChanged, ComboDest4.TextChanged, ComboDest5.SelectedIndexChanged, ComboDest5.TextChanged, ComboBox1.SelectedIndexChanged, ComboBox1.TextChanged, ComboBox2.SelectedIndexChanged, ComboBox2.TextChanged, ComboBox2a.SelectedIndexChanged, ComboBox2a.TextChanged, ComboBox2b.SelectedIndexChanged, ComboBox2b.TextChanged, Button14.Click
        Lancer_Apercu_enveloppe_mini()
    End Sub

    ''' <summary>
    ''' Key prefix of an address list under AppCan/PersoEnv, as Form1_Load reads them: exp1 to exp4
    ''' for the sender lines, dest1 to dest5 for the recipient lines.
    ''' </summary>
    Private Function CleAdresse(ByVal liste As Object) As String
        Dim listes() As ComboBox = {ComboBox1, ComboBox2, ComboBox2a, ComboBox2b, ComboDest1, ComboDest2, ComboDest3, ComboDest4, ComboDest5}
        ' Relies on listes and the key string being in the same order. A control not in listes
        ' gives IndexOf -1 and makes the indexing throw.
        Return Split("exp1 exp2 exp3 exp4 dest1 dest2 dest3 dest4 dest5")(Array.IndexOf(listes, liste))
    End Function

    ''' <summary>
    ''' Stores a new address on top of its list, as ComboOrdre_LostFocus does: 30 slots for a
    ''' sender line, 100 for a recipient line.
    ''' </summary>
    Private Sub ComboAdresse_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.LostFocus, ComboBox2.LostFocus, ComboBox2a.LostFocus, ComboBox2b.LostFocus, ComboDest1.LostFocus, ComboDest2.LostFocus, ComboDest3.LostFocus, ComboDest4.LostFocus, ComboDest5.LostFocus
        ' Nothing is read from the registry until the empty-text and preview checks below have
        ' passed.
        Dim nvoel As String = sender.Text
        Dim cle As String = CleAdresse(sender)
        ' memo(nb) has slots 0 to nb; slot 0 is never used, so slots 1 to nb mirror the registry
        ' keys.
        Dim nb As Integer = If(cle.StartsWith("exp"), 30, 100)
        Dim memo(nb) As String
        Dim i As Integer

        ' Skipped while APERCU_EN_COURS is set, and for blank text.
        If Trim(nvoel) = "" Or APERCU_EN_COURS Then Exit Sub
        For i = 1 To nb
            ' Str(i) puts a space before a positive number, so the keys read are "exp1 1", "exp1
            ' 2", and so on.
            memo(i) = GetSetting("AppCan", "PersoEnv", cle + Str(i), "")
            ' A match that ignores case and surrounding spaces leaves the list untouched, so no
            ' address is stored twice.
            If Trim(UCase(nvoel)) = Trim(UCase(memo(i))) Then Exit Sub
        Next i
        'sauver la valeur en top de liste
        For i = nb To 2 Step -1
            ' Moves each entry one slot down from the bottom up; the entry in the last slot is
            ' lost. With A and B stored, a new C ends up as C, A, B.
            SaveSetting("AppCan", "PersoEnv", cle + Str(i), memo(i - 1))
        Next i
        ' " 1" repeats the leading space that Str(1) produces, so the new entry lands on the same
        ' key as slot 1 above.
        SaveSetting("AppCan", "PersoEnv", cle + " 1", nvoel)
    End Sub

    ''' <summary>
    ''' Delete removes the chosen address from its list, as ComboOrdre_KeyDown does.
    ''' </summary>
    Private Sub ComboAdresse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown, ComboBox2.KeyDown, ComboBox2a.KeyDown, ComboBox2b.KeyDown, ComboDest1.KeyDown, ComboDest2.KeyDown, ComboDest3.KeyDown, ComboDest4.KeyDown, ComboDest5.KeyDown
        ' Only Delete is handled; every other key passes through untouched.
        If (e.KeyCode = Keys.Delete) Then
            ' La touche SUPPR a été pressée
            Dim liste As ComboBox = sender
            ' SelectedItem is Nothing when the text was typed rather than chosen, and then nothing
            ' is removed.
            Dim supp As String = liste.SelectedItem

            If supp <> Nothing Then
                ' Removes only when no text is highlighted or the whole item is, so Delete used on
                ' part of the text still just edits it.
                If (supp = liste.SelectedText) Or (liste.SelectionLength = 0) Then
                    If MessageBox.Show("Voulez-vous supprimer de la liste l'adresse " + supp, NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub
                    ' The registry entry goes first, then the item in the open list, so both agree
                    ' once the user has confirmed.
                    supprimer_reg(supp, "AppCan", "PersoEnv", CleAdresse(liste))
                    liste.Items.Remove(supp)
                End If
            End If
        End If
    End Sub



    Private Sub ComboDest1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboDest1.KeyPress

    End Sub

    ''' <summary>
    ''' Each of these handlers blanks its field when its box is unchecked. For the combo boxes, the
    ''' cleared text raises TextChanged and so also redraws the envelope preview.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If Not CheckBox12.Checked Then
            ComboDest2.Text = ""
        End If
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If Not CheckBox13.Checked Then
            ComboDest3.Text = ""
        End If
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        If Not CheckBox14.Checked Then
            ComboDest4.Text = ""
        End If
    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        If Not CheckBox15.Checked Then
            ComboDest5.Text = ""
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If Not CheckBox10.Checked Then
            ComboBox2.Text = ""
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If Not CheckBox9.Checked Then
            ComboBox1.Text = ""
        End If
    End Sub

    Private Sub CheckBox10a_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10a.CheckedChanged
        If Not CheckBox10a.Checked Then
            ComboBox2a.Text = ""
        End If
    End Sub

    Private Sub CheckBox10b_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10b.CheckedChanged
        If Not CheckBox10b.Checked Then
            ComboBox2b.Text = ""
        End If
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        If Not CheckBox16.Checked Then
            TextBox6.Text = ""
        End If
    End Sub

    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        If Not CheckBox17.Checked Then
            TextBox7.Text = ""
        End If
    End Sub

    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        If Not CheckBox18.Checked Then
            TextBox8.Text = ""
        End If
    End Sub

    Private Sub CheckBox19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        If Not CheckBox19.Checked Then
            TextBox9.Text = ""
        End If
    End Sub

    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        If Not CheckBox20.Checked Then
            TextBox10.Text = ""
        End If
    End Sub

    Private Sub CheckBox21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.CheckedChanged
        If Not CheckBox21.Checked Then
            TextBox11.Text = ""
        End If
    End Sub

    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        If Not CheckBox22.Checked Then
            TextBox12.Text = ""
        End If
    End Sub

    Private Sub CheckBox23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox23.CheckedChanged
        If Not CheckBox23.Checked Then
            TextBox13.Text = ""
        End If
    End Sub

    Private Sub CheckBox24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.CheckedChanged
        If Not CheckBox24.Checked Then
            TextBox14.Text = ""
        End If
    End Sub

    Private Sub CheckBox25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox25.CheckedChanged
        If Not CheckBox25.Checked Then
            TextBox15.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' An error while showing the dialog is sent as a report with its message and the getOSPlatForm
    ''' label, not shown to the user.
    ''' </summary>
    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox23.Click, ImpressionEnMasseToolStripMenuItem.Click
        Try
            Impression_masse.ShowDialog()
        Catch ex As Exception
            EnvoyerPHP("Impression masse :" + ex.Message + "|" + getOSPlatForm())
        End Try
    End Sub

    Private Sub HistoriqueDesChèquesImprimésToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoriqueDesChèquesImprimésToolStripMenuItem.Click, PictureBox20.Click
        Try
            historique.ShowDialog()
        Catch ex As Exception
            EnvoyerPHP("voir historique :" + ex.Message + "|" + getOSPlatForm())
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row to Historique. The cheque date is taken from TextDate when it parses as a date,
    ''' and today otherwise. A failure to open the connection reaches the caller, while Finally
    ''' closes the connection after the insert, whether it succeeds or not.
    ''' </summary>
    Sub EnregistrerHistoriqueCheque(ByVal strMontant As String, ByVal strBeneficiaire As String, ByVal strMemo As String)

        Dim objMyConn As New OleDb.OleDbConnection(CNXSTRING)
        Dim objMyCmd As New OleDbCommand()
        Dim DateChèque As Date

        If IsDate(TextDate.Text) Then
            DateChèque = TextDate.Text
        Else
            DateChèque = Today
        End If

        objMyConn.Open()
        objMyCmd.Connection = objMyConn
        objMyCmd.CommandType = CommandType.Text

        ' OleDb binds "?" placeholders by position, not by name, so the AddWithValue calls must
        ' follow the column order of the INSERT.
        objMyCmd.CommandText = "INSERT INTO Historique (Montant,DateC,Destinataire,Commentaire) VALUES (?, ?, ?, ?)"
        ' If(x, "") turns a Nothing argument into an empty string, so no parameter is left without
        ' a value.
        objMyCmd.Parameters.AddWithValue("@Montant", If(strMontant, ""))
        ' The date is stored as text in the current culture's short date format.
        objMyCmd.Parameters.AddWithValue("@DateC", CStr(DateChèque))
        objMyCmd.Parameters.AddWithValue("@Destinataire", If(strBeneficiaire, ""))
        objMyCmd.Parameters.AddWithValue("@Commentaire", If(strMemo, ""))
        Try
            objMyCmd.ExecuteNonQuery()
        Finally
            objMyConn.Close()
        End Try

    End Sub

    Private Sub SupprimerLhistoriqueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerLhistoriqueToolStripMenuItem.Click
        Dim reponse As String, lieu As String


        ' The default button is No (Button2), so pressing Enter keeps the history.
        reponse = MessageBox.Show("Etes-vous sûr de vouloir effacer l'historique des chèques émis ?", "EFFACER L'HISTORIQUE DES CHÈQUES", _
                          MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Warning, _
                        MessageBoxDefaultButton.Button2)
        If reponse = vbYes Then
            lieu = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            ' The history is emptied by overwriting the user's database in local application data
            ' with the historique.mdb shipped in the application folder.
            My.Computer.FileSystem.CopyFile( _
            My.Application.Info.DirectoryPath & "\historique.mdb", lieu & "\Cheque-Express-Canada\Data\historique.mdb", True)
        End If


    End Sub

    ''' <summary>
    ''' Builds the OS label sent with error reports: "XP", "Vista", "Seven" or "XX", then "-" and
    ''' the bitness. It returns "erreur" when reading the OS information throws.
    ''' </summary>
    Public Function getOSPlatForm() As String

        Dim s_os As String
        Dim nomOS As String
        Dim nomR As String
        s_os = "XX"
        nomR = "xx"
        Try

            nomOS = My.Computer.Info.OSFullName
            nomR = My.Computer.Info.OSPlatform
            If UCase(nomOS).Contains("XP") Then s_os = "XP"
            If UCase(nomOS).Contains("VISTA") Then s_os = "Vista"
            If UCase(nomOS).Contains("7") Or UCase(nomOS).Contains("SEVEN") Then s_os = "Seven"

            getOSPlatForm = s_os + "-" + nbdeBits()

        Catch ex As Exception
            getOSPlatForm = "erreur"
        End Try

    End Function

    ''' <summary>
    ''' A SysWOW64 folder next to the system folder, inside the Windows folder, exists only on
    ''' 64-bit Windows, so its presence gives "64" and its absence "32". "inconnu" is returned on
    ''' any error.
    ''' </summary>
    Private Function nbdeBits() As String
        Dim systemPath, parentPath As String

        Try

            systemPath = Environment.GetFolderPath(Environment.SpecialFolder.System)
            parentPath = IO.Directory.GetParent(systemPath).ToString

            If My.Computer.FileSystem.DirectoryExists(parentPath + "\SysWOW64") Then
                nbdeBits = "64"
            Else
                nbdeBits = "32"
            End If
        Catch ex As Exception
            nbdeBits = "inconnu"
        End Try
    End Function

    Private Sub Button24_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("DECX_LETTRE_CHEQUE=" & DECX_LETTRE_CHEQUE & vbCrLf & _
               "DECY_LETTRE_CHEQUE=" & DECY_LETTRE_CHEQUE)
    End Sub

    Private Sub VersionComplèteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionComplèteToolStripMenuItem.Click
        CommanderPro.ShowDialog()
    End Sub

    Private Sub DévérToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DévérToolStripMenuItem.Click
        deve.ShowDialog()
    End Sub

    Private Sub ContacterLauteurToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContacterLauteurToolStripMenuItem.Click
        ' The address that the licence messages give.
        SendMail("contact@editeur.example")
    End Sub

    Private Sub TextDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextDate.TextChanged

    End Sub
End Class
