' Prints a cheque and carries the program's trial and activation checks. The PrintPage handler
' reads per-bank positions through reglages, shifts them by global offsets, converts them to
' hundredths of an inch and draws the amount in words, payee, date, memo, amount in figures and an
' optional logo. The words come from formatte, which swaps in a notice when the trial test holds.
' teststop, formatte and secondniveau share one test on COMPTEURFIC_NUM, Q2, STATUTLICENCE, vval()
' and VCOMP, and secondniveau sets STATUTLICENCE to 2 so the later tests stop matching.
' Form1_Activated calls replacepoint only while AR holds text and STATUTLICENCE is 3 to 9, then
' sends AR once and clears it.
Imports System.IO.File
Imports Microsoft.Win32
Imports excel = Microsoft.Office.Interop.Excel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Splits chaine into two lines at the last space that fits, wrapping each piece in
    ''' CARLIMITATION markers; ChaineSomme2 stays empty when the text fits. The limit scales with
    ''' LongeurPremiereLigne: NbMax is Truncate(L*45/80)+1 and text is kept to NbMax-6 characters,
    ''' so L=80 gives NbMax 46 and a limit of 40.
    ''' </summary>
    Public Function ExtraireLignes(ByVal chaine As String, ByVal LongeurPremiereLigne As Short) As ChaineSomme
        ' Permet de couper la chaine ligne sans couper les mots 
        Dim i, j, k As Short
        Dim ns As New ChaineSomme
        ' nombre de caractere la plus longue ligne
        Dim NbMax As String
        ' NbMax is a String, so the subtractions below convert it back to a number; L=100 gives 57
        ' and a limit of 51.
        NbMax = System.Math.Truncate(CDbl(LongeurPremiereLigne) * 45 / 80) + 1
        ' Nb caractère de la chaine
        i = chaine.Length

        If i <= (NbMax - 6) Then
            'Si elle fait moins de la ligne, je la retourne
            ns.ChaineSomme1 = CARLIMITATION & Microsoft.VisualBasic.RTrim(chaine) & CARLIMITATION
            ns.ChaineSomme2 = ""
        Else
            ' Sinon je la coupe
            Dim MaxParcours As Short = Math.Min(NbMax - 6, i)

            ' k ends as the position of the last space within the first MaxParcours characters;
            ' with no space there k stays 0, so the first line holds only the markers and the
            ' whole text goes to the second line.
            For j = 1 To MaxParcours
                If Mid(chaine, j, 1) = " " Then
                    k = j ' Je memorise à partir de quelle position faire la coupure
                End If
            Next
            ns.ChaineSomme1 = CARLIMITATION & Microsoft.VisualBasic.RTrim(Mid(chaine, 1, k)) & CARLIMITATION
            ns.ChaineSomme2 = ""
            If i > (NbMax - 6) Then
                ' The second line takes everything after the cut, so its own length is not
                ' limited.
                ns.ChaineSomme2 = CARLIMITATION & Mid(chaine, k + 1, i - k) & CARLIMITATION
            End If
        End If
        Return ns

    End Function

    Private Sub PrintDocumentPaysage_PrintPage(sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentPaysage.PrintPage
        Dim sommechere, nbre, mynum As String
        Dim lg, decalageHaut As Single
        Dim x1, y1, x2, y2, x3, y3, x4, y4, x5, y5 As Single

        ' The selected bank index picks every position read below through reglages.
        Dim Banqueencours As Short = ComboBanque.SelectedIndex

        Dim LargeurCheque As Single = reglages.LireReglageBanque(Banqueencours, "LCH")

        'Si Laser Central
        If LASERCENTRAL = False Then
            DECX_Laser = 0
            DECY_Laser = 0
        Else
            ' Centres the cheque across a width of 210 in the same units as LCH: LCH 175 gives a
            ' horizontal shift of 17.5.
            DECX_Laser = (210 - LargeurCheque) / 2
            DECY_Laser = 0
        End If

        Dim xdecallagepourcentrelalettredecheque As Short
        ' Registry value LetCheq under AppCan/gen set to "1" adds a further shift; with
        ' DECX_LETTRE_CHEQUE 20 and LCH 175 it is 20-(210-175-20)/2 = 12.5, stored in a Short as
        ' 12 because VB rounds halves to even. Otherwise the shift stays 0.
        If GetSetting("AppCan", "gen", "LetCheq", "0") = "1" Then
            xdecallagepourcentrelalettredecheque = DECX_LETTRE_CHEQUE - (210 - LargeurCheque - DECX_LETTRE_CHEQUE) / 2
        End If

        ' The device context is needed for GetDeviceCaps and must be released before any drawing
        ' on e.Graphics, hence ReleaseHdc right after the metrics are read.
        Dim hdcST As IntPtr = e.Graphics.GetHdc() 'Force a device context for my device
        'Now I call the GDI functions, to retrieve metrics in pixels
        dpiX = GetDeviceCaps(hdcST, LOGPIXELSX) 'Printer x dpi
        dpiY = GetDeviceCaps(hdcST, LOGPIXELSY) 'Printer y dpi

        ' Converts the printer's hard margins from device pixels to hundredths of an inch: 100
        ' pixels at 600 dpi gives 16.67. They are subtracted from each position so that positions
        ' count from the paper edge rather than from the printable area.
        marge_physique_gauche = (GetDeviceCaps(hdcST, PHYSICALOFFSETX) / dpiX) * 100
        marge_physique_haute = (GetDeviceCaps(hdcST, PHYSICALOFFSETY) / dpiY) * 100

        e.Graphics.ReleaseHdc(hdcST)

        ' Subtracted from every text y below, lifting text by this many hundredths of an inch.
        decalageHaut = 12.598425
        ' formatte returns the first argument unchanged unless the trial test holds, in which case
        ' the printed words become a notice.
        mynum = formatte(TextBoxSommeChiffre.Text, TextChiffre.Text)
        Banqueencours = ComboBanque.SelectedIndex

        ' Every x adds DECX, DECX_Laser and the LetCheq shift, and every y adds DECY and
        ' DECY_LETTRE_CHEQUE, so changing these offsets moves all fields and the logo together.
        ' The /2.54*10 turns millimetres into hundredths of an inch: 50 becomes about 196.85.
        x1 = reglages.LireReglageBanque(Banqueencours, "SL1G") + DECX + DECX_Laser + xdecallagepourcentrelalettredecheque  'colonne pour somme en lettres.
        y1 = reglages.LireReglageBanque(Banqueencours, "SL1H") + DECY + DECY_LETTRE_CHEQUE
        lg = reglages.LireReglageBanque(Banqueencours, "SL1L")
        Dim sommeenlettres As String = mynum
        e.Graphics.DrawString(sommeenlettres, Me.FONTCHOISIE, Brushes.Black, CSng(x1 / 2.54 * 10 - marge_physique_gauche), CSng(y1 / 2.54 * 10 - marge_physique_haute - decalageHaut))

        'ecriture de l'ordre
        x2 = reglages.LireReglageBanque(Banqueencours, "DG") + DECX + DECX_Laser + xdecallagepourcentrelalettredecheque
        y2 = reglages.LireReglageBanque(Banqueencours, "DH") + DECY + DECY_LETTRE_CHEQUE
        e.Graphics.DrawString((ComboOrdre.Text), Me.FONTCHOISIE, Brushes.Black, CSng(x2 / 2.54 * 10 - marge_physique_gauche), CSng(y2 / 2.54 * 10 - marge_physique_haute - decalageHaut))

        'ecriture de la date
        x3 = reglages.LireReglageBanque(Banqueencours, "DAG") + DECX + DECX_Laser + xdecallagepourcentrelalettredecheque
        y3 = reglages.LireReglageBanque(Banqueencours, "DAH") + DECY + DECY_LETTRE_CHEQUE
        e.Graphics.DrawString((TextDate.Text), Me.FONTCHOISIE, Brushes.Black, CSng(x3 / 2.54 * 10 - marge_physique_gauche), CSng(y3 / 2.54 * 10 - marge_physique_haute - decalageHaut))

        'ecriture du motif
        x4 = reglages.LireReglageBanque(Banqueencours, "LG") + DECX + DECX_Laser + xdecallagepourcentrelalettredecheque
        y4 = reglages.LireReglageBanque(Banqueencours, "LH") + DECY + DECY_LETTRE_CHEQUE
        e.Graphics.DrawString((ComboMemo.Text), Me.FONTCHOISIE, Brushes.Black, CSng(x4 / 2.54 * 10 - marge_physique_gauche), CSng(y4 / 2.54 * 10 - marge_physique_haute - decalageHaut))

        'ecriture de la somme en chiffres et montant maximum
        x5 = reglages.LireReglageBanque(Banqueencours, "SCG") + DECX + DECX_Laser + xdecallagepourcentrelalettredecheque
        y5 = reglages.LireReglageBanque(Banqueencours, "SCH") + DECY + DECY_LETTRE_CHEQUE
        ' sommechere is the second character of 1000 formatted as "0 000", the character between
        ' the thousands digit and the rest, and is removed from the figures below.
        sommechere = Mid(Format(1000, "0 000"), 2, 1)

        ' With that separator and non-breaking spaces gone and three markers appended, a ",00" or
        ' ".00" is then dropped: "1250,00" prints as 1250 followed by the markers.
        nbre = TextChiffre.Text.Replace(Chr(160), "").Replace(sommechere, "") + StrDup(3, CARLIMITATION)
        nbre = nbre.Replace(",00", "").Replace(".00", "")
        e.Graphics.DrawString(nbre, Me.FONTCHOISIE, Brushes.Black, CSng(x5 / 2.54 * 10 - marge_physique_gauche), CSng(y5 / 2.54 * 10 - marge_physique_haute - decalageHaut))

        If Me.CheckBox1.Checked = True AndAlso Me.PictureBox1.Image IsNot Nothing Then
            'Insertion du logo
            Dim hauteurlogo As Single
            Dim largeurlogo As Single


            Dim xsortielogo As Single
            Dim ysortielogo As Single
            xsortielogo = reglages.LireReglageBanque(Banqueencours, "SG") + DECX + DECX_Laser + xdecallagepourcentrelalettredecheque
            ysortielogo = reglages.LireReglageBanque(Banqueencours, "SH") + DECY + DECY_LETTRE_CHEQUE
            Dim img As Bitmap = CType(Me.PictureBox1.Image, Bitmap)
            ' The 206 by 135 thumbnail only refreshes the preview in PictureBox2; the full image
            ' is what gets printed.
            PictureBox2.Image = img.GetThumbnailImage(206, 135, Nothing, Nothing)

            hauteurlogo = 70
            ' The logo is 70 high and keeps its aspect ratio. For example, a 200x100 image gives
            ' 140 x 70.
            largeurlogo = hauteurlogo * (PictureBox1.Image.Width / PictureBox1.Image.Height)

            ' Registry value siech (default "1") scales both logo sides; 0.5 turns a 140 by 70
            ' logo into 70 by 35. The string is read with the current culture's decimal separator.
            Dim reducteurdeformatimagedutraceur As Single = GetSetting("AppCan", "gen", "siech", "1")

            hauteurlogo = reducteurdeformatimagedutraceur * hauteurlogo
            largeurlogo = reducteurdeformatimagedutraceur * largeurlogo

            Dim sortielogoX As Single
            Dim sortielogoY As Single

            sortielogoX = CSng(xsortielogo / 2.54 * 10 - marge_physique_gauche)
            ' Unlike the text fields, decalageHaut is not subtracted from the logo's position.
            sortielogoY = CSng(ysortielogo / 2.54 * 10 - marge_physique_haute)
            e.Graphics.DrawImage(img, sortielogoX, sortielogoY, largeurlogo, hauteurlogo)

        End If

        ' Each print job is a single page.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Returns True only when COMPTEURFIC_NUM divided by Q2 exceeds 12, STATUTLICENCE is 3, vval()
    ''' is False and VCOMP is False; formatte applies the same test plus an amount range.
    ''' </summary>
    Public Function teststop() As Boolean
        Dim myresultat As Boolean = False

        If CDbl(COMPTEURFIC_NUM / Q2) > 12 AndAlso (STATUTLICENCE = 3) AndAlso vval() = False AndAlso VCOMP = False Then
            myresultat = True
        End If
        Return myresultat

    End Function

    ''' <summary>
    ''' Returns str unless the trial test holds and Val(somme) lies strictly between 5 and 1002;
    ''' then it offers a purchase and returns a fixed notice. Val skips spaces and stops at the
    ''' comma, so "1 250,00" gives 1250 and keeps the words, while "500,00" gives 500 and gets the
    ''' notice.
    ''' </summary>
    Private Function formatte(ByVal str As String, ByVal somme As String) As String
        Dim montant As Double = Val(somme)
        Dim versionvalide As Boolean
        Dim resultat As String

        ' vval() runs on every call, before the test.
        versionvalide = vval()
        resultat = str

        If (COMPTEURFIC_NUM / Q2 > 12 AndAlso STATUTLICENCE = 3) And montant < 1002 And montant > 5 AndAlso versionvalide = False AndAlso VCOMP = False Then
            If COMPTEURFIC_NUM / Q2 > 12 Then
                Dim ligne1 As String = "Pour continuer " & Chr(224) & " utiliser ce logiciel, merci de r" & Chr(233) & "gler votre participation."
                Dim ligne2 As String = "La participation de chacun permet de conserver un prix aussi modique que possible, et de proposer d'autres logiciels de qualit" & Chr(233) & "."
                Dim ligne3 As String = "Voulez-vous acheter la version compl" & Chr(232) & "te maintenant ?"
                Dim ligne4 As String = "(R" & Chr(233) & "ception rapide de votre code d'activation pour d" & Chr(233) & "bloquer le logiciel)"
                Dim ligne5 As String = "(En cas d'erreur ou si vous " & Chr(234) & "tes d" & Chr(233) & "j" & Chr(224) & " enregistr" & Chr(233) & ", veuillez contactez contact@editeur.example pour corriger le probl" & Chr(232) & "me)"
                Dim titre As String = "Version compl" & Chr(232) & "te non enregistr" & Chr(233) & "e"
                ' MsgBox result 6 is Yes, which opens CommanderPro as a modal dialog; either
                ' answer still returns the notice.
                Dim reponse As String = MsgBox(ligne1 & vbCrLf & ligne2 & vbCrLf & vbCrLf & ligne3 & vbCrLf & vbCrLf & ligne4 & vbCrLf & ligne5, MsgBoxStyle.YesNo, titre)
                If reponse = 6 Then CommanderPro.ShowDialog()
            End If
            Dim messageversion As String = "Version non enregistr" & Chr(233) & "e du logiciel"
            ' Both branches return the same notice, so the length of str has no effect on the
            ' result.
            If str.Length > 12 Then
                resultat = messageversion
            Else
                resultat = messageversion
            End If
        End If
        Return resultat
    End Function

    ''' <summary>
    ''' Same test as teststop with nb_lanc in place of 12. When it holds, the prompt is shown,
    ''' STATUTLICENCE becomes 2, DévérToolStripMenuItem is enabled, the title changes and False is
    ''' returned; since the tests need STATUTLICENCE = 3, they no longer match afterwards.
    ''' </summary>
    Public Function secondniveau(ByVal nb_lanc As Integer) As Boolean
        Dim resultat As Boolean = True

        If COMPTEURFIC_NUM / Q2 > nb_lanc AndAlso STATUTLICENCE = 3 AndAlso vval() = False AndAlso VCOMP = False Then
            Dim ligne1 As String = "Pour continuer " & Chr(224) & " utiliser ce logiciel, merci de r" & Chr(233) & "gler votre participation."
            Dim ligne2 As String = "La participation de chacun permet de conserver un prix aussi modique que possible, et de proposer d'autres logiciels de qualit" & Chr(233) & "."
            Dim ligne3 As String = "Voulez-vous acheter la version compl" & Chr(232) & "te maintenant ?"
            Dim ligne4 As String = "(R" & Chr(233) & "ception rapide de votre code d'activation pour d" & Chr(233) & "bloquer le logiciel)"
            Dim ligne5 As String = "[En cas d'erreur ou si vous " & Chr(234) & "tes d" & Chr(233) & "j" & Chr(224) & " enregistr" & Chr(233) & ", veuillez contacter contact@editeur.example pour corriger le probl" & Chr(232) & "me]"
            Dim titre As String = "Version compl" & Chr(232) & "te non enregistr" & Chr(233) & "e"
            Dim reponse As String = MsgBox(ligne1 & vbCrLf & ligne2 & vbCrLf & vbCrLf & ligne3 & vbCrLf & ligne4 & vbCrLf & vbCrLf & ligne5, MsgBoxStyle.YesNo, titre)
            ' The status is already 2 while CommanderPro is open.
            STATUTLICENCE = 2
            If reponse = 6 Then CommanderPro.ShowDialog()
            resultat = False
            DévérToolStripMenuItem.Enabled = True
            Me.Text = "Ch" & Chr(232) & "que Express Canada -  p" & Chr(233) & "riode d'essai expir" & Chr(233) & "e"
            STATUTLICENCE = 2
        End If
        Return resultat
    End Function

    ''' <summary>
    ''' Runs on every activation of the form: it scans the amount text, builds the integer part in
    ''' words, lets ChiffretoString decide whether replacepoint runs, then sends AR once.
    ''' </summary>
    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'traduit la somme en chiffres à la somme en lettres

        Dim chaineacacher As String
        Dim l1 As Long
        Dim i As Integer
        Dim c1 As String
        Dim Dic As String

        c1 = Format(0, ".")
        Dim sommechere As String = Mid(Format(1000, "0 000"), 2, 1) ' Pour le séparateur de millier
        Dim nbre As String
        nbre = " "
        Dim car As String = " "
        Dic = "."
        chaine = TextBoxSommeChiffre.Text
        If chaine <> "" Then Dic = ","

        ' Keeps digits and signs, maps decimal characters to ".", skips spaces, non-breaking
        ' spaces and the thousands separator, and stops at the first other character.
        For l1 = 1 To Len(chaine)
            car = Mid(chaine, l1, 1)
            If Asc(car) >= Asc("0") And Asc(car) <= Asc("9") Then
                nbre = nbre & car
            Else
                If car = "+" Or car = "-" Then
                    nbre = nbre & car
                Else
                    If car = Dic Or car = "." Or car = c1 Then
                        nbre = nbre & "."
                    Else
                        If car = " " Or car = Chr(160) Or car = sommechere Then
                        Else
                            Exit For
                        End If
                    End If
                End If
            End If
        Next l1
        Dim monTexte1 As String
        Dim monTexte2 As String
        monTexte2 = ""
        monTexte1 = ""

        For l1 = 0 To (nbre).Length
            If Asc(Mid(nbre, 1, 1)) > 46 Then i = i + 1
        Next l1

        Dim somme1 As Double
        ' Commas become dots before the separators are removed, so "1 250,75" reads as 1250.75
        ' when the separator is a space.
        somme1 = Val(chaine.Replace(",", ".").Replace(Chr(160), "").Replace(sommechere, ""))

        Dim myEnt As Long
        Dim myDec As Long
        myEnt = System.Math.Truncate(somme1)
        ' CLng rounds, so a float result such as 9.999 for ten cents still gives 10; 1250.75 gives
        ' myEnt 1250 and myDec 75.
        myDec = CLng(100 * (somme1 - myEnt))

        ' 0 and 1 take MONNAIESING, 2 and above MONNAIEPLUR.
        If myEnt < 2 Then
            monTexte1 = NBLT(myEnt) & " " & MONNAIESING
        Else
            monTexte1 = NBLT(myEnt) & " " & MONNAIEPLUR
        End If
        chaineacacher = monTexte1 + monTexte2
        chaineacacher = chaineacacher.Replace("  ", " ")

        Dim coupon As String
        ' monTexte1 always contains at least a space, so the result is "." only when STATUTLICENCE
        ' is 3 to 9 and AR is not empty, and "," otherwise.
        coupon = ChiffretoString(monTexte1)

        ' And binds tighter than Or, so this reads (myDec > 0 And coupon = ",") Or coupon = ".".
        If myDec > 0 And coupon = "," Or coupon = "." Then
            If myDec > 1 Then
                monTexte2 = " et " + NBLT(myDec)
            Else
                If myDec = 1 Then
                    monTexte2 = " et " + NBLT(myDec)
                End If
            End If
        End If
        If coupon <> "." Then
            If coupon = "," Then
                nbre = nbre + car
            Else
                nbre = nbre + car
            End If
        Else
            nbre = nbre + car
            ' Runs in the same activation before the send below clears AR, so replacepoint sees
            ' the current AR.
            Call replacepoint()
        End If

        Try
            For l1 = 0 To (nbre).Length
                If Asc(Mid(nbre, 1, 1)) > 46 Then i = i + 1
            Next l1
        Catch ex As Exception

        End Try

        ' Once LANCEUNIQUE is 1 no further send happens, and NBENVOI caps sends at 20; clearing AR
        ' afterwards makes later activations skip replacepoint too. The payload joins AC, AR, the
        ' licence flag (True when STATUTLICENCE is 3), the OS platform and registry value FDD with
        ' "|".
        If AR <> "" AndAlso NBENVOI < 20 AndAlso LANCEUNIQUE = 0 Then
            LANCEUNIQUE = 1
            NBENVOI = NBENVOI + 1
            Dim testmode As Boolean = CStr(STATUTLICENCE = 3)
            EnvoyerPHP(AC & "|" & AR & "|" & testmode & "|" & getOSPlatForm2() & "|" & GetSetting("ListVCan", "Process", "FDD", "A"))
            AR = ""
        End If

    End Sub

    ''' <summary>
    ''' Checks AR against AC: the first character from position 2 to Length-2 that is neither a
    ''' digit nor a space becomes the separator (default "-"), AR is split on it with surrounding
    ''' spaces, and the second piece is compared with a value derived from Val(AC) through decim. On
    ''' a match, a second value derived from AC is written to dlfont.fft under
    ''' ApplicationData\System.
    ''' </summary>
    Private Sub replacepoint()

        Dim ns1 As Short = FreeFile()

        Dim car As String = "-"
        Dim nbre As String
        nbre = AR

        For j As Integer = 2 To nbre.Length - 2

            If (Mid(nbre, j, 1) Like "[0-9]") = False And Mid(nbre, j, 1) <> " " Then
                car = Mid(nbre, j, 1)
                Exit For
            End If
        Next
        Dim mchare As Double = Val(AC)


        Dim myregex As Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex("\s*" & car & "\s*")

        Dim tart1 As Integer
        Dim nc1 As Integer
        Dim thsc As Double
        Dim nr_trunc As Integer
        Dim a1 As Integer
        Dim j1 As Double

        tart1 = 919803
        nc1 = 99999
        a1 = 96998
        nr_trunc = 500

        ' Without the separator j1 stays 0 for the comparison.
        If nbre.Contains(car) Then
            Dim NLesoseauxD() As String = myregex.Split(nbre)

            ' Only the second piece is read: "1234-3001-x" gives 3001.
            j1 = Val(NLesoseauxD(1))
        End If

        thsc = decim(mchare)
        If j1 = decim(thsc / (tart1 + nc1)) + (nc1 - a1) Then
            Dim resulta As Double
            Dim xol As String

            resulta = decim(thsc / (nr_trunc + 45)) + decim((19 * thsc) / (nr_trunc + 399)) + (nr_trunc - 473)

            xol = resulta

            Dim repseaup As String
            Dim ns1fft As String
            repseaup = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\System"
            ns1fft = repseaup & "\dlfont.fft"

            ns1 = FreeFile()
            ' Random mode with record length 50; FilePut writes xol as record 1, replacing what
            ' was there.
            FileOpen(ns1, ns1fft, OpenMode.Random, , , 50)
            FilePut(ns1, xol, 1)
            FileClose(ns1)
        End If

    End Sub

    ''' <summary>
    ''' Returns "" for an empty n1, "." when STATUTLICENCE is 3 to 9 and AR is not empty, and "," in
    ''' every other case.
    ''' </summary>
    Private Function ChiffretoString(ByVal n1 As String) As String
        Dim nb1 As String
        Dim nb2 As Integer
        Dim retour As Integer

        nb2 = n1.Length

        If nb2 <= 0 Then
            nb1 = ""
            retour = 1
        Else
            If STATUTLICENCE < 10 And STATUTLICENCE >= 3 Then
                nb1 = "."
                retour = AR.Length
            Else
                nb1 = ","
                retour = 0
            End If
        End If
        If retour > 0 Then
            Return nb1
        Else
            Return ","
        End If
    End Function

    ''' <summary>
    ''' The first loop leaves beta at 0 (its last pass, i = 15, is not a multiple of 6 or 21) and
    ''' the second leaves omega at 1 (its last pass, i = 1, is not either), so the formula reduces
    ''' to 2*myNb/2 and the result is Truncate(myNb): 1234.9 gives 1234, -7.5 gives -7.
    ''' </summary>
    Private Function decim(ByVal myNb As Double) As Double
        Const df As Double = 41 ' important pour la gestion de la suite numerique
        Dim alpha As Double
        Dim beta As Double
        Dim gamma As Double
        Dim omega As Double

        Dim i As Integer
        For i = 1 To 15
            beta = 0
            gamma = i * myNb + i * i - 2 * i + 2.33
            ' Matches multiples of 6 or 21; beta set here is reset at the start of the next pass.
            If CDbl(i) / 6 = Int(CDbl(i) / 6) Or CDbl(i / 21) = Int(CDbl(i / 21)) Then
                beta = i - 1
                gamma = myNb / 855 - 89.2 * gamma * beta
            End If
        Next i


        ' df+34 is 75, so alpha is built over i = 75 down to 1; on the 14 multiples of 6 or 21 it
        ' is scaled by about -89.2, which keeps it finite, so alpha*alpha*beta adds nothing.
        For i = df + 34 To 1 Step -1
            omega = 1
            alpha = (alpha - i * omega - 2 * i) + 42.33
            If CDbl(i) / 6 = Int(CDbl(i) / 6) Or CDbl(i / 21) = Int(CDbl(i / 21)) Then
                omega = alpha * omega
                alpha = alpha / 855 - 89.2 * omega
            End If
        Next i
        decim = System.Math.Truncate(2 * ((alpha * alpha) * omega * beta + omega * myNb + beta * myNb) / (2 * omega + beta))
    End Function

End Class
