' Handles the buttons and controls of the settings window. Each reset button asks for a Yes/No
' confirmation, deletes a registry section through the VB settings functions, then reads every key
' back, so the controls show the defaults passed to GetSetting. Other buttons restore printer,
' font and currency fields in the controls only, while the envelope orientation radios and the
' font dialog also write straight to shared Form1 members. Cheque positions for the selected bank
' can be exported to a .sav text file as an index line followed by key/value line pairs. The same
' file can be imported back into the registry, after which initchampFromRegistry refreshes the
' fields for that bank index.
Partial Public Class reglages
    Inherits System.Windows.Forms.Form

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim rep As DialogResult


        ' The default button is Yes, so pressing Enter confirms the reset; only an explicit No
        ' stops it.
        rep = MessageBox.Show("Voulez-vous rétablir les valeurs par défaut ?", Form1.NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If rep = DialogResult.No Then
            Exit Sub
        End If

        ' DeleteSetting throws when the section does not exist yet, for example when no value was
        ' ever saved; the empty Catch lets the reset continue in that case.
        Try
            DeleteSetting("AppCan", "ReglDos")
        Catch ex As Exception
        End Try

        ' With the section gone, each GetSetting returns its default argument, so these lines
        ' amount to assigning the defaults. The strings convert implicitly to Decimal, and each
        ' must lie within the control's Minimum and Maximum or setting Value throws.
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



    End Sub

    Private Sub NumeroCompteGauche_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumeroCompteGauche.ValueChanged

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim rep As DialogResult


        rep = MessageBox.Show("Voulez-vous rétablir les valeurs par défaut ?", Form1.NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If rep = DialogResult.No Then
            Exit Sub
        End If

        Try
            ' The impEnvVERT value written by EnvHoriz and EnvVert lives in this same section and
            ' is deleted with it. The orientation radios and Form1.IMPRESSION_ENVELOPPE_VERTICALE
            ' keep their current state.
            DeleteSetting("AppCan", "genenv")
        Catch ex As Exception
        End Try

        Exp1g.Value = GetSetting("AppCan", "genenv", "eg1", "28")
        Exp1h.Value = GetSetting("AppCan", "genenv", "eh1", "10")
        ExpEsp.Value = GetSetting("AppCan", "genenv", "eesp", "5")
        Dest1g.Value = GetSetting("AppCan", "genenv", "dg1", "100")
        Dest1h.Value = GetSetting("AppCan", "genenv", "dh1", "50")
        DestEsp.Value = GetSetting("AppCan", "genenv", "desp", "9")
        Logog.Value = GetSetting("AppCan", "genenv", "log", "8")
        Logoh.Value = GetSetting("AppCan", "genenv", "loh", "8")
        logoEch.Value = GetSetting("AppCan", "genenv", "loech", "1")
        ' The checkbox is cleared in the control only; nothing in this handler writes it to the
        ' registry.
        CheckLaserEnveloppes.Checked = False

    End Sub

    ''' <summary>
    ''' It has no Handles clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'ancien


    End Sub


    Private Sub EnvHoriz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnvHoriz.CheckedChanged
        ' Only the transition to True writes; a CheckedChanged raised when the radio is unchecked
        ' does nothing. It also fires when Checked is set from code, saving the value then as
        ' well.
        If EnvHoriz.Checked = True Then
            SaveSetting("AppCan", "genenv", "impEnvVERT", "0")
            Form1.IMPRESSION_ENVELOPPE_VERTICALE = "0"
        End If

    End Sub

    Private Sub EnvVert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnvVert.CheckedChanged


        If EnvVert.Checked = True Then
            ' The registry and Form1 receive the same string, "1" here and "0" for horizontal, so
            ' both stay in step.
            SaveSetting("AppCan", "genenv", "impEnvVERT", "1")
            Form1.IMPRESSION_ENVELOPPE_VERTICALE = "1"
        End If
    End Sub

    Private Sub logoEch_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles logoEch.ValueChanged

    End Sub

    Private Sub Exp1g_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exp1g.ValueChanged

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim rep As DialogResult


        rep = MessageBox.Show("Voulez-vous rétablir les valeurs par défaut ?", Form1.NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If rep = DialogResult.No Then
            Exit Sub
        End If

        Try
            DeleteSetting("AppCan", "RegPers")
        Catch ex As Exception
        End Try


        ' Ten x/y pairs form two columns. Odd-numbered pairs default to x=10 and even-numbered
        ' pairs to x=80, with y = 15 × the row number. For example, c5 is in row 3, giving (10,
        ' 45), and c10 is in row 5, giving (80, 75).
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

        ' Two logo blocks follow, each made of a scale key (loech), a vertical key (loh) and a
        ' horizontal key (log), suffixed 1 and 2.
        NumericUpDown21.Value = GetSetting("AppCan", "RegPers", "loech1", "1")
        NumericUpDown22.Value = GetSetting("AppCan", "RegPers", "loh1", "6")
        NumericUpDown23.Value = GetSetting("AppCan", "RegPers", "log1", "125")
        NumericUpDown24.Value = GetSetting("AppCan", "RegPers", "loech2", "1")
        NumericUpDown25.Value = GetSetting("AppCan", "RegPers", "loh2", "75")
        NumericUpDown26.Value = GetSetting("AppCan", "RegPers", "log2", "125")

        CheckLaserImprPersos.Checked = False

    End Sub
    Private Sub RadioButton1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'ces options sont affectées dans lprint

    End Sub

    Private Sub RadioButton2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Only closes the window; nothing is saved inside this handler.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.Close()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Close()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub cboPrinter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboPrintResolution_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim fontDlg As New FontDialog
        ' The dialog opens on the current shared font. Cancel leaves both Form1.FONTCHOISIE and
        ' the preview box unchanged, while OK updates both at once.
        fontDlg.Font = Form1.FONTCHOISIE
        If fontDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.FONTCHOISIE = fontDlg.Font
            TextBox1.Font = fontDlg.Font
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim m_DefaultPrinter As String
        Dim i As Integer
        Dim PrintDoc As New System.Drawing.Printing.PrintDocument

        ' A fresh PrintDocument's PrinterSettings name the system default printer. It is disposed
        ' immediately because only that name is needed.
        m_DefaultPrinter = PrintDoc.PrinterSettings.PrinterName
        PrintDoc.Dispose()

        'Set printer selected to actual default printer
        If cboPrinter.Items.Count > 0 Then
            ' The loop does not stop at a match, so if the name appears twice the last one is
            ' selected. If there is no match, the previous selection stays. Items(i) is compared
            ' to the string through late binding.
            For i = 0 To cboPrinter.Items.Count - 1
                If cboPrinter.Items(i) = m_DefaultPrinter Then cboPrinter.SelectedIndex = i
            Next
        End If

        ' This requires at least one resolution item; on an empty list, setting index 0 throws.
        ComboPrintResolution.SelectedIndex = 0
        ' Only the preview box font is reset here; Form1.FONTCHOISIE takes it when the window
        ' closes. Button13 resets both at once.
        TextBox1.Font = New System.Drawing.Font("arial", 11)

        TextMonnaieSing.Text = "dollar"
        TextMonnaiePluriel.Text = "dollars"
        TextcarLim.Text = "-"
        TextSymboleMonaie.Text = "$"
        NumericUpDown27.Value = 0
        NumericUpDown28.Value = 0
        ' Assigning the Integer 0 to Text converts it to the string "0".
        NumericUpDownEspacements.Text = 0
        CheckLaser.Checked = False
    End Sub

    Private Sub ComboPrintResolution_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ComboPrintResolution_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboPrintResolution_ValueMemberChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Resets only the printer choice, the resolution and the laser checkbox, a subset of what
    ''' Button4 restores.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim m_DefaultPrinter As String
        Dim i As Integer
        Dim PrintDoc As New System.Drawing.Printing.PrintDocument

        m_DefaultPrinter = PrintDoc.PrinterSettings.PrinterName
        PrintDoc.Dispose()

        'Set printer selected to actual default printer
        If cboPrinter.Items.Count > 0 Then
            For i = 0 To cboPrinter.Items.Count - 1
                If cboPrinter.Items(i) = m_DefaultPrinter Then cboPrinter.SelectedIndex = i
            Next
        End If
        ComboPrintResolution.SelectedIndex = 0
        CheckLaser.Checked = False

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Unlike Button4, this sets the shared font immediately as well as the preview box.
        Form1.FONTCHOISIE = New System.Drawing.Font("arial", 11)
        TextBox1.Font = New System.Drawing.Font("arial", 11)

    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' Restores only the singular and plural currency names; Button14 handles the separator and
        ' symbol.
        TextMonnaieSing.Text = "dollar"
        TextMonnaiePluriel.Text = "dollars"
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        TextcarLim.Text = "-"
        TextSymboleMonaie.Text = "$"
    End Sub

    Private Sub GroupBox33_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Sets both offsets to 0, which each control's Minimum must allow.
        NumericUpDown27.Value = 0
        NumericUpDown28.Value = 0

    End Sub

    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Click

    End Sub

    Private Sub GroupBox18_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox18.Enter

    End Sub

    Private Sub SommeChiffresHaut_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DateGauche_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Comment1Gauche_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comment1Gauche.ValueChanged

    End Sub

    Private Sub CheckLaser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckLaser.CheckedChanged
        ' While FORMREGLAGELOAD is True the handler exits, so the warning appears only when the
        ' box is ticked by the user at another time. Unticking never shows anything.
        If FORMREGLAGELOAD = True Then Exit Sub

        'mauvaise façon, mais vite fait : l'impression laser n'est pas compatible avec les APERÇUS
        If CheckLaser.Checked = True Then MessageBox.Show("Information : Cette option s'applique pour les chèques uniquement. Pour les enveloppes rendez-vous dans l'onglet correspondant." & vbCrLf & vbCrLf & _
           "Attention cette option peut rendre inopérant les aperçus avant impression. Le résultat de l'impression finale restera cependant conforme au résultat attendu si vous utilisez une imprimante laser à chargement CENTRAL.", Form1.NOMPROGRAMME)

    End Sub

    Private Sub CheckLaserImprPersos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckLaserEnveloppes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBoxImpressionLettreCheque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxImpressionLettreCheque.CheckedChanged

        ' The two offset fields are enabled before the FORMREGLAGELOAD test, so their Enabled
        ' state follows the checkbox even when the message is skipped.
        NumericUpDecalV.Enabled = CheckBoxImpressionLettreCheque.Checked
        NumericUpDecalH.Enabled = CheckBoxImpressionLettreCheque.Checked

        If FORMREGLAGELOAD = True Then Exit Sub
        If CheckBoxImpressionLettreCheque.Checked = True Then
            MessageBox.Show("Cette option permet d'imprimer un chèque détachable, généralement au bas d'une lettre au format A4. " & vbCrLf & "Pensez à décocher cette option pour imprimer un chèque simple.", Form1.NOMPROGRAMME)
        End If

    End Sub

    Private Sub ComboFormatDate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFormatDate.SelectedIndexChanged

        ' The match is on the exact display text, so renaming an item in ComboFormatDate silently
        ' falls through to the empty label. The sample day 31 cannot be read as a month, which
        ' keeps day and month positions distinguishable in every example.
        Select Case ComboFormatDate.Text
            Case "AAAA MM JJ"
                LabelExemple.Text = "Exemple : 2015 12 31"
            Case "JJ MM AAAA"
                LabelExemple.Text = "Exemple : 31 12 2015"
            Case "AAAAMMJJ"
                LabelExemple.Text = "Exemple : 20151231"
            Case "JJ/MM/AAAA"
                LabelExemple.Text = "Exemple : 31/12/2015"
            Case "AAAA/MM/JJ"
                LabelExemple.Text = "Exemple : 2015/12/31"
            Case "AA/MM/JJ"
                LabelExemple.Text = "Exemple : 15/12/31"
            Case "AA MM JJ"
                LabelExemple.Text = "Exemple : 15 12 31"
            Case "JJ MM AA"
                LabelExemple.Text = "Exemple : 31 12 15"
            Case "JJ Mois Année"
                LabelExemple.Text = "Exemple : 31 décembre 2015"
            Case "saisie libre"
                LabelExemple.Text = ""
            ' Any unlisted text, including free entry, clears the example.
            Case Else
                LabelExemple.Text = ""

        End Select


    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub reglages_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Fills the fifteen cheque position fields for bank index ii using the same keys that Button19
    ''' exports, so adding a field means adding it both here and in the export. Each value from
    ''' LireReglageBanque is converted implicitly and must fit the control's range.
    ''' </summary>
    Public Sub initchampFromRegistry(ByVal ii As Integer)
        'charge les valeurs dans le form

        SommeLet1Gauche.Value = LireReglageBanque(ii, "SL1G")
        SommeLet1Haut.Value = LireReglageBanque(ii, "SL1H")
        SommeLet1Longueur.Value = LireReglageBanque(ii, "SL1L")
        LongueurCheque.Value = LireReglageBanque(ii, "LCH")
        HauteurCheque.Value = LireReglageBanque(ii, "HCH")
        SommeChiffresGauche.Value = LireReglageBanque(ii, "SCG")
        SommeChiffresHaut.Value = LireReglageBanque(ii, "SCH")
        DestinataireGauche.Value = LireReglageBanque(ii, "DG")
        DestinataireHaut.Value = LireReglageBanque(ii, "DH")
        LieuGauche.Value = LireReglageBanque(ii, "LG")
        LieuHaut.Value = LireReglageBanque(ii, "LH")
        DateGauche.Value = LireReglageBanque(ii, "DAG")
        DateHaut.Value = LireReglageBanque(ii, "DAH")
        SignatureGauche.Value = LireReglageBanque(ii, "SG")
        SignatureHaut.Value = LireReglageBanque(ii, "SH")


    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click  'sauvegarder

        ' With no bank selected the index is -1, and the file's first line becomes "-1".
        Dim i As Integer = ComboBanque.SelectedIndex
        Dim strindex As String = Trim(i.ToString)
        Dim TheFile As String


        Dim objDialog As New SaveFileDialog
        With objDialog
            .Filter = "Sauvegarde paramètres (*.sav)|*.sav"
            .FilterIndex = 2
            .Title = "Enregistrer sous"
            ' The suggested file name is the bank's display text plus .sav.
            .FileName = ComboBanque.Text + ".sav"

            If (.ShowDialog() = DialogResult.OK) Then

                ' Creation
                TheFile = .FileName
                Dim objWriter As System.IO.StreamWriter
                objWriter = System.IO.File.CreateText(TheFile)

                ' The file layout is: the index line, then for each field a key line followed by a
                ' value line. That makes 31 lines in all, for example "2", "SL1G", "35", "SL1H", …
                objWriter.WriteLine(strindex)

                objWriter.WriteLine("SL1G")
                ' Text is written rather than Value, so each number is saved as it is displayed.
                objWriter.WriteLine(SommeLet1Gauche.Text)

                objWriter.WriteLine("SL1H")
                objWriter.WriteLine(SommeLet1Haut.Text)

                objWriter.WriteLine("SL1L")
                objWriter.WriteLine(SommeLet1Longueur.Text)

                objWriter.WriteLine("LCH")
                objWriter.WriteLine(LongueurCheque.Text)

                objWriter.WriteLine("HCH")
                objWriter.WriteLine(HauteurCheque.Text)

                objWriter.WriteLine("SCG")
                objWriter.WriteLine(SommeChiffresGauche.Text)

                objWriter.WriteLine("SCH")
                objWriter.WriteLine(SommeChiffresHaut.Text)

                objWriter.WriteLine("DG")
                objWriter.WriteLine(DestinataireGauche.Text)

                objWriter.WriteLine("DH")
                objWriter.WriteLine(DestinataireHaut.Text)

                objWriter.WriteLine("LG")
                objWriter.WriteLine(LieuGauche.Text)

                objWriter.WriteLine("LH")
                objWriter.WriteLine(LieuHaut.Text)

                objWriter.WriteLine("DAG")
                objWriter.WriteLine(DateGauche.Text)

                objWriter.WriteLine("DAH")
                objWriter.WriteLine(DateHaut.Text)

                objWriter.WriteLine("SG")
                objWriter.WriteLine(SignatureGauche.Text)

                objWriter.WriteLine("SH")
                objWriter.WriteLine(SignatureHaut.Text)

                objWriter.Close()

            End If
        End With
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click  'importer


        Dim ofd As New OpenFileDialog
        Dim i As Integer
        Dim LineKey, LineVal, cle As String

        With ofd
            .RestoreDirectory = False
            .FileName = ""
            .Title = "Importer un fichier de sauvegarde"
            .Filter = "fichier de sauvegarde|*.sav"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strm As System.IO.StreamReader = Nothing
            Try
                strm = System.IO.File.OpenText(ofd.FileName)
                ' Val reads the leading number of the first line; a non-numeric header yields 0
                ' and imports into bank 0.
                i = Val(strm.ReadLine)
                ' The index string becomes the suffix of the registry section "nsect" + cle. An
                ' index outside ComboBanque's items makes the SelectedIndex assignment throw,
                ' which jumps to the Catch before anything is saved.
                cle = Trim(i.ToString)

                'sauvegarde le numéro de ligne de la combobox
                ComboBanque.SelectedIndex = i


                ' Reads two lines per pass, key then value, until the end of the stream.
                While strm.Peek <> -1
                    LineKey = strm.ReadLine
                    LineVal = strm.ReadLine
                    ' Keys are taken from the file as they stand, so any key is accepted. Pairs
                    ' saved before a later exception remain in the registry.
                    SaveSetting("AppCan", "nsect" + cle, LineKey, LineVal)

                End While

                'chargement immédiat
                initchampFromRegistry(i)
                ' The reader is closed only after initchampFromRegistry has shown the imported
                ' values for the same index.
                strm.Close()
            Catch ex As Exception
                ' Any failure, whether opening, parsing, index or setting a control value, ends
                ' here after closing the reader if it was opened.
                If strm IsNot Nothing Then strm.Close()
                MsgBox("Impossible d'ouvrir le fichier, le format du fichier est incorrect")
            End Try


        End If
    End Sub

    ''' <summary>
    ''' Like Button19_DragOver below, it has no Handles clause and runs only if attached with
    ''' AddHandler.
    ''' </summary>
    Private Sub Button19_DragLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button19_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)

    End Sub
End Class
