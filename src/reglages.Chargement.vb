' Loads the settings dialog's controls with VB's GetSetting, lets the user reset the cheque layout
' of one bank, and on close writes every control back with SaveSetting and copies the values into
' Form1's shared fields. Cheque positions are stored per bank, in a section named "nsect" followed
' by the bank's index. The general options live in the "gen", "nsect", "ReglDos", "genenv",
' "RegPers" and "font" sections. Choosing a bank saves that choice at once and refills the cheque
' controls; reglages_Load goes through the same handler when it sets the combo's index.
' FORMREGLAGELOAD is raised only while a check box is set from code, and Form1.AVANT_FORM_LOAD
' keeps the bank handler from touching Form1's amount text before Form1 has loaded.
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class reglages
    Inherits System.Windows.Forms.Form

    Private Sub reglages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Centres the dialog on Form1, because the formula reduces to Form1.Left + (Form1.Width -
        ' Me.Width) / 2; with Form1 at Left 100 and Width 800 and this form 400 wide, (800 + 200 -
        ' 400) / 2 gives 300, which is 100 + 200.
        Me.Left = (Form1.Width + 2 * Form1.Left - Me.Width) / 2
        ' Uses the same centring rule on the vertical axis, with Top and Height in place of Left
        ' and Width.
        Me.Top = (Form1.Height + 2 * Form1.Top - Me.Height) / 2
        '============================================================== CHARGEMENT DES REGLAGES EN MEMOIRE
        Dim nsect As Short = GetSetting("AppCan", "nsect", "BQ", "2")

        ' Setting the index from code raises ComboBanque_SelectedIndexChanged, which saves BQ and
        ' reads the bank's positions before this method reads them again below; the stored index
        ' must be valid for the combo's items, and with nothing stored the default is bank 2.
        ComboBanque.SelectedIndex = nsect

        ' Follows the check box's state at this point, which is before the stored LetCheq value is
        ' applied further down.
        NumericUpDecalV.Enabled = CheckBoxImpressionLettreCheque.Checked
        NumericUpDecalH.Enabled = CheckBoxImpressionLettreCheque.Checked

        '============================================================== REGLAGES DE LA BANQUE SELECTIONNEE
        Try
            ' If one stored value fails to convert or falls outside its control's range, the rest
            ' of this block is skipped and a single message is shown; the controls already filled
            ' keep their new values and the later ones keep what they had before.
            SommeLet1Gauche.Value = LireReglageBanque(nsect, "SL1G")
            SommeLet1Haut.Value = LireReglageBanque(nsect, "SL1H")
            SommeLet1Longueur.Value = LireReglageBanque(nsect, "SL1L")
            LongueurCheque.Value = LireReglageBanque(nsect, "LCH")
            HauteurCheque.Value = LireReglageBanque(nsect, "HCH")
            SommeChiffresGauche.Value = LireReglageBanque(nsect, "SCG")
            SommeChiffresHaut.Value = LireReglageBanque(nsect, "SCH")
            DestinataireGauche.Value = LireReglageBanque(nsect, "DG")
            DestinataireHaut.Value = LireReglageBanque(nsect, "DH")
            LieuGauche.Value = LireReglageBanque(nsect, "LG")
            LieuHaut.Value = LireReglageBanque(nsect, "LH")
            DateGauche.Value = LireReglageBanque(nsect, "DAG")
            DateHaut.Value = LireReglageBanque(nsect, "DAH")
            SignatureGauche.Value = LireReglageBanque(nsect, "SG")
            SignatureHaut.Value = LireReglageBanque(nsect, "SH")
            ' The signature scale is read from "gen", so it is shared by all banks, unlike the
            ' positions above it.
            SignatureEch.Value = GetSetting("AppCan", "gen", "siech", "1")
            If GetSetting("AppCan", "gen", "LetCheq", "0") = "1" Then
                ' The flag is raised only while the box is checked from code; the False branch
                ' below sets the box without raising it.
                FORMREGLAGELOAD = True
                CheckBoxImpressionLettreCheque.Checked = True
                FORMREGLAGELOAD = False
            Else
                CheckBoxImpressionLettreCheque.Checked = False
            End If

            ' These defaults, 216 vertical and 35 horizontal, are the same values that Button1
            ' restores.
            NumericUpDecalV.Value = GetSetting("AppCan", "gen", "LetCheq-V", "216")
            NumericUpDecalH.Value = GetSetting("AppCan", "gen", "LetCheq-H", "35")

        Catch ex As Exception
            MessageBox.Show("Valeur incorrecte", Form1.NOMPROGRAMME)
        End Try
        '==============================================================
        Try
            ' The limit character, the currency symbol and the singular and plural currency names
            ' are plain text, so they only fail if the setting store itself fails.
            TextcarLim.Text = GetSetting("AppCan", "gen", "cl", "-")
            TextSymboleMonaie.Text = GetSetting("AppCan", "gen", "sm", "$")
            TextMonnaieSing.Text = GetSetting("AppCan", "gen", "mos", "dollar")
            TextMonnaiePluriel.Text = GetSetting("AppCan", "gen", "mop", "dollars")
        Catch ex As Exception
            MessageBox.Show("Valeur incorrecte", Form1.NOMPROGRAMME)
        End Try
        '==============================================================

        Try
            FORMREGLAGELOAD = True
            ' Stored quality is the combo index minus 4 (see FormClosed), so 4 is added back here;
            ' "-4" plus 4 gives index 0, and a stored "-2" selects index 2. The flag covers the
            ' SelectedIndexChanged event that this assignment raises.
            ComboPrintResolution.SelectedIndex = Val(GetSetting("AppCan", "nsect", "QI", "-4") + 4)
            FORMREGLAGELOAD = False

        Catch ex As Exception
            MessageBox.Show("Valeur de résolution incorrecte", Form1.NOMPROGRAMME)
        End Try

        ' TextBox1 works as the font preview; FormClosed saves its font to "font"/"nom" and copies
        ' it back to Form1.FONTCHOISIE.
        TextBox1.Font = Form1.FONTCHOISIE

        '==============================================================
        NumericUpDown27.Value = GetSetting("AppCan", "gen", "decx", "0")
        ' These two offsets are read outside any Try, so the stored text must convert to a number
        ' within each control's range.
        NumericUpDown28.Value = GetSetting("AppCan", "gen", "decy", "0")
        '==============================================================
        Form1.FORMAT_DATE = GetSetting("AppCan", "gen", "formatDate", "AAAA MM JJ")
        ' FORMAT_DATE is written into Form1 during this load, and not only when the dialog closes.
        ComboFormatDate.Text = Form1.FORMAT_DATE
        ' Val returns 0 for text that does not start with a number, so a damaged entry gives no
        ' spacing instead of an error.
        Form1.NB_ESPACEMENT_DATE = Val(GetSetting("AppCan", "gen", "nbespDate", "0"))
        ' The value goes in through Text, while FormClosed saves the control's Value.
        NumericUpDownEspacements.Text = Form1.NB_ESPACEMENT_DATE

        'Je rajoute un try car dans le cas ou l'application ne trouve pas les var dans le registre, millieur de mettre des valeurs par defaut
        Try
            ' The positions on the back of the cheque come from the "ReglDos" section; the
            ' defaults are the fixed numbers shown on each line.
            NumeroCompteGauche.Value = GetSetting("AppCan", "ReglDos", "ncg", "35")
            NumeroCompteHaut.Value = GetSetting("AppCan", "ReglDos", "nch", "20")
            TitulaireGauche.Value = GetSetting("AppCan", "ReglDos", "tg", "35")
            TitulaireHaut.Value = GetSetting("AppCan", "ReglDos", "th", "30")
            DateDosGauche.Value = GetSetting("AppCan", "ReglDos", "dag", "35")
            DateDosHaut.Value = GetSetting("AppCan", "ReglDos", "dah", "40")
            Comment1Gauche.Value = GetSetting("AppCan", "ReglDos", "c1g", "35")
            Comment1Haut.Value = GetSetting("AppCan", "ReglDos", "c1h", "50")
            Comment2Gauche.Value = GetSetting("AppCan", "ReglDos", "c2g", "35")
            Comment2Haut.Value = GetSetting("AppCan", "ReglDos", "c2h", "60")
            SignatureDosGauche.Value = GetSetting("AppCan", "ReglDos", "sig", "136")
            SignatureDosHaut.Value = GetSetting("AppCan", "ReglDos", "sih", "20")
            ' Only a stored "1" selects RadioButton2; an empty value, meaning nothing saved yet,
            ' or any other text falls back to RadioButton1. FormClosed writes "1" or "0" back.
            If GetSetting("AppCan", "ReglDos", "impVERT", "") = "1" Then
                RadioButton2.Checked = True
            Else
                RadioButton1.Checked = True
            End If
        Catch ex As Exception
            MessageBox.Show("Valeur incorrecte", Form1.NOMPROGRAMME)
        End Try


        'Je rajoute un try car dans le cas ou l'application ne trouve pas les var dans le registre, millieur de mettre des valeurs par defaut
        Try
            ' The envelope sender, recipient and logo positions and the logo scale come from the
            ' "genenv" section.
            Exp1g.Value = GetSetting("AppCan", "genenv", "eg1", "28")
            Exp1h.Value = GetSetting("AppCan", "genenv", "eh1", "10")
            ExpEsp.Value = GetSetting("AppCan", "genenv", "eesp", "5")
            Dest1g.Value = GetSetting("AppCan", "genenv", "dg1", "100")
            Dest1h.Value = GetSetting("AppCan", "genenv", "dh1", "50")
            DestEsp.Value = GetSetting("AppCan", "genenv", "desp", "9")
            Logog.Value = GetSetting("AppCan", "genenv", "log", "8")
            Logoh.Value = GetSetting("AppCan", "genenv", "loh", "8")
            logoEch.Value = GetSetting("AppCan", "genenv", "loech", "1")
            ' The orientation is taken from Form1's field rather than from the setting store.
            If Form1.IMPRESSION_ENVELOPPE_VERTICALE = "1" Then
                EnvVert.Checked = True
            Else
                EnvHoriz.Checked = True
            End If
        Catch ex As Exception
            MessageBox.Show("Valeur incorrecte", Form1.NOMPROGRAMME)
        End Try

        '''''''''''''''''''''''''''''''''' CHARGEMENT REGLAGES PERSOS
        'Je rajoute un try car dans le cas ou l'application ne trouve pas les var dans le registre, millieur de mettre des valeurs par defaut
        Try
            ' Fills ten coordinate pairs, c1x/c1y through c10x/c10y, and two logo entries, each
            ' with a scale and a vertical and horizontal position; every key matches the
            ' NumericUpDown that FormClosed saves under it.
            NumericUpDown1.Value = GetSetting("AppCan", "RegPers", "c1x", "10")
            NumericUpDown2.Value = GetSetting("AppCan", "RegPers", "c1y", "15")
            NumericUpDown3.Value = GetSetting("AppCan", "RegPers", "c2x", "80")
            NumericUpDown4.Value = GetSetting("AppCan", "RegPers", "c2y", "15")
            NumericUpDown5.Value = GetSetting("AppCan", "RegPers", "c3x", "10")
            NumericUpDown6.Value = GetSetting("AppCan", "RegPers", "c3y", "30")
            NumericUpDown7.Value = GetSetting("AppCan", "RegPers", "c4x", "80")
            NumericUpDown8.Value = GetSetting("AppCan", "RegPers", "c4y", "30")
            NumericUpDown9.Value = GetSetting("AppCan", "RegPers", "c5x", "10")
            NumericUpDown10.Value = GetSetting("AppCan", "RegPers", "c5y", "45")
            NumericUpDown11.Value = GetSetting("AppCan", "RegPers", "c6x", "80")
            NumericUpDown12.Value = GetSetting("AppCan", "RegPers", "c6y", "45")
            NumericUpDown13.Value = GetSetting("AppCan", "RegPers", "c7x", "10")
            NumericUpDown14.Value = GetSetting("AppCan", "RegPers", "c7y", "60")
            NumericUpDown15.Value = GetSetting("AppCan", "RegPers", "c8x", "80")
            NumericUpDown16.Value = GetSetting("AppCan", "RegPers", "c8y", "60")
            NumericUpDown17.Value = GetSetting("AppCan", "RegPers", "c9x", "10")
            NumericUpDown18.Value = GetSetting("AppCan", "RegPers", "c9y", "75")
            NumericUpDown19.Value = GetSetting("AppCan", "RegPers", "c10x", "80")
            NumericUpDown20.Value = GetSetting("AppCan", "RegPers", "c10y", "75")
            NumericUpDown21.Value = GetSetting("AppCan", "RegPers", "loech1", "1")
            NumericUpDown22.Value = GetSetting("AppCan", "RegPers", "loh1", "6")
            NumericUpDown23.Value = GetSetting("AppCan", "RegPers", "log1", "125")
            NumericUpDown24.Value = GetSetting("AppCan", "RegPers", "loech2", "1")
            NumericUpDown25.Value = GetSetting("AppCan", "RegPers", "loh2", "75")
            NumericUpDown26.Value = GetSetting("AppCan", "RegPers", "log2", "125")
        Catch ex As Exception
            MessageBox.Show("Valeur incorrecte", Form1.NOMPROGRAMME)
        End Try


        ' Remplissage des imprimantes
        If cboPrinter.Items.Count = 0 Then
            ' je remplie la combo des imprimantes si elle est vide
            Dim sImprimante As String

            ' The list is filled only while the combo is empty, so the printer names are never
            ' added twice.
            For Each sImprimante In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                cboPrinter.Items.Add(sImprimante)
            Next


            ' creation de l'objet printdoc pour connaitre l'imprimante par defaut
            Dim PrtP As New PrintDocument
            Dim sPrinterDefaut As String
            Dim I As Integer

            ' Reading PrinterName from a new PrintDocument gives the system's default printer.
            sPrinterDefaut = PrtP.PrinterSettings.PrinterName
            PrtP.Dispose()

            'Affichage de l'imprimante choisie (sauf pour la première utilisatoin)
            If cboPrinter.Items.Count > 0 Then
                ' Selects the entry equal to Form1.IMPRIMANTE; if none matches, for example on
                ' first use, nothing is selected and the combo's Text is what FormClosed later
                ' saves.
                For I = 0 To cboPrinter.Items.Count - 1
                    If cboPrinter.Items(I) = Form1.IMPRIMANTE Then cboPrinter.SelectedIndex = I
                Next I
            End If
        End If

        ' The three laser check boxes are set from Form1's fields, not from the setting store;
        ' FormClosed updates both, so they agree the next time the dialog opens.
        If Form1.LASERCENTRAL = True Then
            FORMREGLAGELOAD = True
            CheckLaser.Checked = True
            FORMREGLAGELOAD = False
        Else
            CheckLaser.Checked = False
        End If
        If Form1.LASERCENTRAL_ENVELOPPES = True Then
            FORMREGLAGELOAD = True
            CheckLaserEnveloppes.Checked = True
            FORMREGLAGELOAD = False
        Else
            CheckLaserEnveloppes.Checked = False
        End If
        If Form1.LASERCENTRAL_IMPR_PERSOS = True Then
            FORMREGLAGELOAD = True
            CheckLaserImprPersos.Checked = True
            FORMREGLAGELOAD = False
        Else
            CheckLaserImprPersos.Checked = False
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Test si l'utilisateur veut vraiment revenir aux réglages par défaut
        Dim reponse As DialogResult
        ' Yes is the default button, so pressing Enter confirms the reset.
        reponse = MessageBox.Show("Voulez-vous rétablir les valeurs par défaut ?", Form1.NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If reponse = DialogResult.No Then


            Exit Sub
        End If

        'je dois effacer le registre pour qu'il prenne les valeurs par defaut
        Dim nsect As String
        ' Builds the same section suffix that FormClosed uses, so bank 3 clears the "nsect3"
        ' section.
        nsect = ComboBanque.SelectedIndex.ToString
        Try
            ' DeleteSetting throws when the section does not exist, which is the case for a bank
            ' whose positions were never saved, so the empty Catch lets the reset go on.
            DeleteSetting("AppCan", "nsect" & nsect, Nothing)
        Catch EX As Exception

        End Try

        ' Reads the bank's positions again now that its section is gone; only this bank's cheque
        ' tab is reset, and the other tabs keep their values.
        SommeLet1Gauche.Value = LireReglageBanque(nsect, "SL1G")
        SommeLet1Haut.Value = LireReglageBanque(nsect, "SL1H")
        SommeLet1Longueur.Value = LireReglageBanque(nsect, "SL1L")
        LongueurCheque.Value = LireReglageBanque(nsect, "LCH")
        HauteurCheque.Value = LireReglageBanque(nsect, "HCH")
        SommeChiffresGauche.Value = LireReglageBanque(nsect, "SCG")
        SommeChiffresHaut.Value = LireReglageBanque(nsect, "SCH")
        DestinataireGauche.Value = LireReglageBanque(nsect, "DG")
        DestinataireHaut.Value = LireReglageBanque(nsect, "DH")
        LieuGauche.Value = LireReglageBanque(nsect, "LG")
        LieuHaut.Value = LireReglageBanque(nsect, "LH")
        DateGauche.Value = LireReglageBanque(nsect, "DAG")
        DateHaut.Value = LireReglageBanque(nsect, "DAH")
        SignatureGauche.Value = LireReglageBanque(nsect, "SG")
        SignatureHaut.Value = LireReglageBanque(nsect, "SH")
        Try
            ' Removing "siech" makes the next read return its default of 1.
            DeleteSetting("AppCan", "gen", "siech")
        Catch ex As Exception

        End Try

        SignatureEch.Value = GetSetting("AppCan", "gen", "siech", "1")

        ' This value is written to the store at once, unlike the rest, which waits for FormClosed;
        ' the offsets in Form1 are zeroed as well.
        SaveSetting("AppCan", "gen", "LetCheq", "0")
        Form1.DECX_LETTRE_CHEQUE = 0
        Form1.DECY_LETTRE_CHEQUE = 0
        CheckBoxImpressionLettreCheque.Checked = False

        ' The strings are converted to the decimals 216 and 35, the same defaults used in
        ' reglages_Load.
        NumericUpDecalV.Value = "216"
        NumericUpDecalH.Value = "35"
    End Sub

    ''' <summary>
    ''' Runs on a user choice and also on reglages_Load's assignment of SelectedIndex.
    ''' </summary>
    Private Sub ComboBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBanque.SelectedIndexChanged
        Dim nsect As Short = ComboBanque.SelectedIndex

        Select Case nsect
            Case 0
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
            Case 10
            Case 11
            Case 12
        End Select

        ' Saves the chosen bank right away, so it stays selected even if the dialog is left some
        ' other way.
        SaveSetting("AppCan", "nsect", "BQ", ComboBanque.SelectedIndex.ToString)

        ' Errors here are swallowed without a message; if one read fails, the controls before it
        ' show the new bank and the later ones keep the previous bank's values.
        Try
            SommeLet1Gauche.Value = LireReglageBanque(nsect, "SL1G")
            SommeLet1Haut.Value = LireReglageBanque(nsect, "SL1H")
            SommeLet1Longueur.Value = LireReglageBanque(nsect, "SL1L")
            LongueurCheque.Value = LireReglageBanque(nsect, "LCH")
            HauteurCheque.Value = LireReglageBanque(nsect, "HCH")
            SommeChiffresGauche.Value = LireReglageBanque(nsect, "SCG")
            SommeChiffresHaut.Value = LireReglageBanque(nsect, "SCH")
            DestinataireGauche.Value = LireReglageBanque(nsect, "DG")
            DestinataireHaut.Value = LireReglageBanque(nsect, "DH")
            LieuGauche.Value = LireReglageBanque(nsect, "LG")
            LieuHaut.Value = LireReglageBanque(nsect, "LH")
            DateGauche.Value = LireReglageBanque(nsect, "DAG")
            DateHaut.Value = LireReglageBanque(nsect, "DAH")
            SignatureGauche.Value = LireReglageBanque(nsect, "SG")
            SignatureHaut.Value = LireReglageBanque(nsect, "SH")
        Catch ex As Exception

        End Try

        ' Rebuilds Form1's amount in words, but only once Form1 has loaded, because this handler
        ' can fire before then.
        If Not Form1.AVANT_FORM_LOAD Then Form1.TextBoxSommeChiffre.Text = Form1.convertionChiffreEnLettre(Form1.TextChiffre.Text)

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextcarLim_AcceptsTabChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub TextcarLim_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub TextcarLim_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub TextcarLim_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextSymboleMonaie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub TextMonnaieSing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub TextCentimeSing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub TextMonnaiePluriel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextCentimePluriel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closing raises FormClosed, which writes every tab to the store, so this button saves
        ' rather than discards.
        Me.Close()
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Same as Button2: closing goes through FormClosed and saves everything.
        Me.Close()
    End Sub

    Private Sub NumeroCompteGauche_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SommeLet1Gauche_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Under Mono a tab selected while the dialog is closed brings up no page of its own: the
    ''' pages shown at earlier openings stay up over it. Only the selected tab's page is left up.
    ''' </summary>
    Private Sub reglages_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires when the dialog is hidden; pages are handled only as it
        ' becomes visible.
        If Not Visible Then Exit Sub
        For Each page As TabPage In TabControl1.TabPages
            ' Pages are hidden, not removed, so TabPages still holds every page and selecting one
            ' later still finds it.
            If page IsNot TabControl1.SelectedTab Then page.Hide()
        Next
    End Sub

    ''' <summary>
    ''' Saves what the five tabs show, each under the key reglages_Load reads it from, and hands
    ''' the new values to the running Form1, which otherwise reads them only at its own load.
    ''' </summary>
    Private Sub reglages_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Per-bank positions go to "nsect" plus the index, for example "nsect3", while BQ, QI and
        ' IM go to the plain "nsect" section, so the two never collide.
        Dim nsect As String = "nsect" & ComboBanque.SelectedIndex.ToString
        SaveSetting("AppCan", nsect, "SL1G", SommeLet1Gauche.Value.ToString)
        SaveSetting("AppCan", nsect, "SL1H", SommeLet1Haut.Value.ToString)
        SaveSetting("AppCan", nsect, "SL1L", SommeLet1Longueur.Value.ToString)
        SaveSetting("AppCan", nsect, "LCH", LongueurCheque.Value.ToString)
        SaveSetting("AppCan", nsect, "HCH", HauteurCheque.Value.ToString)
        SaveSetting("AppCan", nsect, "SCG", SommeChiffresGauche.Value.ToString)
        SaveSetting("AppCan", nsect, "SCH", SommeChiffresHaut.Value.ToString)
        SaveSetting("AppCan", nsect, "DG", DestinataireGauche.Value.ToString)
        SaveSetting("AppCan", nsect, "DH", DestinataireHaut.Value.ToString)
        SaveSetting("AppCan", nsect, "LG", LieuGauche.Value.ToString)
        SaveSetting("AppCan", nsect, "LH", LieuHaut.Value.ToString)
        SaveSetting("AppCan", nsect, "DAG", DateGauche.Value.ToString)
        SaveSetting("AppCan", nsect, "DAH", DateHaut.Value.ToString)
        SaveSetting("AppCan", nsect, "SG", SignatureGauche.Value.ToString)
        SaveSetting("AppCan", nsect, "SH", SignatureHaut.Value.ToString)
        SaveSetting("AppCan", "gen", "siech", SignatureEch.Value.ToString)
        ' IIf gives "1" or "0", the exact text reglages_Load compares with "1".
        SaveSetting("AppCan", "gen", "LetCheq", IIf(CheckBoxImpressionLettreCheque.Checked, "1", "0"))
        SaveSetting("AppCan", "gen", "LetCheq-V", NumericUpDecalV.Value.ToString)
        SaveSetting("AppCan", "gen", "LetCheq-H", NumericUpDecalH.Value.ToString)

        SaveSetting("AppCan", "gen", "cl", TextcarLim.Text)
        SaveSetting("AppCan", "gen", "sm", TextSymboleMonaie.Text)
        SaveSetting("AppCan", "gen", "mos", TextMonnaieSing.Text)
        SaveSetting("AppCan", "gen", "mop", TextMonnaiePluriel.Text)
        ' Reverses the +4 applied at load: index 0 is stored as -4 and index 2 as -2.
        SaveSetting("AppCan", "nsect", "QI", (ComboPrintResolution.SelectedIndex - 4).ToString)
        SaveSetting("AppCan", "gen", "decx", NumericUpDown27.Value.ToString)
        SaveSetting("AppCan", "gen", "decy", NumericUpDown28.Value.ToString)
        SaveSetting("AppCan", "gen", "formatDate", ComboFormatDate.Text)
        ' Saves Value, which Val reads back at load as a number.
        SaveSetting("AppCan", "gen", "nbespDate", NumericUpDownEspacements.Value.ToString)

        SaveSetting("AppCan", "ReglDos", "ncg", NumeroCompteGauche.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "nch", NumeroCompteHaut.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "tg", TitulaireGauche.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "th", TitulaireHaut.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "dag", DateDosGauche.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "dah", DateDosHaut.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "c1g", Comment1Gauche.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "c1h", Comment1Haut.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "c2g", Comment2Gauche.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "c2h", Comment2Haut.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "sig", SignatureDosGauche.Value.ToString)
        SaveSetting("AppCan", "ReglDos", "sih", SignatureDosHaut.Value.ToString)
        ' Writes "0" for the horizontal choice, so the next load always finds a value.
        SaveSetting("AppCan", "ReglDos", "impVERT", IIf(RadioButton2.Checked, "1", "0"))

        SaveSetting("AppCan", "genenv", "eg1", Exp1g.Value.ToString)
        SaveSetting("AppCan", "genenv", "eh1", Exp1h.Value.ToString)
        SaveSetting("AppCan", "genenv", "eesp", ExpEsp.Value.ToString)
        SaveSetting("AppCan", "genenv", "dg1", Dest1g.Value.ToString)
        SaveSetting("AppCan", "genenv", "dh1", Dest1h.Value.ToString)
        SaveSetting("AppCan", "genenv", "desp", DestEsp.Value.ToString)
        SaveSetting("AppCan", "genenv", "log", Logog.Value.ToString)
        SaveSetting("AppCan", "genenv", "loh", Logoh.Value.ToString)
        SaveSetting("AppCan", "genenv", "loech", logoEch.Value.ToString)

        SaveSetting("AppCan", "RegPers", "c1x", NumericUpDown1.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c1y", NumericUpDown2.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c2x", NumericUpDown3.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c2y", NumericUpDown4.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c3x", NumericUpDown5.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c3y", NumericUpDown6.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c4x", NumericUpDown7.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c4y", NumericUpDown8.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c5x", NumericUpDown9.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c5y", NumericUpDown10.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c6x", NumericUpDown11.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c6y", NumericUpDown12.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c7x", NumericUpDown13.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c7y", NumericUpDown14.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c8x", NumericUpDown15.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c8y", NumericUpDown16.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c9x", NumericUpDown17.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c9y", NumericUpDown18.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c10x", NumericUpDown19.Value.ToString)
        SaveSetting("AppCan", "RegPers", "c10y", NumericUpDown20.Value.ToString)
        SaveSetting("AppCan", "RegPers", "loech1", NumericUpDown21.Value.ToString)
        SaveSetting("AppCan", "RegPers", "loh1", NumericUpDown22.Value.ToString)
        SaveSetting("AppCan", "RegPers", "log1", NumericUpDown23.Value.ToString)
        SaveSetting("AppCan", "RegPers", "loech2", NumericUpDown24.Value.ToString)
        SaveSetting("AppCan", "RegPers", "loh2", NumericUpDown25.Value.ToString)
        SaveSetting("AppCan", "RegPers", "log2", NumericUpDown26.Value.ToString)

        ' Saves the combo's text, which may be empty if no installed printer matched.
        SaveSetting("AppCan", "nsect", "IM", cboPrinter.Text)
        ' The laser flags are saved under keys ending in B; reglages_Load itself takes them from
        ' Form1's fields.
        SaveSetting("AppCan", "gen", "laser_centraB", IIf(CheckLaser.Checked, "1", "0"))
        SaveSetting("AppCan", "gen", "laser_centra_envB", IIf(CheckLaserEnveloppes.Checked, "1", "0"))
        SaveSetting("AppCan", "gen", "laser_centra_persB", IIf(CheckLaserImprPersos.Checked, "1", "0"))
        ' The invariant-culture converter writes the font in a form that parses the same whatever
        ' the locale, for example with a point as the size's decimal separator.
        SaveSetting("AppCan", "font", "nom", System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertToInvariantString(TextBox1.Font))

        '============================================================== POUR LA FENETRE PRINCIPALE
        Form1.DECX = NumericUpDown27.Value
        ' The global offsets are copied as decimals into Form1's fields, so the main window uses
        ' them without reloading.
        Form1.DECY = NumericUpDown28.Value
        ' The letter-and-cheque offsets apply only when the box is checked; checked with V 216 and
        ' H 35, they give X 35 and Y 216, and unchecked they give 0 and 0, as after Button1's
        ' reset.
        If CheckBoxImpressionLettreCheque.Checked Then
            Form1.DECX_LETTRE_CHEQUE = NumericUpDecalH.Value
            Form1.DECY_LETTRE_CHEQUE = NumericUpDecalV.Value
        Else
            Form1.DECX_LETTRE_CHEQUE = 0
            Form1.DECY_LETTRE_CHEQUE = 0
        End If
        Form1.CARLIMITATION = TextcarLim.Text
        Form1.SYMBOLEMONNAIE = TextSymboleMonaie.Text
        ' The currency label on Form1 is updated now, not at its next load.
        Form1.LabelDevise.Text = Form1.SYMBOLEMONNAIE
        Form1.MONNAIESING = TextMonnaieSing.Text
        Form1.MONNAIEPLUR = TextMonnaiePluriel.Text
        Form1.IMPRIMANTE = cboPrinter.Text
        ' Applies the same minus-4 mapping that is saved under QI, so index 1 gives -3.
        Form1.QUALITE_IMPRESSION = ComboPrintResolution.SelectedIndex - 4
        Form1.FONTCHOISIE = TextBox1.Font
        Form1.LASERCENTRAL = CheckLaser.Checked
        Form1.LASERCENTRAL_ENVELOPPES = CheckLaserEnveloppes.Checked
        Form1.LASERCENTRAL_IMPR_PERSOS = CheckLaserImprPersos.Checked
        Form1.FORMAT_DATE = ComboFormatDate.Text
        Form1.NB_ESPACEMENT_DATE = NumericUpDownEspacements.Value
        ' Runs the conversion again after all the fields above are set, so any of them it reads
        ' take effect on Form1's text right away.
        Form1.TextBoxSommeChiffre.Text = Form1.convertionChiffreEnLettre(Form1.TextChiffre.Text)
    End Sub

End Class
