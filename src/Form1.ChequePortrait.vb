' Prints cheques and draws their previews. It also loads the signature image, turns the typed
' amount into words and formats the date. Imprimer_Cheque checks the licence status and a level
' check, then adds one to a print counter in the application settings store
' (GetSetting/SaveSetting). It sizes the landscape or portrait document from the selected bank's
' settings read through reglages, prints it and records the cheque in the history. The portrait
' PrintPage handler reads the same per-bank positions, turns them a quarter turn and draws each
' field as vertical text, corrected by the printer's physical offsets. The small previews give a
' document a page size, attach it to a preview control and draw it through Dessiner_Apercu. Typing
' an amount goes through KeyPress filtering, then TextChanged conversion to words, then Validated
' reformatting.
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports CHEQUE_EXPRESS.Form1

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Points the large preview at the landscape document and redraws it. No page size is set here,
    ''' so the preview uses whatever DefaultPageSettings the landscape document last received.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        PrintPreviewControl1.Document = PrintDocumentPaysage
        PrintPreviewControl1.InvalidatePreview()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(PictureBox1.Height)
    End Sub

    ''' <summary>
    ''' Lets the user pick a picture, starting in My Pictures, and shows it in PictureBox1, which
    ''' the portrait page draws as the signature. The chosen path is stored under AppCan/ima/ima.
    ''' </summary>
    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Charger.Click
        Dim repertoireimage As String = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        Dim imageLue As Bitmap
        With OpenFileDialog1
            ' Clearing FileName keeps the previous choice from being pre-filled in the dialog.
            .FileName = ""
            .Title = "Ouvrir"
            .Filter = "Images (*.BMP;*.JPG;*.JPEG;*.GIF;*.PNG;*.TIFF)|*.BMP;*.JPG;*.JPEG;*.GIF;*.PNG;*.TIFF|All files (*.*)|*.*"
            .Multiselect = False
            .CheckFileExists = True
            .AddExtension = True
            .InitialDirectory = repertoireimage
        End With
        If (Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Try
                ' FromFile throws for a file it cannot read as an image. The catch then reports it
                ' and leaves the current picture and the stored path unchanged.
                imageLue = Bitmap.FromFile(OpenFileDialog1.FileName)
            Catch ex As Exception
                MsgBox("Impossible d'ouvrir le fichier, le format du fichier est incorrect", MsgBoxStyle.Critical, NOMPROGRAMME)
                Exit Sub
            End Try
            PictureBox1.Image = imageLue
            SaveSetting("AppCan", "ima", "ima", OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' When STATUTLICENCE is 2, only the CommanderPro dialog is shown and nothing prints. Otherwise
    ''' secondniveau(21) must return True before any counting or printing happens.
    ''' </summary>
    Private Sub Imprimer_Cheque()
        If STATUTLICENCE = 2 Then
            CommanderPro.ShowDialog()
        Else
            If Not secondniveau(21) Then
                Return
            End If
            ' The counter is read with Val and defaults to "0", so the first print stores 1. It is
            ' saved before Print runs, so a print that throws has already been counted.
            Dim nbimp As Double = Val(GetSetting("AppCan", "nor", "nbi", "0"))
            nbimp = nbimp + 1
            SaveSetting("AppCan", "nor", "nbi", nbimp.ToString())
            ' The selected position in ComboBanque is the bank index that keys every
            ' LireReglageBanque read in this file.
            Dim cbanque As Short = CShort(Me.ComboBanque.SelectedIndex)
            Dim hauteurCheque As Single
            hauteurCheque = reglages.LireReglageBanque(cbanque, "HCH")
            Dim largeurCheque As Single
            largeurCheque = reglages.LireReglageBanque(cbanque, "LCH")
            If RadioButtonHoriz.Checked = True Then
                ' Both orientations take the printer name from IMPRIMANTE and a fresh
                ' PrinterResolution whose Kind comes from QUALITE_IMPRESSION.
                Me.PrintDocumentPaysage.PrinterSettings.PrinterName = IMPRIMANTE
                Me.PrintDocumentPaysage.DefaultPageSettings.PrinterResolution = New PrinterResolution
                Me.PrintDocumentPaysage.DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION
                Me.PrintDocumentPaysage.DefaultPageSettings.PaperSize = New PaperSize()
                ' The paper is the cheque size grown by the summed offsets, while max keeps the
                ' plain cheque size when the offsets sum to a negative value. For example, height
                ' 80 with offsets summing to 5 gives max 85, and 85 × 3.98 = 338.3 is stored as
                ' 338. DECY_Laser holds the value last assigned to it, which in this file happens
                ' inside the portrait PrintPage handler.
                Me.PrintDocumentPaysage.DefaultPageSettings.PaperSize.Height = max(hauteurCheque, hauteurCheque + (DECY + DECY_Laser + DECY_LETTRE_CHEQUE)) * 3.98
                Me.PrintDocumentPaysage.DefaultPageSettings.PaperSize.Width = max(largeurCheque, largeurCheque + (DECX + DECX_LETTRE_CHEQUE)) * 3.98
                ' A preview leaves its own controller on the document (Mono): print to the printer.
                Me.PrintDocumentPaysage.PrintController = New StandardPrintController
                Me.PrintDocumentPaysage.Print()
            Else
                Me.PrintDocumentPortrait.PrinterSettings.PrinterName = IMPRIMANTE
                Me.PrintDocumentPortrait.DefaultPageSettings.PrinterResolution = New PrinterResolution
                Me.PrintDocumentPortrait.DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION
                Me.PrintDocumentPortrait.DefaultPageSettings.PaperSize = New PaperSize()
                ' Portrait paper is a fixed 689 by 314, not derived from the bank's cheque size.
                Me.PrintDocumentPortrait.DefaultPageSettings.PaperSize.Height = 689
                Me.PrintDocumentPortrait.DefaultPageSettings.PaperSize.Width = 314
                ' A preview leaves its own controller on the document (Mono): print to the printer.
                Me.PrintDocumentPortrait.PrintController = New StandardPrintController
                Me.PrintDocumentPortrait.Print()
            End If

            Try
                ' History is written only after Print returns; Print itself is outside the Try, so
                ' a print error leaves this method before any history is written. A history
                ' failure is not shown to the user. Instead, its message and the platform string
                ' go to EnvoyerPHP.
                EnregistrerHistoriqueCheque(TextChiffre.Text, ComboOrdre.Text, ComboMemo.Text)
            Catch ex As Exception
                EnvoyerPHP("enregistrement historique :" & ex.Message & "|" & getOSPlatForm())
            End Try

        End If

    End Sub

    ''' <summary>
    ''' The parameters are Integer, so Single arguments are rounded to whole numbers before they are
    ''' compared. On a tie, a is returned.
    ''' </summary>
    Function max(ByVal a As Integer, ByVal b As Integer) As Integer
        If b > a Then Return b
        Return a
    End Function
    ''' <summary>
    ''' Returns a when the two values are equal.
    ''' </summary>
    Function min(ByVal a As Integer, ByVal b As Integer) As Integer
        If a > b Then Return b
        Return a
    End Function

    ''' <summary>
    ''' Button4 prints through Imprimer_Cheque, which applies the licence check, the level check and
    ''' the counting.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Imprimer_Cheque()
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' mentyode pour Afficheer un aperçu mini
    ''' </summary>
    Private Sub Lancer_Apercu_mini()
        ' Only a stored value of "0" selects the landscape back of the cheque. Any other value,
        ' including the empty default when the key is missing, selects portrait. The two branches
        ' use the same 696 and 318, swapped between width and height.
        If GetSetting("AppCan", "ReglDos", "impVERT", "") = "0" Then
            ' reglages dans podre paysage
            Me.PrintDocumentDosDeChequePaysage.DefaultPageSettings.PaperSize = New PaperSize()
            Me.PrintDocumentDosDeChequePaysage.DefaultPageSettings.PrinterResolution = New PrinterResolution()
            ' Avec  Orientation Horizontale
            Me.PrintDocumentDosDeChequePaysage.DefaultPageSettings.PaperSize.Height = 318
            Me.PrintDocumentDosDeChequePaysage.DefaultPageSettings.PaperSize.Width = 696
            Me.PrintPreviewControl1.Zoom = 0.6
            Me.PrintPreviewControl1.Document = PrintDocumentDosDeChequePaysage
            Me.PrintPreviewControl1.InvalidatePreview()
        Else
            Me.PrintDocumentDosdeChequePortrait.DefaultPageSettings.PaperSize = New PaperSize()
            Me.PrintDocumentDosdeChequePortrait.DefaultPageSettings.PrinterResolution = New PrinterResolution()
            Me.PrintDocumentDosdeChequePortrait.DefaultPageSettings.PaperSize.Height = 696
            Me.PrintDocumentDosdeChequePortrait.DefaultPageSettings.PaperSize.Width = 318
            Me.PrintPreviewControl1.Zoom = 0.6
            Me.PrintPreviewControl1.Document = PrintDocumentDosdeChequePortrait
            Me.PrintPreviewControl1.InvalidatePreview()
        End If
        ' Runs after the document and zoom are assigned, so Dessiner_Apercu draws the document
        ' just chosen.
        Dessiner_Apercu(PrintPreviewControl1)

    End Sub
    ''' <summary>
    ''' "0" selects the landscape envelope. The portrait branch swaps the envelope's width and
    ''' height, so both pages cover the same area.
    ''' </summary>
    Private Sub Lancer_Apercu_enveloppe_mini()
        If IMPRESSION_ENVELOPPE_VERTICALE = "0" Then
            ' reglages dans podre paysage
            Me.PrintEnveloppePaysage.DefaultPageSettings.PaperSize = New PaperSize()
            Me.PrintEnveloppePaysage.DefaultPageSettings.PrinterResolution = New PrinterResolution()
            ' Avec  Orientation Horizontale
            Me.PrintEnveloppePaysage.DefaultPageSettings.PaperSize.Height = HAUTEUR_ENVELOPPE * 3.98
            Me.PrintEnveloppePaysage.DefaultPageSettings.PaperSize.Width = LARGEUR_ENVELOPPE * 3.98
            Me.PrintPreviewControl2.Zoom = 0.47
            Me.PrintPreviewControl2.Document = PrintEnveloppePaysage
            Me.PrintPreviewControl2.InvalidatePreview()
        Else
            Me.PrintEnveloppePortrait.DefaultPageSettings.PaperSize = New PaperSize()
            Me.PrintEnveloppePortrait.DefaultPageSettings.PrinterResolution = New PrinterResolution()
            Me.PrintEnveloppePortrait.DefaultPageSettings.PaperSize.Height = LARGEUR_ENVELOPPE * 3.98
            Me.PrintEnveloppePortrait.DefaultPageSettings.PaperSize.Width = HAUTEUR_ENVELOPPE * 3.98
            Me.PrintPreviewControl2.Zoom = 0.47
            Me.PrintPreviewControl2.Document = PrintEnveloppePortrait
            Me.PrintPreviewControl2.InvalidatePreview()
        End If
        Dessiner_Apercu(PrintPreviewControl2)

    End Sub

    ''' <summary>
    ''' True only while apercu.Update runs inside Dessiner_Apercu.
    ''' </summary>
    Private APERCU_EN_COURS As Boolean

    ''' <summary>
    ''' Under Mono a preview is drawn through a status window that takes the focus from the field
    ''' being typed in. The small preview is drawn at once, while APERCU_EN_COURS tells the lists'
    ''' LostFocus to store nothing, and the focus goes back to the list, with its caret.
    ''' </summary>
    Private Sub Dessiner_Apercu(ByVal apercu As PrintPreviewControl)
        ' The list that has the focus and its caret position are saved before drawing. If the
        ' active control is not a ComboBox, nothing is restored afterwards.
        Dim champ As ComboBox = TryCast(ActiveControl, ComboBox)
        Dim debut As Integer = If(champ Is Nothing, 0, champ.SelectionStart)
        APERCU_EN_COURS = True
        ' The preview window leaves its own controller on the document (Mono): draw through this one's.
        apercu.Document.PrintController = New StandardPrintController
        ' Update paints the invalidated preview at once instead of waiting for the message loop,
        ' so the flag is set during the repaint.
        apercu.Update()
        APERCU_EN_COURS = False
        ' The focus and caret are put back only if the repaint took the focus away, which leaves
        ' an undisturbed list alone.
        If champ IsNot Nothing AndAlso Not champ.Focused Then
            champ.Focus()
            champ.SelectionStart = debut
        End If
    End Sub
    Private Sub Aperçu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Aperçu.Click
        Lancer_Apercu_mini()
    End Sub


    ''' <summary>
    ''' Sizes the landscape page from the bank's HCH and LCH × 3.98, without the offsets that
    ''' Imprimer_Cheque adds. It then shows a full-size preview dialog placed at the screen origin
    ''' with the form's own size.
    ''' </summary>
    Private Sub ApercuPaysage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("ApercuPaysage_Click")

        Me.PrintDocumentPaysage.DefaultPageSettings.PaperSize = New PaperSize()
        Me.PrintDocumentPaysage.DefaultPageSettings.PrinterResolution = New PrinterResolution()
        Dim cbanque As Short
        cbanque = CShort(Me.ComboBanque.SelectedIndex)
        Dim leHCH As Single
        Dim leLCH As Single
        leHCH = reglages.LireReglageBanque(cbanque, "HCH")
        leLCH = reglages.LireReglageBanque(cbanque, "LCH")
        ' Attaching the document before setting its size is harmless, because the dialog builds
        ' the preview pages only when ShowDialog runs.
        PrintPreviewDialog1.Document = PrintDocumentPaysage
        'Avec  Orientation Horizontale
        Me.PrintDocumentPaysage.DefaultPageSettings.PaperSize.Height = 3.98 * leHCH
        Me.PrintDocumentPaysage.DefaultPageSettings.PaperSize.Width = 3.98 * leLCH
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1

        PrintPreviewDialog1.ShowIcon = False
        PrintPreviewDialog1.Top = 0
        PrintPreviewDialog1.Left = 0
        PrintPreviewDialog1.Height = Me.Height
        PrintPreviewDialog1.Width = Me.Width
        Me.PrintDocumentPaysage.DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION
        PrintPreviewDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Builds a numeric string from the characters up to the first one it does not recognise.
    ''' Digits and signs are kept, any decimal mark becomes ".", and spaces, non-breaking spaces and
    ''' the thousands separator are dropped. For example, "1 234,56 €" gives "1234.56" and stops at
    ''' "€". Val then reads 1234.56, which the Long result rounds to 1235. An empty string returns
    ''' 0.
    ''' </summary>
    Function MyVal(ByVal Chaine) As Long
        Dim leCaractere As String
        Dim i As Long
        Dim SeparateurDecimal As String = Format(0, ".")
        Dim SeparateurMille As String = Mid(Format(1000, "0 000"), 2, 1)
        Dim laChaine As String = ""

        If Chaine = "" Then
            MyVal = 0
            Exit Function
        End If

        For i = 1 To Len(Chaine)

            leCaractere = Mid(Chaine, i, 1)

            ' Character codes 48 to 57 are the digits 0 to 9.
            If Asc(leCaractere) >= 48 And Asc(leCaractere) <= 57 Then
                ' 48 à 57 correspond à caractères de 0 à 9
                laChaine = laChaine & leCaractere

            ElseIf leCaractere = "+" Or leCaractere = "-" Then
                ' si c'est un signe
                laChaine = laChaine & leCaractere

            ElseIf leCaractere = "," Or leCaractere = "." Or leCaractere = SeparateurDecimal Then
                ' si c'est un séparateur décimal
                laChaine = laChaine & "."

            ElseIf leCaractere = " " Or leCaractere = Chr(160) Or leCaractere = SeparateurMille Then
                ' si c'est un séparateur de mille

            Else
                ' Tout autre caractère
                Exit For

            End If


        Next

        MyVal = Val(laChaine)
        MsgBox(MyVal)
    End Function


    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Control characters such as backspace pass through. Digits, comma (44) and period (46) are
    ''' accepted, and every other key is blocked.
    ''' </summary>
    Private Sub TextChiffre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextChiffre.KeyPress
        If Asc(e.KeyChar) < 32 Then
            ' accepte backspace
            e.Handled = False
        ElseIf (Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58) Or Asc(e.KeyChar) = 44 Or Asc(e.KeyChar) = 46 Then
            ' accepte les chiffres et .
            e.Handled = False
        Else
            'refuse tout sauf décimal DECIMAL
            e.Handled = True
        End If
        ' A period is turned into a comma before the duplicate check, so the box only ever holds a
        ' comma as its decimal mark. The check looks at the whole text, not the selection, so
        ' typing a comma over a selected comma is refused.
        If Asc(e.KeyChar) = 46 Then e.KeyChar = ","
        ' The separator is refused in an empty box and when a comma is already present, so it never
        ' starts an empty box or appears twice.
        If (Asc(e.KeyChar) = 44 Or Asc(e.KeyChar) = 46) And ((CType(sender, TextBox).Text.IndexOf(",") > -1) Or CType(sender, TextBox).Text = "") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Turns a comma into a period and removes non-breaking spaces and the thousands separator,
    ''' then Val reads up to the first character it cannot parse; empty text reads as 0. The whole
    ''' part goes through NBLT, followed by MONNAIESING for 0 or 1 and MONNAIEPLUR otherwise. The
    ''' cents follow a run of CARLIMITATION characters that fills the line. For example, "12,5"
    ''' gives 12 and 50.
    ''' </summary>
    Public Function convertionChiffreEnLettre(ByVal Chiffre As String) As String
        Dim cbanque As Short = CShort(Me.ComboBanque.SelectedIndex)
        Dim largeurLigne As Single = reglages.LireReglageBanque(cbanque, "SL1L")
        Dim ListNbCaractere As Integer
        Dim n As Double
        Dim Centime As String
        Dim EntierEnLettres As String
        Dim [Decimal] As Long
        Dim Entier As Long
        '
        ' Créer le séparateur des milliers.
        Dim SeparateurMille As String = Mid(Format(1000, "0 000"), 2, 1)


        ' Initialise les variables
        Centime = "0"
        EntierEnLettres = ""
        n = Val((Chiffre.Replace(",", ".").Replace(CStr(Chr(160)), "").Replace(SeparateurMille, "")))
        Entier = System.Math.Truncate(n)
        ' CLng rounds, so a floating remainder such as 28.9999… becomes 29 cents and not 28.
        [Decimal] = CLng(100 * (n - Entier))
        If Entier < 2 Then
            EntierEnLettres = NBLT(Entier) & " " & MONNAIESING

        Else
            EntierEnLettres = NBLT(Entier) & " " & MONNAIEPLUR

        End If

        ' The fill length is the truncated 65% of the bank's SL1L setting, minus the text length
        ' and 2, and never less than 1. For example, SL1L 100 with 20 characters of words gives 65
        ' − 20 − 2 = 43 fill characters.
        If Math.Truncate(0.65 * largeurLigne) - EntierEnLettres.Length - 2 > 0 Then
            ListNbCaractere = CInt(Math.Truncate(0.65 * largeurLigne) - EntierEnLettres.Length - 2)
        Else
            ListNbCaractere = 1
        End If
        ' Cents under ten get a leading zero, so 5 becomes "05" and the cents always show two
        ' digits.
        If [Decimal] < 10 Then
            Centime = StrDup(ListNbCaractere, CARLIMITATION) + "0" & [Decimal].ToString

        Else
            Centime = StrDup(ListNbCaractere, CARLIMITATION) & [Decimal].ToString
        End If


        ' Retourne le résultat
        Dim RetourLettrage As String
        RetourLettrage = EntierEnLettres & Centime

        ' A single pass halves runs of spaces, so three spaces become two, not one.
        RetourLettrage = RetourLettrage.Replace("  ", " ")

        '  le rendre en majuscule la 1er lettre
        Return [Char].ToUpper(RetourLettrage(0)) & RetourLettrage.Substring(1, RetourLettrage.Length - 1)
    End Function

    ''' <summary>
    ''' Runs on every change, including the reformatting that Validated writes back, so the words
    ''' always follow the box.
    ''' </summary>
    Private Sub TextChiffre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextChiffre.TextChanged
        TextBoxSommeChiffre.Text = convertionChiffreEnLettre(TextChiffre.Text)
    End Sub

    Private Sub Button2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click, Button22.Click
        ' Button7 dates the cheque, Button22 its back.
        If sender Is Button22 Then TBDate.Text = FormaterDate(FORMAT_DATE) Else TextDate.Text = FormaterDate(FORMAT_DATE)
    End Sub
    ''' <summary>
    ''' Uses today's date in the current culture. In patterns such as "dd/MM/yyyy", the slash prints
    ''' as the culture's date separator, and "JJ Mois Année" uses the culture's month name. "saisie
    ''' libre" and any unknown format return an empty string.
    ''' </summary>
    Function FormaterDate(ByVal fformat As String) As String
        Dim date_formater As String 'déclare une nouvelle date au format texte
        Dim indice As Integer       'variable qui servira de boucle pour le compteur de la boucle FOR
        Select Case fformat 'détecte le format demandé par l'utilisateur
            Case "AAAA MM JJ"
                date_formater = Today.ToString("yyyy MM dd") 'année mois jour avec 4 chiffres pour l'année, 2 chiffres pour le mois et 2 chiffres pour le jour
            Case "JJ MM AAAA"
                date_formater = Today.ToString("dd MM yyyy") 'jours mois années avec 2 chiffres pour le jour, 2 chiffres pour le mois et 4 chiffres pour l'année.
            Case "AAAAMMJJ"
                date_formater = Today.ToString("yyyyMMdd")
            Case "JJ/MM/AAAA"
                date_formater = Today.ToString("dd/MM/yyyy")
            Case "AAAA/MM/JJ"
                date_formater = Today.ToString("yyyy/MM/dd")
            Case "AA/MM/JJ"
                date_formater = Today.ToString("yy/MM/dd")
            Case "AA MM JJ"
                date_formater = Today.ToString("yy MM dd")
            Case "JJ MM AA"
                date_formater = Today.ToString("dd MM yy")
            Case "JJ Mois Année"
                date_formater = Today.ToString("d MMMM yyyy")   ' jour mois année, avec le jour et l'année en 1 chiffres (pas comme en java)
            Case "saisie libre"
                date_formater = ""
            Case Else
                date_formater = ""
        End Select


        ' When NB_ESPACEMENT_DATE is above zero, the existing spaces are dropped and every other
        ' character is followed by that many spaces, including the last one. For example, with 1,
        ' "12 34" becomes "1 2 3 4 ".
        If NB_ESPACEMENT_DATE > 0 Then
            Dim nouvelleChaine As String
            nouvelleChaine = ""
            For indice = 1 To date_formater.Length
                If Mid(date_formater, indice, 1) <> Space(1) Then
                    nouvelleChaine = nouvelleChaine & Mid(date_formater, indice, 1) & Space(NB_ESPACEMENT_DATE)
                End If
            Next
            date_formater = nouvelleChaine

        End If
        Return date_formater

    End Function

    ''' <summary>
    ''' Blank text is left as it is. Otherwise the amount is parsed as in convertionChiffreEnLettre
    ''' and written back with grouping and two decimals. Writing Text fires TextChanged, which
    ''' converts the amount to words again.
    ''' </summary>
    Private Sub TextChiffre_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextChiffre.Validated
        If Trim(TextChiffre.Text) = "" Then
            Return
        End If

        Dim SeparateurMille As String = Mid(Format(1000, "0 000"), 2, 1)
        Dim Chiffre As Double
        Chiffre = Val((TextChiffre.Text.Replace(",", ".").Replace(CStr(Chr(160)), "").Replace(SeparateurMille, "")))
        ' The "." in the pattern prints the current culture's decimal separator, and "0.00" forces
        ' two decimals, so 12,5 comes back with 50 after the separator. Trim removes the pattern's
        ' trailing space and any leading padding.
        TextChiffre.Text = Trim(Chiffre.ToString("### ### ### ### ##0.00 "))
    End Sub


    Private Sub TextChiffre_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextChiffre.Validating

    End Sub


    Private Sub Button1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
    End Sub

    Private Sub Button3_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The settings from the page setup dialog are assigned to the landscape document whether the
    ''' user confirms or cancels. Imprimer_Cheque later replaces the paper size and resolution, so
    ''' only the other settings carry over.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim SetPageEp As New PageSetupDialog
        Dim psd As New PageSettings


        SetPageEp.PageSettings = psd
        SetPageEp.ShowDialog()
        PrintDocumentPaysage.DefaultPageSettings = psd
    End Sub

    Private Sub PrintDocumentPortrait_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentPortrait.EndPrint

    End Sub

    ''' <summary>
    ''' Draws the portrait cheque. Each field takes its left and top settings plus DECX, DECY and
    ''' the laser offset, turns them a quarter turn, converts them to page coordinates and draws
    ''' them as vertical text in FONTCHOISIE.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentPortrait.PrintPage
        'd'abord les ajustements constants DEC

        Dim cbanque As Short = CShort(Me.ComboBanque.SelectedIndex)
        Dim hauteurCheque As Single
        hauteurCheque = reglages.LireReglageBanque(cbanque, "HCH")
        'decalage laser
        If LASERCENTRAL = False Then
            DECX_Laser = 0
            DECY_Laser = 0
        Else
            DECX_Laser = 0
            ' This centres the cheque height within 210. For example, hauteurCheque = 80 gives
            ' DECY_Laser = -65.
            DECY_Laser = -(210 - hauteurCheque) / 2
        End If
        ' The device context is needed to query dpi and physical offsets. It must be released
        ' before the Graphics object is used for drawing again.
        Dim hDC As IntPtr = e.Graphics.GetHdc()
        dpiX = GetDeviceCaps(hDC, LOGPIXELSX)
        dpiY = GetDeviceCaps(hDC, LOGPIXELSY)

        ' A physical offset in device pixels divided by dpi gives inches, and ×100 gives
        ' hundredths of an inch, the default unit of printer graphics. For example, 50 pixels at
        ' 600 dpi gives 8.33.
        marge_physique_gauche = (GetDeviceCaps(hDC, PHYSICALOFFSETX) / dpiX) * 100
        marge_physique_haute = (GetDeviceCaps(hDC, PHYSICALOFFSETY) / dpiY) * 100

        e.Graphics.ReleaseHdc(hDC)
        Dim sf As New StringFormat()
        sf.FormatFlags = StringFormatFlags.DirectionVertical

        ' _________________sommechiffre___

        Dim xg As Single = CShort(reglages.LireReglageBanque(cbanque, "SL1G") + DECX)
        Dim yh As Single = CShort(reglages.LireReglageBanque(cbanque, "SL1H") + DECY + DECY_Laser)

        Dim L1 As Single
        L1 = reglages.LireReglageBanque(cbanque, "SL1L")

        Dim sommeEnLettres As String
        ' The amount in words and the amount in digits are both passed to formatte, and its result
        ' is what gets drawn.
        sommeEnLettres = formatte(TextBoxSommeChiffre.Text, TextChiffre.Text)
        Dim x1 As Single
        Dim y1 As Single
        ' Portrait prints the landscape layout turned a quarter turn: the bank's distance from the
        ' top, taken from hauteurCheque, becomes the page x, and the distance from the left becomes
        ' the page y. The text is then drawn with DirectionVertical to match.
        x1 = hauteurCheque - yh
        y1 = xg

        ' Each coordinate is divided by 2.54 and multiplied by 10, then the printer's physical
        ' margin is subtracted. For example, hauteurCheque 80 and yh 20 give x1 = 60, which
        ' becomes 236.2 − 8.33 ≈ 227.9.
        e.Graphics.DrawString(sommeEnLettres, FONTCHOISIE, Brushes.Black, CSng(x1 / 2.54 * 10 - marge_physique_gauche), CSng(y1 / 2.54 * 10 - marge_physique_haute), sf)

        '_____________________Destinataire_____________________________________

        Dim xg1 As Single
        Dim yh1 As Single
        ' The payee uses the DG and DH settings and goes through the same quarter-turn mapping as
        ' the amount in words.
        xg1 = CShort(reglages.LireReglageBanque(cbanque, "DG") + DECX)
        yh1 = CShort(reglages.LireReglageBanque(cbanque, "DH") + DECY + DECY_Laser)
        Dim x2 As Single
        Dim y2 As Single
        x2 = hauteurCheque - yh1
        y2 = xg1
        e.Graphics.DrawString(ComboOrdre.Text, FONTCHOISIE, Brushes.Black, CSng(x2 / 2.54 * 10 - marge_physique_gauche), CSng(y2 / 2.54 * 10 - marge_physique_haute), sf)

        '_________________DATE___

        Dim xg2 As Single = CShort(reglages.LireReglageBanque(cbanque, "DAG") + DECX)
        Dim yh2 As Single = CShort(reglages.LireReglageBanque(cbanque, "DAH") + DECY + DECY_Laser)
        Dim x3 As Single
        Dim y3 As Single
        x3 = hauteurCheque - yh2
        y3 = xg2
        e.Graphics.DrawString(TextDate.Text, FONTCHOISIE, Brushes.Black, CSng(x3 / 2.54 * 10 - marge_physique_gauche), CSng(y3 / 2.54 * 10 - marge_physique_haute), sf)

        '_________________Memo___
        Dim xg3 As Single = CShort(reglages.LireReglageBanque(cbanque, "LG") + DECX)
        Dim yh3 As Single = CShort(reglages.LireReglageBanque(cbanque, "LH") + DECY + DECY_Laser)
        Dim x4 As Single
        Dim y4 As Single
        x4 = hauteurCheque - yh3
        y4 = xg3
        e.Graphics.DrawString(ComboMemo.Text, FONTCHOISIE, Brushes.Black, CSng(x4 / 2.54 * 10 - marge_physique_gauche), CSng(y4 / 2.54 * 10 - marge_physique_haute), sf)

        '_________________SommeChiffre___
        Dim xg4 As Single
        Dim yh4 As Single
        ' The amount in digits uses the SCG and SCH settings.
        xg4 = CShort(reglages.LireReglageBanque(cbanque, "SCG") + DECX)
        yh4 = CShort(reglages.LireReglageBanque(cbanque, "SCH") + DECY + DECY_Laser)
        Dim x5 As Single
        Dim y5 As Single
        x5 = hauteurCheque - yh4
        y5 = xg4

        Dim SeparateurMille As String = Mid(Format(1000, "0 000"), 2, 1)
        ' The digits lose their non-breaking spaces and thousands separators, and three fill
        ' characters are appended. A ",00" or ".00" is then removed, so "1 234,00" prints as 1234
        ' followed by the fill.
        Dim LimitationCar As String = TextChiffre.Text.Replace(CStr(Chr(160)), "").Replace(SeparateurMille, "") & StrDup(3, CARLIMITATION)
        LimitationCar = LimitationCar.Replace(",00", "").Replace(".00", "")
        e.Graphics.DrawString(LimitationCar, FONTCHOISIE, Brushes.Black, CSng(x5 / 2.54 * 10 - marge_physique_gauche), CSng(y5 / 2.54 * 10 - marge_physique_haute), sf)


        '_______Photo___________
        If CheckBox1.Checked = True AndAlso PictureBox1.Image IsNot Nothing Then
            memoryImage = PictureBox1.Image

            Dim donneesRappel As IntPtr
            'force redimenssionnement.
            PictureBox2.Image = memoryImage.GetThumbnailImage(PictureBox1.Image.Width, PictureBox1.Image.Height, Nothing, donneesRappel)

            PictureBox2.Image = memoryImage.GetThumbnailImage(PictureBox1.Image.Width, PictureBox1.Image.Height, Nothing, donneesRappel)

            Dim xg5 As Single
            Dim yh5 As Single
            xg5 = CShort(reglages.LireReglageBanque(cbanque, "SG") + DECX)
            yh5 = CShort(reglages.LireReglageBanque(cbanque, "SH") + DECY + DECY_Laser)
            Dim x11 As Single
            Dim y11 As Single
            x11 = hauteurCheque - yh5
            y11 = xg5

            ' The height starts at 70 page units and the width follows the image's aspect ratio,
            ' then both are scaled by the siech setting, which defaults to 1. For example, a 300
            ' by 100 image gives w = 210, and a scale of 1.5 gives h = 105 and w = 315.
            Dim h As Single = 70
            Dim w As Single
            w = h * (PictureBox1.Image.Width / PictureBox1.Image.Height)
            Dim echelleSignature As Single = GetSetting("AppCan", "gen", "siech", "1")
            h = h * echelleSignature
            w = w * echelleSignature
            ' The three points are the image's upper-left, upper-right and lower-left corners. Its
            ' top edge runs down the page for w, and its height extends left for h, which turns it
            ' a quarter turn clockwise to match the vertical text.
            Dim Pt1 As New Point(CInt(x11 / 2.54 * 10 - marge_physique_gauche), CInt(y11 / 2.54 * 10 - marge_physique_haute))
            Dim Pt2 As New Point(CInt(x11 / 2.54 * 10 - marge_physique_gauche), CInt(y11 / 2.54 * 10 - marge_physique_haute + w))
            Dim Pt3 As New Point(CInt(x11 / 2.54 * 10 - marge_physique_gauche - h), CInt(y11 / 2.54 * 10 - marge_physique_haute))
            Dim coins() As Point = {Pt1, Pt2, Pt3}
            e.Graphics.DrawImage(memoryImage, coins)

            PictureBox1.Image = PictureBox2.Image

        End If

        '_______Fin Photo___________

        e.HasMorePages = False

    End Sub


    ''' <summary>
    ''' Shows a full-zoom preview of the portrait document on fixed 696 by 318 paper. The dialog's
    ''' height and width are taken swapped from the form's width and height.
    ''' </summary>
    Private Sub ApercuPortrait_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.PrintDocumentPortrait.DefaultPageSettings.PaperSize = New PaperSize()
        Me.PrintDocumentPortrait.DefaultPageSettings.PrinterResolution = New PrinterResolution()

        PrintPreviewDialog1.Document = PrintDocumentPortrait
        Me.PrintDocumentPortrait.DefaultPageSettings.PaperSize.Height = 696
        Me.PrintDocumentPortrait.DefaultPageSettings.PaperSize.Width = 318

        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1

        PrintPreviewDialog1.ShowIcon = False
        PrintPreviewDialog1.Top = 0
        PrintPreviewDialog1.Left = 0
        PrintPreviewDialog1.Height = Me.Width
        PrintPreviewDialog1.Width = Me.Height

        Me.PrintDocumentPortrait.DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION

        'aperçu
        PrintPreviewDialog1.ShowDialog()

    End Sub


    Private Sub PrintPreviewDialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load

    End Sub


    Private Sub Button3_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim memoryImage As Bitmap
        memoryImage = PictureBox1.Image

        Dim donneesRappel As IntPtr

        memoryImage = memoryImage.GetThumbnailImage(PictureBox1.Width * 6, PictureBox1.Height * 6, Nothing, donneesRappel)


        memoryImage = memoryImage.GetThumbnailImage(206, 135, Nothing, donneesRappel)

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

End Class
