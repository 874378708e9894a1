' Handles the cheque-entry form's controls. It keeps per-field history lists and display options
' in the registry settings that VB's GetSetting and SaveSetting manage under the application name
' "AppCan", and it opens the settings dialog and cheque print previews. Each history combo saves
' its typed text on LostFocus by pushing it into slot 1 of a numbered list. On the Delete key, the
' combo removes the selected entry from both the settings and its item list through supprimer_reg.
' Option controls write their state to settings as soon as it changes, and the orientation radio
' buttons also update IMPRESSIONVERTICALE.
Imports System
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.XML
Imports System.Runtime.InteropServices
Imports System.Environment

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub TextBoxSommeChiffre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSommeChiffre.TextChanged

    End Sub

    ''' <summary>
    ''' On Delete, removes the selected history entry only when the selected text is the whole item
    ''' or no text is selected, and only after the user answers Yes. Deleting part of the typed text
    ''' therefore never removes a list entry.
    ''' </summary>
    Private Sub ComboLieu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboMemo.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            ' La touche SUPPR a été pressée
            Dim choix As DialogResult
            ' SelectedItem is converted to String; with no item selected supp is Nothing and the
            ' handler does nothing.
            Dim supp As String = ComboMemo.SelectedItem

            If supp <> Nothing Then
                If (supp = ComboMemo.SelectedText) _
                Or (ComboMemo.SelectionLength = 0) Then

                    choix = MessageBox.Show("Voulez-vous supprimer l'élément de la liste" + supp, NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If (choix = DialogResult.No) Then
                        Exit Sub
                    End If

                    ' No prefix is passed, so supprimer_reg works on the bare Str(n) keys under
                    ' "nli", the same keys ComboLieu_LostFocus writes. The settings are purged
                    ' before the combo item, so both hold the same entries afterwards.
                    supprimer_reg(supp, "AppCan", "nli")
                    ComboMemo.Items.Remove(supp)
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Records the combo's text as the newest entry of a 30-slot most-recent list under
    ''' "AppCan"/"nli", unless the text is blank or already stored. Slot keys come from Str(i),
    ''' which puts a leading space before a positive number, so slot 1 is the key " 1" written
    ''' literally further down.
    ''' </summary>
    Private Sub ComboLieu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboMemo.LostFocus
        Dim nvoel As String
        Dim i As Integer
        Dim dej_present As Boolean
        ' Only indexes 1 to 30 are used; index 0 stays empty.
        Dim memo(30) As String

        nvoel = ComboMemo.Text

        dej_present = False

        ' Blank text counts as already present, so it is never saved, although the 30 slots are
        ' still read.
        If Trim(nvoel) = "" Then
            dej_present = True

        End If


        For i = 1 To 30
            memo(i) = GetSetting("AppCan", "nli", Str(i), "")
        Next i

        For i = 1 To 30

            ' The match ignores case and surrounding spaces, so " abc " matches a stored "ABC".
            ' supprimer_reg, by contrast, compares exactly.
            If Trim(UCase(nvoel)) = Trim(UCase(memo(i))) Then

                dej_present = True
                Exit For
            End If

        Next i
        ' The shift runs from slot 30 downwards so that each slot is copied before it is
        ' overwritten, and the old slot 30 value is lost. Example: stored A,B,C plus new X gives
        ' X,A,B,C. Every slot is rewritten, empty ones included.
        If dej_present = False Then
            'sauver la valeur en top de liste
            For i = 30 To 2 Step -1
                memo(i) = memo(i - 1)
                SaveSetting("AppCan", "nli", Str(i), memo(i))
            Next i
            ' The untrimmed text is stored, although the duplicate test compared trimmed text.
            SaveSetting("AppCan", "nli", " 1", nvoel)

        End If

    End Sub

    ''' <summary>
    ''' Opens the settings dialog modally on its first tab. Button8_Click opens the same dialog on
    ''' its second tab.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click, RéglageChèqueToolStripMenuItem.Click
        reglages.TabControl1.SelectTab(0)
        reglages.ShowDialog()
    End Sub

    Private Sub ComboBanque_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles ComboBanque.PreviewKeyDown

    End Sub

    ''' <summary>
    ''' Each bank change hides the listed picture boxes and stores the new index under "nsect"/"BQ";
    ''' the stored value is -1 when nothing is selected.
    ''' </summary>
    Private Sub ComboBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBanque.SelectedIndexChanged

        PictureBox8.Visible = False
        PictureBox9.Visible = False
        PictureBox10.Visible = False
        PictureBox11.Visible = False
        PictureBox12.Visible = False
        PictureBox13.Visible = False
        PictureBox14.Visible = False
        PictureBox16.Visible = False
        PictureBox15.Visible = False
        PictureBox17.Visible = False
        PictureBox18.Visible = False
        PictureBox19.Visible = False
        PictureBox21.Visible = False

        SaveSetting("AppCan", "nsect", "BQ", ComboBanque.SelectedIndex.ToString)

        ' The amount in words is rebuilt from TextChiffre after each bank change. This is skipped
        ' while AVANT_FORM_LOAD is True and when the figure box is blank.
        If AVANT_FORM_LOAD = False Then
            If Trim(TextChiffre.Text) <> "" Then
                TextBoxSommeChiffre.Text = convertionChiffreEnLettre(TextChiffre.Text)
            End If

        End If


    End Sub

    Private Sub ComboOrdre_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles ComboOrdre.ControlRemoved

    End Sub

    ''' <summary>
    ''' Same Delete-key rule as ComboLieu_KeyDown, applied to ComboOrdre's history under "nor".
    ''' </summary>
    Private Sub ComboOrdre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboOrdre.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            ' La touche SUPPR a été pressée
            Dim choix As DialogResult
            Dim supp As String = ComboOrdre.SelectedItem

            If supp <> Nothing Then
                If (supp = ComboOrdre.SelectedText) _
                Or (ComboOrdre.SelectionLength = 0) Then

                    choix = MessageBox.Show("Voulez-vous supprimer de la liste l'ordre " + supp, NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If (choix = DialogResult.No) Then
                        Exit Sub
                    End If

                    supprimer_reg(supp, "AppCan", "nor")
                    ComboOrdre.Items.Remove(supp)
                End If

            End If

        End If

    End Sub

    Private Sub ComboOrdre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboOrdre.KeyPress

    End Sub

    Private Sub ComboOrdre_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboOrdre.KeyUp

    End Sub

    ''' <summary>
    ''' Same push-to-top logic as ComboLieu_LostFocus, but the list under "nor" has 100 slots, so
    ''' the 100th entry is dropped when a new one arrives.
    ''' </summary>
    Private Sub ComboOrdre_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboOrdre.LostFocus
        Dim nvoel As String
        Dim i As Integer
        Dim dej_present As Boolean
        Dim memo(100) As String

        nvoel = ComboOrdre.Text

        dej_present = False

        If Trim(nvoel) = "" Then
            dej_present = True

        End If


        For i = 1 To 100
            memo(i) = GetSetting("AppCan", "nor", Str(i), "")
        Next i

        For i = 1 To 100

            If Trim(UCase(nvoel)) = Trim(UCase(memo(i))) Then

                dej_present = True
                Exit For
            End If

        Next i
        If dej_present = False Then
            'sauver la valeur en top de liste
            For i = 100 To 2 Step -1
                memo(i) = memo(i - 1)
                SaveSetting("AppCan", "nor", Str(i), memo(i))
            Next i
            SaveSetting("AppCan", "nor", " 1", nvoel)

        End If
    End Sub

    ''' <summary>
    ''' Removes every slot holding valeur from a numbered list stored as prefixe + Str(n) under
    ''' EntreeReg/Cle. Later slots move up one to close each gap, and prefixe + "Last" is cleared
    ''' when it equals valeur. Slots 1 to 100 are examined, the longest list's.
    ''' </summary>
    Sub supprimer_reg(ByVal valeur As String, ByVal EntreeReg As String, ByVal Cle As String, Optional ByVal prefixe As String = "")
        '11-01-2009
        '22-01-2010
        Dim pos1 As Short
        Dim pos2 As Short
        Dim pos3 As Short
        Dim valtempo As String
        Dim pos_dernier As Short = 0

        'solution efficace :
        For pos1 = 100 To 1 Step -1
            ' The highest non-empty slot bounds the shifting below. If all 100 are empty,
            ' pos_dernier stays 0 and nothing is deleted.
            If GetSetting(EntreeReg, Cle, prefixe + Str(pos1), "") <> "" Then
                pos_dernier = pos1
                Exit For
            End If
        Next

        'pos_dernier = position du dernier enregistrement utilisé

        ''new version : 05-02-2011a Pour prendre en charge les variables longues
        pos1 = pos_dernier 'on  travaille par position déroissante jusqu'à 1
        ' Scanning from the top down means the slots moved up by a deletion lie at or above the
        ' current position and have already been checked, so the loop never needs to revisit them.
        While pos1 > 0
            ' This comparison is exact and case-sensitive, unlike the trimmed, case-insensitive
            ' test in the LostFocus handlers.
            If GetSetting(EntreeReg, Cle, prefixe + Str(pos1), "") = valeur Then
                pos2 = pos1
                'delete key
                DeleteSetting(EntreeReg, Cle, prefixe + Str(pos2))

                ' Example: slots A,B,C and valeur B give pos_dernier 3. At pos1 = 2, slot 2 is
                ' deleted, C is copied into slot 2 and slot 3 is deleted, leaving A,C.
                For pos3 = pos2 + 1 To pos_dernier
                    'remonter d'une position
                    valtempo = GetSetting(EntreeReg, Cle, prefixe + Str(pos3))
                    SaveSetting(EntreeReg, Cle, prefixe + Str(pos3 - 1), valtempo)
                    DeleteSetting(EntreeReg, Cle, prefixe + Str(pos3))
                Next
            End If
            pos1 -= 1
        End While
        ' The "Last" key is removed only when it holds exactly the deleted value; any other value
        ' is left as is.
        If GetSetting(EntreeReg, Cle, prefixe + "Last", "") = valeur Then
            DeleteSetting(EntreeReg, Cle, prefixe + "Last")

        End If
    End Sub
    Private Sub ComboOrdre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboOrdre.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Each label's text is saved only when the field loses focus, under "dosc" with one key per
    ''' label.
    ''' </summary>
    Private Sub LBNomTitulaire_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBNomTitulaire.LostFocus
        SaveSetting("AppCan", "dosc", "lbnomc", LBNomTitulaire.Text)
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBNomTitulaire.TextChanged

    End Sub

    Private Sub LBCommentaire2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBCommentaire2.LostFocus
        SaveSetting("AppCan", "dosc", "lbc2", LBCommentaire2.Text)
    End Sub

    Private Sub TextBox10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBCommentaire2.TextChanged

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub cboPrinter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Only the transition to checked acts, so the event raised when this button is unchecked is
    ''' ignored. Horizontal printing is stored as "0" both in settings ("gen"/"impv") and in
    ''' IMPRESSIONVERTICALE.
    ''' </summary>
    Private Sub RadioButtonHoriz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonHoriz.CheckedChanged
        If RadioButtonHoriz.Checked = True Then

            PictureBoxHoriz.Visible = True
            PictureBoxVert.Visible = False
            SaveSetting("AppCan", "gen", "impv", "0")

            IMPRESSIONVERTICALE = "0"

        End If

    End Sub


    ''' <summary>
    ''' Builds a mailto URI from the address and the optional CC, BCC, subject and body, then hands
    ''' it to the shell with the "open" verb. The shell starts whatever handles mailto on the
    ''' machine.
    ''' </summary>
    Public Sub SendMail(ByVal strAddress As String, Optional ByVal strCC_V As Object = Nothing, Optional ByVal strBCC_V As Object = Nothing, Optional ByVal strSubject_V As Object = Nothing, Optional ByVal strBodyText_V As Object = Nothing)
        Dim strCC As Object = CStr(strCC_V)
        Dim strBCC As Object = CStr(strBCC_V)
        Dim strSubject As Object = CStr(strSubject_V)
        Dim strBodyText As Object = CStr(strBodyText_V)
        Dim strTemplate As String
        Dim lpOper, lpParams, lpdirectory As String

        ' Each non-empty part is appended as "&Name=value". Only the subject and body are
        ' percent-encoded with Uri.EscapeDataString; CC and BCC go in as given.
        If Trim(Len(strCC)) Then strTemplate = strTemplate & "&CC=" & strCC
        If Trim(Len(strBCC)) Then strTemplate = strTemplate & "&BCC=" & strBCC
        If Trim(Len(strSubject)) Then strTemplate = strTemplate & "&Subject=" & Uri.EscapeDataString(strSubject)
        If Trim(Len(strBodyText)) Then strTemplate = strTemplate & "&Body=" & Uri.EscapeDataString(strBodyText)

        If Len(strTemplate) Then
            ' The Mid statement overwrites the first "&" with "?". Example: a subject of "a b"
            ' alone gives "&Subject=a%20b", then "?Subject=a%20b", so the URI becomes "mailto:"
            ' plus the address plus that query. With no optional parts, the URI is just "mailto:"
            ' plus the address.
            Mid(strTemplate, 1, 1) = "?"
        End If
        strTemplate = "mailto:" & strAddress & strTemplate
        lpOper = "open"
        lpParams = 0
        lpdirectory = 0
        ShellExecute(0, lpOper, strTemplate, lpParams, lpdirectory, SW_SHOWNORMAL)

    End Sub

    ''' <summary>
    ''' Vertical printing cannot be combined with the letter-cheque option (LetCheq "1"). Answering
    ''' Yes clears that option and zeroes its X and Y offsets; answering No puts the form back to
    ''' horizontal.
    ''' </summary>
    Private Sub RadioButtonVert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonVert.CheckedChanged
        If RadioButtonVert.Checked = True Then
            Dim message As String
            If GetSetting("AppCan", "gen", "LetCheq", "0") = "1" Then
                message = "L'impression verticale ne peut pas s'appliquer pour les lettres-chèques. Voulez-vous annuler l'option lettre-chèque ?"

                If MessageBox.Show(message, "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    'If j'annule Loption lettre - chèque alors
                    SaveSetting("AppCan", "gen", "LetCheq", "0")
                    DECX_LETTRE_CHEQUE = 0
                    DECY_LETTRE_CHEQUE = 0

                Else : RadioButtonVert.Checked = False
                    RadioButtonHoriz.Checked = True
                    Exit Sub
                End If
            End If
            PictureBoxVert.Visible = True
            PictureBoxHoriz.Visible = False
            SaveSetting("AppCan", "gen", "impv", "1")
            IMPRESSIONVERTICALE = "1"
        End If

    End Sub

    ''' <summary>
    ''' Opens a modal print preview of the cheque: landscape with a size taken from the selected
    ''' bank's settings, or portrait at a fixed size, depending on which orientation radio button is
    ''' checked.
    ''' </summary>
    Private Sub Apercu_Cheque()
        Dim hauteur, largeur As Single, numbanque As Short

        ' With licence status 2, only the CommanderPro dialog is shown and no preview is built.
        If STATUTLICENCE = 2 Then
            CommanderPro.ShowDialog()
            Exit Sub
        End If

        If secondniveau(21) = False Then
            Exit Sub
        End If

        ' The bank's SelectedIndex chooses which per-bank "HCH" (height) and "LCH" (width) values
        ' reglages.LireReglageBanque returns.
        numbanque = ComboBanque.SelectedIndex
        hauteur = reglages.LireReglageBanque(numbanque, "HCH")
        largeur = reglages.LireReglageBanque(numbanque, "LCH")

        If RadioButtonHoriz.Checked = True Then
            PrintDocumentPaysage.PrinterSettings.PrinterName = IMPRIMANTE
            ' A new PaperSize is assigned before Height and Width are set. A PaperSize built with
            ' the parameterless constructor is custom-sized, which its Height and Width setters
            ' require.
            PrintDocumentPaysage.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize
            PrintDocumentPaysage.DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution
            PrintPreviewDialog1.Document = PrintDocumentPaysage

            ' The result of max over the bare cheque height and that height plus the vertical
            ' offsets is scaled by 3.98 and stored in the integer Height. Example: 85 * 3.98 =
            ' 338.3, stored as 338. Width is derived the same way from the horizontal offsets.
            PrintDocumentPaysage.DefaultPageSettings.PaperSize.Height = max(hauteur, hauteur + (DECY + DECY_Laser + DECY_LETTRE_CHEQUE)) * 3.98
            PrintDocumentPaysage.DefaultPageSettings.PaperSize.Width = max(largeur, largeur + (DECX + DECX_LETTRE_CHEQUE)) * 3.98
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1

            PrintPreviewDialog1.ShowIcon = False
            PrintPreviewDialog1.Top = 0
            PrintPreviewDialog1.Left = 0
            PrintPreviewDialog1.Height = Me.Height
            ' The preview window is placed at the screen's top-left corner, as tall as the form
            ' and 1.1 times as wide.
            PrintPreviewDialog1.Width = Me.Width * 1.1
            PrintDocumentPaysage.DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION

            PrintPreviewDialog1.ShowDialog()

        Else

            PrintDocumentPortrait.PrinterSettings.PrinterName = IMPRIMANTE
            PrintDocumentPortrait.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize
            PrintDocumentPortrait.DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution
            PrintPreviewDialog1.Document = PrintDocumentPortrait
            ' The portrait page uses fixed dimensions rather than the bank's settings. The preview
            ' window's height and width below are taken from the form's width and height, swapped.
            PrintDocumentPortrait.DefaultPageSettings.PaperSize.Height = 696
            PrintDocumentPortrait.DefaultPageSettings.PaperSize.Width = 318
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1

            PrintPreviewDialog1.ShowIcon = False
            PrintPreviewDialog1.Top = 0
            PrintPreviewDialog1.Left = 0
            PrintPreviewDialog1.Height = Me.Width + 15
            PrintPreviewDialog1.Width = Me.Height
            PrintDocumentPortrait.DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION

            PrintPreviewDialog1.ShowDialog()

        End If

    End Sub
    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Apercu_Cheque()

    End Sub

    ''' <summary>
    ''' CheckState is stored as its numeric text, 0, 1 or 2, under "ima"/"impima".
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        SaveSetting("AppCan", "ima", "impima", CStr(CheckBox1.CheckState))
    End Sub

    ''' <summary>
    ''' Same dialog as Button6_Click, opened on the second tab.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click, RèglagesDosDeChèquesToolStripMenuItem.Click
        reglages.TabControl1.SelectTab(1)
        reglages.ShowDialog()
    End Sub

    Private Sub TBNumCompte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TBNomTitulaire_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Checking or unchecking CheckBox5 raises CheckBox5_CheckedChanged, which saves "cbc1". So
    ''' typing the first comment, or clearing it, also updates that stored flag.
    ''' </summary>
    Private Sub TBComment1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBComment1.TextChanged
        If TBComment1.Text.Length > 0 Then
            CheckBox5.Checked = True
        Else : CheckBox5.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same chain for the second comment: CheckBox6 follows the text and its handler saves "cbc2".
    ''' </summary>
    Private Sub TBComment2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBComment2.TextChanged
        If TBComment2.Text.Length > 0 Then
            CheckBox6.Checked = True
        Else : CheckBox6.Checked = False
        End If
    End Sub

    Private Sub TBDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBDate.TextChanged

    End Sub


    Private Sub TBNumCompte_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same Delete-key rule as ComboLieu_KeyDown. The account numbers live under "dosc" with the
    ''' prefix "nc", so supprimer_reg gets that prefix.
    ''' </summary>
    Private Sub CBNumCompte_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBNumCompte.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            ' La touche SUPPR a été pressée
            Dim choix As DialogResult
            Dim supp As String = CBNumCompte.SelectedItem

            If supp <> Nothing Then
                If (supp = CBNumCompte.SelectedText) _
                Or (CBNumCompte.SelectionLength = 0) Then

                    choix = MessageBox.Show("Voulez-vous supprimer de la liste le numéro de compte " + supp, NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If (choix = DialogResult.No) Then
                        Exit Sub
                    End If

                    supprimer_reg(supp, "AppCan", "dosc", "nc")
                    CBNumCompte.Items.Remove(supp)
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Push-to-top history for CBNumCompte, 30 slots under "dosc" with keys "nc" + Str(i); slot 1
    ''' is therefore "nc 1". Nothing is recorded while APERCU_EN_COURS is True.
    ''' </summary>
    Private Sub ComboBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBNumCompte.LostFocus
        Dim nvoel As String
        Dim i As Integer
        Dim dej_present As Boolean
        Dim memo(30) As String

        nvoel = CBNumCompte.Text

        dej_present = False
        If APERCU_EN_COURS Then Exit Sub

        If Trim(nvoel) = "" Then
            dej_present = True

        End If


        For i = 1 To 30
            memo(i) = GetSetting("AppCan", "dosc", "nc" + Str(i), "")
        Next i

        For i = 1 To 30

            If Trim(UCase(nvoel)) = Trim(UCase(memo(i))) Then

                dej_present = True
                Exit For
            End If

        Next i
        If dej_present = False Then
            'sauver la valeur en top de liste
            For i = 30 To 2 Step -1
                memo(i) = memo(i - 1)
                SaveSetting("AppCan", "dosc", "nc" + Str(i), memo(i))
            Next i
            ' This literal key must stay equal to "nc" + Str(1), the key the loop above and
            ' supprimer_reg use.
            SaveSetting("AppCan", "dosc", "nc 1", nvoel)

        End If

    End Sub

    ''' <summary>
    ''' The mini preview is refreshed on every selection change, text edit and copy-count change of
    ''' these controls. Typing a character raises both TextUpdate and TextChanged, so one keystroke
    ''' can call Lancer_Apercu_mini more than once.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBNumCompte.SelectedIndexChanged, CBNumCompte.TextChanged, CBNumCompte.TextUpdate, CBNomTitulaire.SelectedIndexChanged, CBNomTitulaire.TextChanged, CBNomTitulaire.TextUpdate, CBNbCopies.ValueChanged
        Lancer_Apercu_mini()
    End Sub


    ''' <summary>
    ''' Same Delete-key rule, for the holder-name history under "dosc" with the prefix "nomc".
    ''' </summary>
    Private Sub CBNomTitulaire_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBNomTitulaire.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            ' La touche SUPPR a été pressée
            Dim choix As DialogResult
            Dim supp As String = CBNomTitulaire.SelectedItem

            If supp <> Nothing Then
                If (supp = CBNomTitulaire.SelectedText) _
                Or (CBNomTitulaire.SelectionLength = 0) Then

                    choix = MessageBox.Show("Voulez-vous supprimer de la liste le titulaire " + supp, NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If (choix = DialogResult.No) Then
                        Exit Sub
                    End If

                    supprimer_reg(supp, "AppCan", "dosc", "nomc")
                    CBNomTitulaire.Items.Remove(supp)
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same as ComboBox1_LostFocus but for holder names, with keys "nomc" + Str(i). It is also
    ''' skipped while APERCU_EN_COURS is True.
    ''' </summary>
    Private Sub CBNomTitulaire_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBNomTitulaire.LostFocus
        Dim nvoel As String
        Dim i As Integer
        Dim dej_present As Boolean
        Dim memo(30) As String

        nvoel = CBNomTitulaire.Text

        dej_present = False
        If APERCU_EN_COURS Then Exit Sub

        If Trim(nvoel) = "" Then
            dej_present = True

        End If


        For i = 1 To 30
            memo(i) = GetSetting("AppCan", "dosc", "nomc" + Str(i), "")
        Next i

        For i = 1 To 30

            If Trim(UCase(nvoel)) = Trim(UCase(memo(i))) Then

                dej_present = True
                Exit For
            End If

        Next i
        If dej_present = False Then
            'sauver la valeur en top de liste
            For i = 30 To 2 Step -1
                memo(i) = memo(i - 1)
                SaveSetting("AppCan", "dosc", "nomc" + Str(i), memo(i))
            Next i
            ' This literal key must stay equal to "nomc" + Str(1).
            SaveSetting("AppCan", "dosc", "nomc 1", nvoel)

        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' As with the other labels, the text is stored only when the field loses focus.
    ''' </summary>
    Private Sub LBCommentaire1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBCommentaire1.LostFocus
        SaveSetting("AppCan", "dosc", "lbc1", LBCommentaire1.Text)
    End Sub

    Private Sub LBCommentaire1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBCommentaire1.TextChanged

    End Sub

    Private Sub LBNumCompte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBNumCompte.LostFocus
        SaveSetting("AppCan", "dosc", "lbnc", LBNumCompte.Text)
    End Sub

    Private Sub LBNumCompte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBNumCompte.TextChanged

    End Sub

    Private Sub LBDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBDate.LostFocus
        SaveSetting("AppCan", "dosc", "lbdat", LBDate.Text)
    End Sub

    Private Sub LBDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBDate.TextChanged

    End Sub

    ''' <summary>
    ''' Each of CheckBox2 to CheckBox7 stores its CheckState as a number under "dosc". SaveSetting
    ''' takes a String, so the number is saved as text.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        SaveSetting("AppCan", "dosc", "cbnumc", CInt(CheckBox2.CheckState))

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        SaveSetting("AppCan", "dosc", "cbnomc", CInt(CheckBox3.CheckState))
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        SaveSetting("AppCan", "dosc", "cbdat", CInt(CheckBox4.CheckState))
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        SaveSetting("AppCan", "dosc", "cbc1", CInt(CheckBox5.CheckState))
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        SaveSetting("AppCan", "dosc", "cbc2", CInt(CheckBox6.CheckState))
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        SaveSetting("AppCan", "dosc", "cbsing", CInt(CheckBox7.CheckState))
    End Sub

    ''' <summary>
    ''' Lets the user choose one existing image file. The image is shown and its path stored only
    ''' after OK.
    ''' </summary>
    Private Sub Button2_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        With Me.OpenFileDialog1
            .FileName = ""
            .Title = "Ouvrir"
            .Filter = "Images|*.jpg;*.gif;*.bmp;*.jpeg;*.png"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim img As System.Drawing.Bitmap

            img = Image.FromFile(OpenFileDialog1.FileName)

            PictureBox4.Image = img

            ' The full path is stored under "ima"/"ima", not the image data, so the file must
            ' still exist wherever that path is later read.
            SaveSetting("AppCan", "ima", "ima", OpenFileDialog1.FileName)


        End If

    End Sub

    ''' <summary>
    ''' Shows the landscape document in the inline preview control. InvalidatePreview makes the
    ''' control regenerate its pages with the current data instead of keeping the ones it has
    ''' already rendered.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        PrintPreviewControl1.Document = PrintDocumentPaysage
        PrintPreviewControl1.InvalidatePreview()

    End Sub

    Private Sub PrintPreviewControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewControl1.Click

    End Sub
End Class
