' Runs an order form that shows a running price for the chosen licence option and, when the order
' button is pressed, hands a payment URL to Form1.LancerPageWeb2. Each option's CheckedChanged
' handler bolds its label and calls calculLabelTotalTTC, which does nothing until the first Paint
' clears LANCEMENT. Button1_Click first probes a web page with accespageTimeOut and builds a
' payment query string only when that probe fails. The query's custom field carries either a
' platform/version tag or, for the single-PC emailed option, the string from calculcle. calculcle
' and Button1_Click both read registry settings, including the kjw value that Label2_Click
' overwrites.
Imports System.Windows.Forms
Imports System.Net

Public Class CommanderPro

#Region "Variables"
    'variable du compteur du nombre de clics sur les boutons de commande en ligne
    Public NClic As Integer = 0
    ''' <summary>
    ''' True from construction until the first Paint event. While it is True, calculLabelTotalTTC
    ''' returns at once, so CheckedChanged events raised before the form is first drawn leave the
    ''' total label untouched.
    ''' </summary>
    Public LANCEMENT As Boolean = True
#End Region


    Private Sub Image1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Calcul de la clé d'activation de la version complete
    ''' </summary>
    ''' <returns>renvoi de la chaine de la clé</returns>
    ''' <remarks></remarks>
    Private Function calculcle() As String
        ' Builds a hyphen-separated string in a fixed field order: a number derived from the FLC
        ' setting, then licence status, a licence-kind code, four AppCan settings, the printer,
        ' the kjw value, the FDD value and the current version. Reordering the fields changes
        ' every string produced.
        Try
            Dim cle, scle0 As Double
            Dim chcle, isec, org, orga, org2, organe, chainepole As String
            Dim efe As String


            ' GetSetting returns a string, and assigning it to a Double uses implicit conversion.
            ' A stored value that is not numeric throws, and the Catch turns that into an empty
            ' result.
            scle0 = GetSetting("ListVCan", "Process", "FLC", "0")


            ' Cos keeps the scaled value within plus or minus 1e9 before Int truncates it, and Abs
            ' makes it non-negative before the constant is added. With the default 0: Cos(0)=1,
            ' giving 1000000000 + 4138003975 = 5138003975.
            cle = Math.Abs(Int(Math.Cos(scle0) * 1000000000)) + 4138003975

            ' Trim on a Double yields its string form, so the example above gives "5138003975",
            ' and the next field follows it directly as "5138003975B-".
            chcle = Trim(cle)

            efe = GetSetting("ListVCan", "Process", "FDD", "X")
            organe = ""

            ' organe is X whenever STATUTLICENCE is not 3. Otherwise it is P when vval() is False
            ' and L when it is True, and VComp replaces either of these when VCOMP is True.
            If Form1.STATUTLICENCE = 3 Then
                If Form1.vval() = False Then
                    organe = "P"
                Else
                    organe = "L"
                End If

                If Form1.VCOMP = True Then
                    organe = "VComp"
                End If
            Else
                organe = "X"
            End If

            ' Defaults apply when a key is absent, so on a machine with none of these keys they
            ' read 0, 0, 2, 1 and nwu. After Label2_Click has run, kjw reads WU.
            orga = GetSetting("AppCan", "nor", "nbi", "0")
            org = GetSetting("AppCan", "nor", "nbm", "0")
            isec = GetSetting("AppCan", "nsect", "BQ", "2")
            org2 = GetSetting("AppCan", "gen", "impv", "1")
            chainepole = GetSetting("AppCan", "gen", "kjw", "nwu")

            chcle = chcle & "B-" & Form1.STATUTLICENCE & "-" & organe & "-" & isec & "-" & orga & "-" & org & "-" & org2 & "-" & Form1.IMPRIMANTE & "-" & chainepole & "-" & efe

            chcle = chcle & "-" & Form1.VERSION_COURANTE

            ' Accent folding and the space-to-underscore replacement keep the result to plain
            ' characters, since Button1_Click appends it to the URL query without encoding.
            chcle = SupprimerAccents(chcle)

            Return Replace(chcle, " ", "_")

        Catch ex As Exception
            ' Any failure, whether a bad FLC value or an exception raised through Form1, yields an
            ' empty string, and Button1_Click then sends an empty custom field.
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Replaces French accented vowels and ç with plain letters, one String.Replace per character.
    ''' A Nothing argument throws on the first Replace.
    ''' </summary>
    Public Function SupprimerAccents(ByVal chaine As String) As String
        'minuscules
        chaine = chaine.Replace("é", "e")
        chaine = chaine.Replace("è", "e")
        chaine = chaine.Replace("ê", "e")
        chaine = chaine.Replace("ë", "e")

        chaine = chaine.Replace("à", "a")
        chaine = chaine.Replace("â", "a")

        chaine = chaine.Replace("î", "i")
        chaine = chaine.Replace("ï", "i")

        chaine = chaine.Replace("ô", "o")

        chaine = chaine.Replace("ù", "u")
        chaine = chaine.Replace("û", "u")

        'MAJUSCULES
        chaine = chaine.Replace(UCase("é"), UCase("e"))
        chaine = chaine.Replace(UCase("è"), UCase("e"))
        chaine = chaine.Replace(UCase("ê"), UCase("e"))
        chaine = chaine.Replace(UCase("ë"), UCase("e"))

        chaine = chaine.Replace(UCase("à"), UCase("a"))
        chaine = chaine.Replace(UCase("â"), UCase("a"))

        chaine = chaine.Replace(UCase("î"), UCase("i"))
        chaine = chaine.Replace(UCase("ï"), UCase("i"))

        chaine = chaine.Replace(UCase("ô"), UCase("o"))

        chaine = chaine.Replace(UCase("ù"), UCase("u"))
        chaine = chaine.Replace(UCase("û"), UCase("u"))

        chaine = chaine.Replace("ç", "c")

        Return chaine
    End Function

    ''' <summary>
    ''' retourne si un site web est accessible en prenant en compte un timeout en ms
    ''' </summary>
    ''' <param name="url">lien à verifier</param>
    ''' <param name="time_out">time out en ms</param>
    ''' <returns>true ou false </returns>
    ''' <remarks></remarks>
    Public Function accespageTimeOut(ByVal url As String, ByVal time_out As Integer) As Boolean
        ' The function name serves as the return variable. Presetting False means every path
        ' through the empty Catch blocks reports the site as unreachable.
        accespageTimeOut = False
        Try
            Dim req As HttpWebRequest = WebRequest.Create(url)
            ' Timeout is in milliseconds and bounds GetResponse. Button1_Click passes 8000, so the
            ' click handler can wait up to about eight seconds.
            req.Timeout = time_out
            ' GetResponse throws WebException for HTTP error statuses and for timeouts, so only a
            ' completed request reaches the status test, and only 200 OK counts as reachable.
            Dim rep As HttpWebResponse = req.GetResponse
            If rep.StatusCode = HttpStatusCode.OK Then
                accespageTimeOut = True
            End If
            rep.Close()
        Catch ex_web As WebException
        Catch ex As Exception
        End Try

    End Function

    Private Sub LabelLienAlternatif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelLienAlternatif.Click


        ' ShowDialog blocks until the LienAlternatif form is closed.
        LienAlternatif.ShowDialog()


    End Sub

    Private Sub calculLabelTotalTTC()

        If LANCEMENT = True Then
            Exit Sub
        End If

        Dim sspl As String
        Dim pl As Decimal

        ' Prices are whole cents. Each checked option overwrites pl, so the last matching test
        ' wins, and the CD option adds 1000 on top of that.
        pl = 0
        If RadioButton1.Checked Then
            pl = 2990
        End If
        If RadioButton2.Checked Then
            pl = 3990
        End If
        If RadioButton3.Checked Then
            pl = 4990
        End If
        If RadioButton4.Checked Then
            pl = 5990
        End If
        If RadioButton5.Checked Then
            pl = 6990
        End If
        If RadioButton10.Checked Then
            pl = 8990
        End If
        If RadioButtonEt.Checked Then
            pl = 10900
        End If
        If RadioButtonCD.Checked Then
            pl = pl + 1000
        End If


        ' Puts a comma before the last two digits: 2990 gives "29,90", 2990 with CD gives 3990 and
        ' "39,90", and 10900 gives "109,00".
        sspl = Mid(pl.ToString, 1, pl.ToString.Length - 2) & "," & Mid(pl.ToString, pl.ToString.Length - 1, 2)
        LabelTotalTTC.Text = "Total TTC  : " & sspl & " $"

    End Sub

    ''' <summary>
    ''' All option handlers follow this pattern: bold when checked, regular otherwise, then a
    ''' recalculation. The Handles clause, not the method name, decides which button each handler
    ''' serves.
    ''' </summary>
    Private Sub RadioButton1_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            ' New Font(existing, style) keeps the family and size and changes only the style.
            RadioButton1.Font = New Font(RadioButton1.Font, FontStyle.Bold)
        Else
            RadioButton1.Font = New Font(RadioButton1.Font, FontStyle.Regular)
        End If
        calculLabelTotalTTC()
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            RadioButton2.Font = New Font(RadioButton2.Font, FontStyle.Bold)
        Else
            RadioButton2.Font = New Font(RadioButton2.Font, FontStyle.Regular)
        End If
        calculLabelTotalTTC()
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            RadioButton3.Font = New Font(RadioButton3.Font, FontStyle.Bold)
        Else
            RadioButton3.Font = New Font(RadioButton3.Font, FontStyle.Regular)
        End If
        calculLabelTotalTTC()
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            RadioButton4.Font = New Font(RadioButton4.Font, FontStyle.Bold)
        Else
            RadioButton4.Font = New Font(RadioButton4.Font, FontStyle.Regular)
        End If
        calculLabelTotalTTC()
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            RadioButton5.Font = New Font(RadioButton5.Font, FontStyle.Bold)
        Else
            RadioButton5.Font = New Font(RadioButton5.Font, FontStyle.Regular)
        End If
        calculLabelTotalTTC()
    End Sub

    Private Sub RadioButton7_10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked = True Then
            RadioButton10.Font = New Font(RadioButton10.Font, FontStyle.Bold)
        Else
            RadioButton10.Font = New Font(RadioButton10.Font, FontStyle.Regular)
        End If
        calculLabelTotalTTC()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' Opens the cgv.chm help file, then stores WU under AppCan/gen/kjw. calculcle and
        ' Button1_Click both read that key with the default nwu, so strings built after this click
        ' carry WU instead.
        Help.ShowHelp(Me, "cgv.chm")

        SaveSetting("AppCan", "gen", "kjw", "WU")
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEt.CheckedChanged
        If RadioButtonEt.Checked = True Then
            RadioButtonEt.Font = New Font(RadioButton10.Font, FontStyle.Bold)
        Else
            RadioButtonEt.Font = New Font(RadioButton10.Font, FontStyle.Regular)
        End If
        calculLabelTotalTTC()
    End Sub

    ''' <summary>
    ''' RadioButtonTL has no price of its own in calculLabelTotalTTC. Button1_Click treats any state
    ''' where RadioButtonCD is unchecked as email delivery.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTL.CheckedChanged
        If RadioButtonTL.Checked = True Then
            RadioButtonTL.Font = New Font(RadioButtonTL.Font, FontStyle.Bold)
        Else
            RadioButtonTL.Font = New Font(RadioButtonTL.Font, FontStyle.Regular)
        End If
        calculLabelTotalTTC()
    End Sub

    ''' <summary>
    ''' Checking CD adds 1000 cents to the displayed total and switches Button1_Click to the shipped
    ''' variant of each order.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCD.CheckedChanged
        If RadioButtonCD.Checked = True Then
            RadioButtonCD.Font = New Font(RadioButtonCD.Font, FontStyle.Bold)
        Else
            RadioButtonCD.Font = New Font(RadioButtonCD.Font, FontStyle.Regular)
        End If
        calculLabelTotalTTC()
    End Sub

    Private Sub CommanderPro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CommanderPro_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The first paint ends the start-up phase, and from then on every option change updates
        ' the total.
        LANCEMENT = False
    End Sub

    Private Sub Image2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '1BQ-1-X-1-2-2011-0-0-1-C
        NClic = NClic + 1
        If NClic > 3 Then
            LabelLienAlternatif.Visible = True
        End If

        Dim sEmail, sCD, liencommande, ChaineAAJouterAuLien, ChaineAAJouterAuNomDuFichier As String
        Try
            ' The default custom field is CUSTOM-platform-version-kjw value. If any part throws,
            ' an empty string is used instead.
            Dim platfr As String = Form1.getOSPlatForm
            Dim chainepole As String = GetSetting("AppCan", "gen", "kjw", "nwu")

            liencommande = "CUSTOM-" & platfr & "-" & Form1.VERSION_COURANTE & "-" & chainepole

        Catch ex As Exception
            liencommande = ""
        End Try

        ' A reachable page means online ordering is closed, so the product page opens instead. Any
        ' failure, including the 8000 ms timeout, lets the order proceed.
        If accespageTimeOut("http://www.editeur-exemple.example/ventesfermees.html", 8000) = False Then
            ' sEmail and sCD feed the shipping and no_shipping query parameters. Email delivery
            ' sends shipping 0 with no_shipping 1. CD sends shipping 10 with no_shipping 0,
            ' prefixes the item name with an encoded CD ROM label and adds _CD to the item number.
            If RadioButtonCD.Checked = False Then
                'alors il a cliqué sur le email
                sEmail = "0"
                sCD = "1"
                ChaineAAJouterAuLien = ""
                ChaineAAJouterAuNomDuFichier = "_TL"

            Else
                'il a choisi sur Cd
                sEmail = "10"
                sCD = "0"
                ChaineAAJouterAuLien = "CD%20ROM%20"
                ChaineAAJouterAuNomDuFichier = "_CD"
            End If

            ' Only the single-PC emailed order replaces the custom field with calculcle's string,
            ' and every other option keeps the CUSTOM- tag.
            If RadioButton1.Checked = True And RadioButtonCD.Checked = False Then
                liencommande = calculcle()

                Form1.LancerPageWeb2("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=PAYPAL_MERCHANT_ID&item_name=" & ChaineAAJouterAuLien & "Cheque%20Express%20Canada%20Code%201%20PC&lc=FR&item_number=0019_1" & ChaineAAJouterAuNomDuFichier & "&amount=29%2e90&no_shipping=" & sCD & "&shipping=" & sEmail & "&cancel_return=https%3a%2f%2fwww%2eediteur%2dexemple%2eexample%2fChequeExpress%2dCanada%2ehtml&cn=Commentaires%20%c3%a9ventuels&currency_code=CAD&bn=PP%2dBuyNowBF&charset=UTF%2d8&custom=" & liencommande)
            End If


            If RadioButton1.Checked = True And RadioButtonCD.Checked = True Then
                Form1.LancerPageWeb2("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=PAYPAL_MERCHANT_ID&item_name=" & ChaineAAJouterAuLien & "Cheque%20Express%20Canada%201%20PC&lc=FR&item_number=0019_1" & ChaineAAJouterAuNomDuFichier & "&amount=29%2e90&no_shipping=" & sCD & "&shipping=" & sEmail & "&cancel_return=https%3a%2f%2fwww%2eediteur%2dexemple%2eexample%2fChequeExpress%2dCanada%2ehtml&cn=Commentaires%20%c3%a9ventuels&currency_code=CAD&bn=PP%2dBuyNowBF&charset=UTF%2d8&custom=" & liencommande)
            End If

            ' Each option has its own query with a fixed item number and amount. The CD surcharge
            ' travels as the shipping value, not inside amount: for 2 PC with CD, amount 39.90
            ' plus shipping 10 matches the 49,90 shown by calculLabelTotalTTC.
            If RadioButton2.Checked = True Then
                Form1.LancerPageWeb2("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=PAYPAL_MERCHANT_ID&item_name=" & ChaineAAJouterAuLien & "Cheque%20Express%20Canada%202%20PC&lc=FR&item_number=0019_2" & ChaineAAJouterAuNomDuFichier & "&amount=39%2e90&no_shipping=" & sCD & "&shipping=" & sEmail & "&cancel_return=https%3a%2f%2fwww%2eediteur%2dexemple%2eexample%2fChequeExpress%2dCanada%2ehtml&cn=Commentaires%20%c3%a9ventuels&currency_code=CAD&bn=PP%2dBuyNowBF&charset=UTF%2d8&custom=" & liencommande)
            End If

            If RadioButton3.Checked = True Then
                Form1.LancerPageWeb2("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=PAYPAL_MERCHANT_ID&item_name=" & ChaineAAJouterAuLien & "Cheque%20Express%20Canada%203%20PC&lc=FR&item_number=0019_3" & ChaineAAJouterAuNomDuFichier & "&amount=49%2e90&no_shipping=" & sCD & "&shipping=" & sEmail & "&cancel_return=https%3a%2f%2fwww%2eediteur%2dexemple%2eexample%2fChequeExpress%2dCanada%2ehtml&cn=Commentaires%20%c3%a9ventuels&currency_code=CAD&bn=PP%2dBuyNowBF&charset=UTF%2d8&custom=" & liencommande)
            End If

            If RadioButton4.Checked = True Then
                Form1.LancerPageWeb2("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=PAYPAL_MERCHANT_ID&item_name=" & ChaineAAJouterAuLien & "Cheque%20Express%20Canada%204%20PC&lc=FR&item_number=0019_4" & ChaineAAJouterAuNomDuFichier & "&amount=59%2e90&no_shipping=" & sCD & "&shipping=" & sEmail & "&cancel_return=https%3a%2f%2fwww%2eediteur%2dexemple%2eexample%2fChequeExpress%2dCanada%2ehtml&cn=Commentaires%20%c3%a9ventuels&currency_code=CAD&bn=PP%2dBuyNowBF&charset=UTF%2d8&custom=" & liencommande)
            End If

            If RadioButton5.Checked = True Then
                Form1.LancerPageWeb2("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=PAYPAL_MERCHANT_ID&item_name=" & ChaineAAJouterAuLien & "Cheque%20Express%20Canada%205%20PC&lc=FR&item_number=0019_5" & ChaineAAJouterAuNomDuFichier & "&amount=69%2e90&no_shipping=" & sCD & "&shipping=" & sEmail & "&cancel_return=https%3a%2f%2fwww%2eediteur%2dexemple%2eexample%2fChequeExpress%2dCanada%2ehtml&cn=Commentaires%20%c3%a9ventuels&currency_code=CAD&bn=PP%2dBuyNowBF&charset=UTF%2d8&custom=" & liencommande)

            End If

            ' The tests are independent Ifs, so each checked option opens its own page.
            If RadioButton10.Checked = True Then
                Form1.LancerPageWeb2("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=PAYPAL_MERCHANT_ID&item_name=" & ChaineAAJouterAuLien & "Cheque%20Express%20Canada%2010%20PC&lc=FR&item_number=0019_10" & ChaineAAJouterAuNomDuFichier & "&amount=89%2e90&no_shipping=" & sCD & "&shipping=" & sEmail & "&cancel_return=https%3a%2f%2fwww%2eediteur%2dexemple%2eexample%2fChequeExpress%2dCanada%2ehtml&cn=Commentaires%20%c3%a9ventuels&currency_code=CAD&bn=PP%2dBuyNowBF&charset=UTF%2d8&custom=" & liencommande)

            End If

            ' The establishment licence sends amount 109 with no decimal part, which matches the
            ' 10900 cents used for the displayed total.
            If RadioButtonEt.Checked = True Then
                Form1.LancerPageWeb2("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=PAYPAL_MERCHANT_ID&item_name=" & ChaineAAJouterAuLien & "Cheque%20Express%20Canada%20Lic%20Etablissement&lc=FR&item_number=0019_Et" & ChaineAAJouterAuNomDuFichier & "&amount=109&no_shipping=" & sCD & "&shipping=" & sEmail & "&cancel_return=https%3a%2f%2fwww%2eediteur%2dexemple%2eexample%2fChequeExpress%2dCanada%2ehtml&cn=Commentaires%20%c3%a9ventuels&currency_code=CAD&bn=PP%2dBuyNowBF&charset=UTF%2d8&custom=" & liencommande)

            End If

        Else
            ' Reached only when the probe returned True.
            Form1.LancerPageWeb2("https://www.editeur-exemple.example/ChequeExpress-Canada.html")
        End If

    End Sub
End Class
