''' <summary>
''' Prints a batch of cheques listed in a text lot file. ControleFichier parses and checks that file
''' into the shared TABLEAU array and sets the row count N. It runs when a file is chosen and again
''' just before printing. Button4_Click then copies each row into the per-cheque fields and calls
''' Imprimer_Cheque_masse, whose synchronous Print call raises the landscape or portrait PrintPage
''' handler; that handler draws those fields at bank positions read from reglages. Memo places live
''' in registry slots 1 to 30 shared with Form1's memo combo, and the orientation choice is saved
''' and mirrored onto Form1's radio buttons.
''' </summary>
Public Class Impression_masse

    Private memoryImage As Bitmap

    Private marge_physique_gauche As Single
    Private marge_physique_haute As Single
    Private marge_physique_gauche_mm As Single
    Private marge_physique_haute_mm As Single
    'Durant la procédure d'impression
    'En plus de la description de la marge non imprimable, je stocke également les postions physique X et Y afin d'avoir un repére (point O).
    Private dpiX As Integer
    Private dpiY As Integer
    ''' <summary>
    ''' Values of the cheque being printed. Button4_Click sets them for each row before calling
    ''' Imprimer_Cheque_masse, and both PrintPage handlers read them, so they must be filled before
    ''' Print is called.
    ''' </summary>
    Private SOMME As String
    Private ORDRE As String
    Private MEMO As String
    Private DATECHEQUE As String
    Private SOMMELETTRE As String
    ''' <summary>
    ''' Set only from ControleFichier's result. Button4_Click recomputes it before printing, so a
    ''' file edited since loading is checked again.
    ''' </summary>
    Private IMPRIMPERMISE As Boolean = False
    ''' <summary>
    ''' Becomes True once a file is picked in Charger_Click and is not reset here, so cancelling a
    ''' later dialog keeps the earlier file usable.
    ''' </summary>
    Private FICHIERCHARGE As Boolean = False
    ''' <summary>
    ''' Win32 call used by the PrintPage handlers to read the printer's dots per inch and its
    ''' unprintable offset from the paper edge, through the device context of the page Graphics.
    ''' </summary>
    Private Declare Function GetDeviceCaps Lib "gdi32.dll" (ByVal hdc As IntPtr, ByVal capIndex As Integer) As Integer
    Private Const LOGPIXELSX As Integer = 88
    Private Const LOGPIXELSY As Integer = 90
    Private Const PHYSICALOFFSETX As Integer = 112
    Private Const PHYSICALOFFSETY As Integer = 113
    ''' <summary>
    ''' One row per cheque, up to 1000 rows: column 1 is the amount text, 2 the payee, 3 the memo
    ''' and 4 the date; column 0 is not filled. A file with more rows makes ControleFichier hit an
    ''' index error, which its Catch reports as a bad format.
    ''' </summary>
    Private TABLEAU(999, 4) As String
    ''' <summary>
    ''' Number of TABLEAU rows filled by the last ControleFichier run; it counts rows even when that
    ''' run found errors.
    ''' </summary>
    Private N As Integer = 0
    ''' <summary>
    ''' True only while Form3_Load sets the orientation buttons, so RadioButtonVert_CheckedChanged
    ''' skips its lettre-chèque question during load.
    ''' </summary>
    Public LOADIMPRESSIONMASSE As Boolean = False

    ''' <summary>
    ''' Runs the whole batch: it checks that a file was loaded and still exists, parses it again,
    ''' asks for confirmation with the row count, bumps a registry counter, then prints and logs
    ''' each row in order.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim sep1 As String
        Dim fichier As String
        Dim result As Windows.Forms.DialogResult
        Dim ReductPrice As Double
        Dim i As Integer
        sep1 = vbCrLf

        If FICHIERCHARGE = False Then
            MessageBox.Show("Pour imprimer veuillez d'abord charger votre fichier (.lot) à l'aide du bouton 'CHARGER FICHIER'", Form1.NOMPROGRAMME)
            Exit Sub
        End If
        fichier = TxtNomFichier.Text
        If System.IO.File.Exists(fichier) = False Then
            MessageBox.Show("Le fichier n'existe pas. Veuillez d'abord charger votre fichier (.lot) à l'aide du bouton 'CHARGER FICHIER'", Form1.NOMPROGRAMME)
            Exit Sub
        End If

        ' ControleFichier leaves columns 3 and 4 untouched when the memo or date line is blank, so
        ' without this clear a row could inherit a memo or date from an earlier parse instead of
        ' falling back to ComboLieu and TextDate.
        If TxtNomFichier.Text <> "" Then
            System.Array.Clear(TABLEAU, 0, TABLEAU.Length)
            IMPRIMPERMISE = ControleFichier(TxtNomFichier.Text)
        End If
        If IMPRIMPERMISE = False Then
            MessageBox.Show("L'impression n'est pas possible tant que le fichier (.lot) contient des erreurs." & sep1 & "Veuillez corriger SVP le fichier." & sep1 & "Ne pas oublier d'enregistrer le fichier une fois les corrections effectuées.", Form1.NOMPROGRAMME)
            Exit Sub
        End If

        ' Str puts a leading space before a positive number, so Str(12) gives " 12", which
        ' supplies the space after "de".
        result = MessageBox.Show("Confirmez-vous l'impression de " & Str(N) & " chèques ?", Form1.NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The stored value is read with Val, so a missing or non-numeric entry counts as 0. It
        ' goes up by one per confirmed batch, before any cheque is printed, whatever the number of
        ' cheques.
        ReductPrice = Val(GetSetting("AppCan", "nor", "nbm", "0"))
        ReductPrice = ReductPrice + 1
        SaveSetting("AppCan", "nor", "nbm", ReductPrice.ToString)
        For i = 0 To N - 1

            SOMME = TABLEAU(i, 1)
            ORDRE = TABLEAU(i, 2)
            MEMO = TABLEAU(i, 3)
            ' An empty memo or date in the file falls back to what this form shows at the time of
            ' printing.
            If MEMO = "" Then
                MEMO = ComboLieu.Text
            End If
            DATECHEQUE = TABLEAU(i, 4)
            If DATECHEQUE = "" Then
                DATECHEQUE = TextDate.Text
            End If
            SOMMELETTRE = Form1.convertionChiffreEnLettre(SOMME)

            ' Each cheque is a separate print job. An exception stops the rest of the batch, and says
            ' from which cheque on nothing was printed; cheques already printed stay logged.
            Try
                'Si tout est OK pour les cheques en rafale, on passe à l'impression
                Imprimer_Cheque_masse()
            Catch ex As Exception
                MsgBox("Impression interrompue à partir du chèque n°" & Str(i + 1) & " : " & ex.Message, MsgBoxStyle.Critical, Form1.NOMPROGRAMME)
                Exit Sub
            End Try
            Try
                'Enregistre dans l'historique des chèques
                Form1.EnregistrerHistoriqueCheque(Trim(SOMME), Trim(ORDRE), Trim(MEMO))
            Catch ex As Exception
            End Try
        Next

    End Sub
    ''' <summary>
    ''' Configures the chosen printer, its resolution and a custom paper size on one of the two
    ''' PrintDocument components, depending on Form1's horizontal radio button, then prints one page
    ''' whose contents come from that component's PrintPage handler.
    ''' </summary>
    Private Sub Imprimer_Cheque_masse()
        Dim index_banque As Short
        Dim HCH As Single
        Dim LCH As Single
        ' With licence status 2 the order dialog is shown and nothing is printed. No exception is
        ' raised, so the caller's loop still logs the row and goes on to the next one.
        If Form1.STATUTLICENCE = 2 Then
            CommanderPro.ShowDialog()
            Exit Sub
        End If
        index_banque = Form1.ComboBanque.SelectedIndex
        HCH = reglages.LireReglageBanque(index_banque, "HCH")
        LCH = reglages.LireReglageBanque(index_banque, "LCH")
        ' The choice is read from Form1's radio button, which the two CheckedChanged handlers
        ' below keep in step with this form.
        If Form1.RadioButtonHoriz.Checked = True Then
            Me.PrintDocumentPaysage_masse.PrinterSettings.PrinterName = Form1.IMPRIMANTE
            Me.PrintDocumentPaysage_masse.DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution()
            Me.PrintDocumentPaysage_masse.DefaultPageSettings.PrinterResolution.Kind = Form1.QUALITE_IMPRESSION
            Me.PrintDocumentPaysage_masse.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize()                                   'ce sont les spécifications du papier de l’imprimante du chèque
            ' Taking the larger of the cheque size and the size plus offsets keeps negative
            ' offsets from shrinking the paper below the bank's cheque dimension; PaperSize is in
            ' hundredths of an inch. The width below follows the same rule with the horizontal
            ' offsets.
            Me.PrintDocumentPaysage_masse.DefaultPageSettings.PaperSize.Height = Form1.max(HCH, HCH + (Form1.DECY + Form1.DECY_Laser + Form1.DECY_LETTRE_CHEQUE)) * 3.98    'hauteur approximative de l'imprimante
            Me.PrintDocumentPaysage_masse.DefaultPageSettings.PaperSize.Width = Form1.max(LCH, LCH + (Form1.DECX + Form1.DECX_LETTRE_CHEQUE)) * 3.98    'largeur approximative de l'imprimante
            Me.PrintDocumentPaysage_masse.Print()
        Else
            Me.PrintDocumentPortrait_masse.PrinterSettings.PrinterName = Form1.IMPRIMANTE
            Me.PrintDocumentPortrait_masse.DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution()
            Me.PrintDocumentPortrait_masse.DefaultPageSettings.PrinterResolution.Kind = Form1.QUALITE_IMPRESSION
            Me.PrintDocumentPortrait_masse.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize()
            ' Portrait printing uses a fixed paper size whatever the bank settings.
            Me.PrintDocumentPortrait_masse.DefaultPageSettings.PaperSize.Height = 689
            Me.PrintDocumentPortrait_masse.DefaultPageSettings.PaperSize.Width = 314
            Me.PrintDocumentPortrait_masse.Print()
        End If
    End Sub


    ''' <summary>
    ''' On closing, stores the memo place typed in ComboLieu if no registry slot already holds it,
    ''' ignoring case and outer spaces. It then adds the memo to Form1's list, records it as the
    ''' last one used and copies it to Form1's memo text.
    ''' </summary>
    Private Sub Impression_masse_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Dim EXISTE As Boolean
        Dim I As Integer
        Dim gen(30) As String
        Dim emplacementLibre As Integer
        EXISTE = False
        I = 0
        ' Slots 0 to 30 are compared. A blank ComboLieu matches any empty slot, so a blank memo is
        ' not stored while any slot is empty.
        Do
            gen(I) = GetSetting("AppCan", "nli", Str(I), "")
            If Trim(UCase(ComboLieu.Text)) = Trim(UCase(gen(I))) Then
                EXISTE = True
                Exit Do
            End If
            I = I + 1
        Loop While (I <= 30)

        If EXISTE = False Then
            Form1.ComboMemo.Items.Add(ComboLieu.Text)
            ' Free slots are searched from 1 upward; slot 0 is reached only through the fallback
            ' described below.
            I = 1
            Do
                If (GetSetting("AppCan", "nli", Str(I), "") = "") Then
                    emplacementLibre = I
                    Exit Do
                End If
                I = I + 1
            Loop While (I <= 30)
            ' If slots 1 to 30 are all taken, emplacementLibre stays 0 and the memo goes into
            ' slot " 0", replacing what was there.
            SaveSetting("AppCan", "nli", Str(emplacementLibre), ComboLieu.Text)
            SaveSetting("AppCan", "nli", "Last", ComboLieu.Text)
        End If
        ' Form1's memo is overwritten only by a non-blank value, so clearing ComboLieu leaves
        ' Form1's memo as it was.
        If Trim(ComboLieu.Text) <> "" Then
            Form1.ComboMemo.Text = ComboLieu.Text
        End If
    End Sub

    ''' <summary>
    ''' Places the form, sets today's date in Form1's format, fills ComboLieu from the registry,
    ''' picks its starting text and sets the orientation buttons from the saved setting.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim EXISTE As Boolean
        Dim I As Integer
        Dim J As Integer
        Dim gen(30) As String

        ' Centres this form horizontally on Form1 and lines up the bottom edges. With Form1 at
        ' Left 100 and Width 800 and this form 400 wide, Left becomes (800 + 200 - 400) / 2 = 300,
        ' which is 100 + (800 - 400) / 2.
        Me.Left = (Form1.Width + 2 * Form1.Left - Me.Width) / 2
        Me.Top = Form1.Top + Form1.Height - Me.Height

        TextDate.Text = Form1.FormaterDate(Form1.FORMAT_DATE)
        ' si on a deja saisi un ou plsieurs chèque(s), le memo renseigné par l’utilisateur est toujours affiché par défaut dans la fenetre de saisi des chèques
        'Par contre si l'utilisateur n'a pas encore saisi de chèque, c'est le memo saisi pour la derniere lettre-cheque enregistrée qui est affiché en priorité.
        ' permier cas le recupe le dernier couple de chèque chargé
        ' on rempli le combo% memo lieu a partir du registre
        EXISTE = False
        ' Slots 1 to 30 are added in order, skipping blanks and entries already listed; this check
        ' is an exact, case-sensitive match, unlike the one in FormClosed.
        J = 1
        Do
            gen(J) = GetSetting("AppCan", "nli", Str(J), "")
            EXISTE = False
            For I = 0 To (ComboLieu.Items.Count - 1)
                If gen(J) = ComboLieu.Items.Item(I) Then
                    EXISTE = True
                    Exit For
                End If
            Next

            If gen(J) <> "" And EXISTE = False Then
                ComboLieu.Items.Add(gen(J))
            End If
            J = J + 1
        Loop While (J <= 30)


        'Dernier stylo saisi
        ComboLieu.Text = GetSetting("AppCan", "nli", "Last", "")
        ' A non-blank saved value is replaced by Form1's current memo, so the box ends up showing
        ' either Form1's memo or nothing.
        If Trim(ComboLieu.Text) <> "" Then
            ComboLieu.Text = Form1.ComboMemo.Text
        End If
        ' Setting RadioButtonVert.Checked below raises RadioButtonVert_CheckedChanged, and this
        ' flag stops it from asking about lettre-chèque mode during load; that handler still saves
        ' the setting and mirrors Form1.
        LOADIMPRESSIONMASSE = True
        ' On charge les reglages de la page principale :
        Form1.IMPRESSIONVERTICALE = GetSetting("AppCan", "gen", "impv", "1")
        If Form1.IMPRESSIONVERTICALE = "1" Then
            PictureBoxVert.Visible = True
            PictureBoxHoriz.Visible = False
            RadioButtonVert.Checked = True
        Else
            PictureBoxVert.Visible = False
            PictureBoxHoriz.Visible = True
            RadioButtonHoriz.Checked = True
        End If
        LOADIMPRESSIONMASSE = False
    End Sub

    ''' <summary>
    ''' Draws one cheque in landscape. Each field sits at a bank position from reglages plus Form1's
    ''' offsets, divided by 2.54 and multiplied by 10 (25.4 millimetres become 100 units), then
    ''' shifted by the printer's unprintable margin so positions are measured from the paper edge.
    ''' </summary>
    Private Sub PrintDocumentPaysage_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentPaysage_masse.PrintPage

        Dim DG, DH, DAG, DAH, LG, LH, SL1G, SL1H, SL1L, SCG, SCH, SG, SH As Single
        Dim decalage_rafale As Short
        Dim LCH As Single
        Dim hdc As IntPtr
        Dim index_banque As Short
        Dim mCurrentFont As Font
        Dim SOMMETEXTE As String
        Dim SEPARATEUR As String

        index_banque = Form1.ComboBanque.SelectedIndex

        '-------------------DIMENSESIONS DE L'IMPRIMANTE-------------------

        LCH = reglages.LireReglageBanque(index_banque, "LCH")

        ' Form1's laser offsets are shared state rewritten on every page. With central laser on,
        ' the cheque width is centred in 210: LCH 175 gives DECX_Laser = (210 - 175) / 2 = 17.5.
        ' The Y offset is zero either way and is not used in the positions below.
        If Form1.LASERCENTRAL = False Then
            Form1.DECX_Laser = 0
            Form1.DECY_Laser = 0
        Else
            Form1.DECX_Laser = (210 - LCH) / 2
            Form1.DECY_Laser = 0
        End If

        ' decalage_rafale stays 0 unless lettre-chèque mode is on. Since it is a Short, the result
        ' is rounded to even: DECX_LETTRE_CHEQUE 10 and LCH 175 give 10 - (210 - 175 - 10) / 2 =
        ' -2.5, stored as -2.
        If GetSetting("AppCan", "gen", "LetCheq", "0") = "1" Then
            decalage_rafale = (Form1.DECX_LETTRE_CHEQUE - (210 - LCH - Form1.DECX_LETTRE_CHEQUE) / 2)
        End If

        'Obtention du poid physique des lettres
        hdc = e.Graphics.GetHdc()
        ' LOGPIXELSX donne le nombre de pixels par pouce suivant X. 
        dpiX = GetDeviceCaps(hdc, LOGPIXELSX)
        ' Même manip suivant Y.
        dpiY = GetDeviceCaps(hdc, LOGPIXELSY)
        ' PHYSICALOFFSETX donne la marge non imprimable di à la taille physique de papier de l'imprimante (en pixels par pouces).
        'On change l'unité en cm et on affecte tout ça dans la variable marge_physique_gauche.
        Me.marge_physique_gauche = (GetDeviceCaps(hdc, PHYSICALOFFSETX) / dpiX) * 100
        ' Both margins are in hundredths of an inch: a 100-pixel offset at 600 dpi gives 100 / 600
        ' * 100 = 16.67. That is the unit of the drawing coordinates, so subtracting a margin
        ' moves the origin from the printable area to the paper corner.
        Me.marge_physique_haute = (GetDeviceCaps(hdc, PHYSICALOFFSETY) / dpiY) * 100
        e.Graphics.ReleaseHdc(hdc)

        'taille des polices et police utilisé pour l'écriture manuscrite sur les cheques
        mCurrentFont = Form1.FONTCHOISIE
        Dim decalageHaut As Single
        ' Every text field is raised by this fixed amount in page units; the signature position
        ' below does not use it.
        decalageHaut = 12.598425

        SL1G = reglages.LireReglageBanque(index_banque, "SL1G")
        SL1H = reglages.LireReglageBanque(index_banque, "SL1H")
        SL1L = reglages.LireReglageBanque(index_banque, "SL1L")
        SOMMETEXTE = SOMMELETTRE
        ' Example of the position formula: SL1G 20 with all offsets 0 gives 20 / 2.54 * 10 =
        ' 78.74, and a left margin of 16.67 turns that into 62.07 from the printable origin.
        e.Graphics.DrawString(SOMMETEXTE, mCurrentFont, System.Drawing.Brushes.Black, ((SL1G + Form1.DECX + Form1.DECX_Laser + decalage_rafale) / 2.54) * 10 - Me.marge_physique_gauche, ((SL1H + Form1.DECY + Form1.DECY_LETTRE_CHEQUE) / 2.54) * 10 - Me.marge_physique_haute - decalageHaut)


        DG = reglages.LireReglageBanque(index_banque, "DG")
        DH = reglages.LireReglageBanque(index_banque, "DH")

        e.Graphics.DrawString(ORDRE, mCurrentFont, System.Drawing.Brushes.Black, ((DG + Form1.DECX + Form1.DECX_Laser + decalage_rafale) / 2.54) * 10 - Me.marge_physique_gauche, ((DH + Form1.DECY + Form1.DECY_LETTRE_CHEQUE) / 2.54) * 10 - Me.marge_physique_haute - decalageHaut)
        '   DATE

        DAG = reglages.LireReglageBanque(index_banque, "DAG")
        DAH = reglages.LireReglageBanque(index_banque, "DAH")


        e.Graphics.DrawString(DATECHEQUE, mCurrentFont, System.Drawing.Brushes.Black, ((DAG + Form1.DECX + Form1.DECX_Laser + decalage_rafale) / 2.54) * 10 - Me.marge_physique_gauche, ((DAH + Form1.DECY + Form1.DECY_LETTRE_CHEQUE) / 2.54) * 10 - Me.marge_physique_haute - decalageHaut)

        'LIEU
        LG = reglages.LireReglageBanque(index_banque, "LG")
        LH = reglages.LireReglageBanque(index_banque, "LH")

        e.Graphics.DrawString(MEMO, mCurrentFont, System.Drawing.Brushes.Black, ((LG + Form1.DECX + Form1.DECX_Laser + decalage_rafale) / 2.54) * 10 - Me.marge_physique_gauche, ((LH + Form1.DECY + Form1.DECY_LETTRE_CHEQUE) / 2.54) * 10 - Me.marge_physique_haute - decalageHaut)


        'SOMME
        SCG = reglages.LireReglageBanque(index_banque, "SCG")
        SCH = reglages.LireReglageBanque(index_banque, "SCH")


        ' Formats 1000 with a spaced pattern and keeps its second character, whatever the
        ' formatting placed between the 1 and the 000; that character is then stripped from the
        ' amount.
        SEPARATEUR = Mid(Format(1000, "0 000"), 2, 1)
        ' Non-breaking spaces and the separator are removed and three Form1.CARLIMITATION
        ' characters are appended. For "250,00" the steps below give "250" followed by those
        ' characters, because ",00" is dropped after the append.
        SOMMETEXTE = SOMME.Replace(Chr(160), "").Replace(SEPARATEUR, "") & StrDup(3, Form1.CARLIMITATION)
        'supprime les zéros inutiles pour gagner de la place sous le symbole de la monnaie qui est parfois imposé.
        SOMMETEXTE = SOMMETEXTE.Replace(",00", "").Replace(".00", "")
        'Ajoute un espace entre le signe monétaire et le nombre
        SOMMETEXTE = SOMMETEXTE.Replace(Form1.SYMBOLEMONNAIE, " " & Form1.SYMBOLEMONNAIE)
        e.Graphics.DrawString(SOMMETEXTE, mCurrentFont, System.Drawing.Brushes.Black, ((SCG + Form1.DECX + Form1.DECX_Laser + decalage_rafale) / 2.54) * 10 - Me.marge_physique_gauche, ((SCH + Form1.DECY + Form1.DECY_LETTRE_CHEQUE) / 2.54) * 10 - Me.marge_physique_haute - decalageHaut)

        'signature
        If CheckBox1.Checked = True AndAlso Form1.PictureBox1.Image IsNot Nothing Then
            SG = reglages.LireReglageBanque(index_banque, "SG")
            SH = reglages.LireReglageBanque(index_banque, "SH")
            Dim NewWidth As Single
            Dim monImage As Bitmap
            monImage = CType(Form1.PictureBox1.Image, Bitmap)
            Dim NewHeight, EchelleSignature As Single
            Dim x, y As Single
            NewHeight = 70
            ' Example: a 400 by 200 image gives a width of 70 * 2 = 140; a saved scale of 1.5
            ' makes it 105 high and 210 wide.
            NewWidth = NewHeight * (Form1.PictureBox1.Image.Width / Form1.PictureBox1.Image.Height)

            ' Form1's preview box gets a 206 by 135 copy on every page printed; the drawing below
            ' uses the original image.
            Form1.PictureBox2.Image = monImage.GetThumbnailImage(206, 135, Nothing, Nothing)
            EchelleSignature = GetSetting("AppCan", "gen", "siech", "1")
            NewHeight = NewHeight * EchelleSignature
            NewWidth = NewWidth * EchelleSignature

            ' 1 pouce = 2,54 cm
            x = ((SG + Form1.DECX + Form1.DECX_Laser + decalage_rafale) / 2.54) * 10 - Me.marge_physique_gauche
            ' Unlike the text fields, the signature's top is not raised by decalageHaut.
            y = ((SH + Form1.DECY + Form1.DECY_LETTRE_CHEQUE) / 2.54) * 10 - Me.marge_physique_haute
            e.Graphics.DrawImage(monImage, x, y, NewWidth, NewHeight)

        End If

        ' One page per print job; the next cheque comes from the next Imprimer_Cheque_masse call.
        e.HasMorePages = False


    End Sub
    ''' <summary>
    ''' Lets the user pick a lot file, starting in the default lots folder under local application
    ''' data when it exists, then parses the file at once so its errors show right after loading.
    ''' Cancelling changes nothing except that printing is marked as not allowed.
    ''' </summary>
    Private Sub Charger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Charger.Click
        IMPRIMPERMISE = False
        With Me.OpenFileDialog1
            .RestoreDirectory = False
            Dim folderName As String
            folderName = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

            If System.IO.Directory.Exists(folderName & "\Cheque-Express-Canada\LotsDeCheques") = True Then
                .InitialDirectory = folderName & "\Cheque-Express-Canada\LotsDeCheques"
            End If
            .FileName = ""
            .Title = "Ouvrir un lot de chèques à imprimer"

            .Filter = "Lot de Chèques,*.lot|*.lot|Tous (*.*)|*.*"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With
        ' Afficher la boîte de dialogue
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Old memo and date cells are cleared for the same reason as before printing.
            System.Array.Clear(TABLEAU, 0, TABLEAU.Length)
            FICHIERCHARGE = True
            TxtNomFichier.Text = OpenFileDialog1.FileName
            TxtNomFichier.SelectionStart = TxtNomFichier.Text.Length
            IMPRIMPERMISE = ControleFichier(TxtNomFichier.Text)
        End If

    End Sub


    ''' <summary>
    ''' Reads the lot file into TABLEAU and returns True only if no check failed. A record is a
    ''' non-blank amount line, then the payee line, the memo line and, only when the memo is not
    ''' blank, a date line; blank lines between records are skipped. Each error gets its own message
    ''' and parsing goes on, so one file can raise several messages.
    ''' </summary>
    Private Function ControleFichier(ByRef Fichier As String) As Boolean
        Dim ligne As String
        ligne = ""
        Dim I As Integer = 0
        ' N restarts from zero on each call; Button4_Click loops over rows 0 to N - 1.
        N = 0
        ControleFichier = True
        Dim montantlue As Double
        Dim Filereader As System.IO.StreamReader = New System.IO.StreamReader(Fichier, System.Text.Encoding.Default)
        '----récupération des données dans le fichier txt
        Try
            ' Stops at end of file or once the inner loop has read ten lines without finding text.
            Do While (Filereader.Peek() <> -1) And (I < 10)
                I = 0
                ' At end of file ReadLine returns Nothing and Trim turns it into an empty string,
                ' so the loop keeps counting and ends at 10 without adding a record.
                Do While (ligne = "") And (I < 10)
                    ligne = Trim(Filereader.ReadLine())
                    I = I + 1
                Loop
                ' A record starts only if text was found within nine reads, so ten blank lines in
                ' a row end parsing even if more records follow.
                If I < 10 Then
                    ligne = ligne.Replace(" ", "")
                    ligne = ligne.Replace("$", "")
                    ligne = ligne.Replace(",", ".")
                    ligne = ligne.Replace(Chr(160), "")
                    ' Spaces, dollar signs and non-breaking spaces are removed and the comma
                    ' becomes a decimal point before Val, so "1 234,5 $" is read as 1234.5. Val
                    ' stops at the first character it cannot read, so plain text gives 0.
                    montantlue = Val(ligne)
                    montantlue = Math.Round(montantlue, 2)
                    ' Whole amounts are formatted without decimals and others with two, grouped by
                    ' spaces; any dot in the result is then turned into a comma.
                    If Int(montantlue) = montantlue Then
                        ligne = montantlue.ToString("### ### ### ###,##0")
                    Else
                        ligne = montantlue.ToString("### ### ### ### ##0.00")
                    End If
                    ligne = ligne.Replace(".", ",")

                    TABLEAU(N, 1) = ligne
                    ' Anything under 1, including unreadable text read as 0, is rejected, but the
                    ' row is still stored and counted.
                    If montantlue < 1 Then
                        MsgBox("erreur sur le chèque n°" & Str(N + 1) & " : Somme incorrecte. Veuillez corriger le fichier SVP")
                        ControleFichier = False
                    End If

                    ' The payee is taken as it stands after trimming; a blank payee is an error.
                    ligne = Trim(Filereader.ReadLine())
                    If ligne = "" Then
                        MsgBox("erreur sur le chèque n°" & Str(N + 1) & " : bénéficaire non renseigné. Veuillez corriger le fichier SVP")
                        ControleFichier = False
                    End If
                    TABLEAU(N, 2) = ligne
                    ligne = Trim(Filereader.ReadLine())
                    ' The memo is cut to 55 characters and then, when not blank, to 23, so only
                    ' the first 23 survive. A blank memo leaves column 3 empty, and printing then
                    ' uses ComboLieu.
                    ligne = Strings.Left(ligne, 55)
                    If ligne <> "" Then
                        ligne = Strings.Left(ligne, 23)
                        TABLEAU(N, 3) = ligne
                        ligne = Trim(Filereader.ReadLine())

                        ' A blank date leaves column 4 empty, and printing then uses TextDate.
                        ' Otherwise it must start and end with a digit and be at least 7
                        ' characters long, so a 6-character value fails even with digits at both
                        ' ends.
                        If ligne <> "" Then
                            If Not (IsNumeric(ligne.Chars(0))) Or Not (IsNumeric(ligne.Chars(Len(ligne) - 1))) Then
                                MsgBox("erreur sur le chèque n°" & Str(N + 1) & " : date incorrecte. Veuillez corriger le fichier SVP")
                                ControleFichier = False
                            End If
                            If Len(ligne) < 7 Then
                                MsgBox("erreur sur le chèque n°" & Str(N + 1) & " : date incorrecte. Veuillez corriger le fichier SVP")
                                ControleFichier = False
                            End If
                            TABLEAU(N, 4) = ligne
                        End If
                    End If
                    ' The reset is needed because the inner loop reads only while ligne is empty.
                    N = N + 1
                    ligne = ""
                End If
            Loop
            Filereader.Close()
        Catch ex As Exception
            ' Any error while reading, such as more than 1000 records, ends up here: the file is
            ' closed and the whole file is rejected.
            Filereader.Close()
            MsgBox("Impossible d'ouvrir le fichier, le format du fichier est incorrect", MsgBoxStyle.Critical, Form1.NOMPROGRAMME)
            ControleFichier = False
        End Try
        ' The count on the form changes only for a valid file, so after a failed check it still
        ' shows the previous count.
        If ControleFichier = True Then
            LabelNb.Text = Str(N)
        End If
    End Function

    ''' <summary>
    ''' Opens the current lot file in Notepad, or the example lot in the default lots folder when
    ''' the current file is missing. Shell does not wait for Notepad to close, so edits count only
    ''' once saved, when the print button parses the file again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Monfichier As String
        Dim iReturnValue As Integer
        Dim MonSousDossierEtFichier As String

        Dim folderName As String
        Monfichier = TxtNomFichier.Text
        If System.IO.File.Exists(Monfichier) = True Then
            iReturnValue = Shell("Notepad.exe """ & Monfichier & """", AppWinStyle.NormalFocus, False)
        Else
            folderName = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            MonSousDossierEtFichier = folderName & "\Cheque-Express-Canada\LotsDeCheques\Exemple.lot"
            If System.IO.Directory.Exists(folderName & "\Cheque-Express-Canada\LotsDeCheques") = True Then
                iReturnValue = Shell("Notepad.exe """ & MonSousDossierEtFichier & """", AppWinStyle.NormalFocus, False)
            Else
                MsgBox("le dossier " & folderName & "\Cheque-Express-Canada\LotsDeCheques a été supprimé. Veuillez le recréer SVP")
            End If
        End If
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Draws one cheque in portrait with every string running vertically. Page X is HCH minus the
    ''' field's vertical position, so fields lower on the cheque print further left, and page Y is
    ''' the field's left position. Both use the landscape conversion and margins.
    ''' </summary>
    Private Sub PrintDocumentPortrait_masse_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentPortrait_masse.PrintPage

        Dim monImage As Bitmap
        Dim index_banque As Short
        Dim HCH As Single
        Dim DG, DH, DAG, DAH, LG, LH, SL1G, SL1H, SCG, SCH, SG, SH, SL1L As Single
        Dim hdc As IntPtr
        Dim formatVertical As StringFormat
        Dim NewHeight, NewWidth, EchelleSignature As Single
        Dim SOMMETEXTE As String
        Dim SEPARATEUR As String

        index_banque = Form1.ComboBanque.SelectedIndex

        '-------------------DIMENSESIONS DE L'IMPRIMANTE-------------------

        HCH = reglages.LireReglageBanque(index_banque, "HCH")  ' Hauteur du chèque


        ' The central laser offset is negative: a 170 mm height gives -20 mm in Y.
        If Form1.LASERCENTRAL = False Then
            Form1.DECX_Laser = 0
            Form1.DECY_Laser = 0
        Else
            Form1.DECX_Laser = 0
            Form1.DECY_Laser = (210 - HCH) / -2
        End If

        'Obtention du poid physique des lettres
        hdc = e.Graphics.GetHdc()
        ' LOGPIXELSX donne le nombre de pixels par pouce suivant X. 
        dpiX = GetDeviceCaps(hdc, LOGPIXELSX)
        ' Même manip suivant Y.
        dpiY = GetDeviceCaps(hdc, LOGPIXELSY)
        ' PHYSICALOFFSETX donne la marge non imprimable di à la taille physique de papier de l'imprimante (en pixels par pouces).
        'On change l'unité en cm et on affecte tout ça dans la variable marge_physique_gauche.
        Me.marge_physique_gauche = (GetDeviceCaps(hdc, PHYSICALOFFSETX) / dpiX) * 100
        ' Same margin calculation as in landscape, in hundredths of an inch.
        Me.marge_physique_haute = (GetDeviceCaps(hdc, PHYSICALOFFSETY) / dpiY) * 100
        e.Graphics.ReleaseHdc(hdc)

        'Texte écrit verticalement
        formatVertical = New StringFormat
        ' DirectionVertical turns each line so it runs top to bottom on the page.
        formatVertical.FormatFlags = StringFormatFlags.DirectionVertical

        SL1G = reglages.LireReglageBanque(index_banque, "SL1G") + Form1.DECX
        SL1H = reglages.LireReglageBanque(index_banque, "SL1H") + Form1.DECY + Form1.DECY_Laser
        SL1L = reglages.LireReglageBanque(index_banque, "SL1L")
        SOMMETEXTE = SOMMELETTRE
        ' Example: HCH 80 and SL1H 30 with no offsets put the amount in words at X = (80 - 30) /
        ' 2.54 * 10 = 196.85 before the margin is subtracted. No decalageHaut lift and no
        ' lettre-chèque offset apply here.
        e.Graphics.DrawString(SOMMETEXTE, Form1.FONTCHOISIE, System.Drawing.Brushes.Black, (HCH - SL1H) / 2.54 * 10 - Me.marge_physique_gauche, SL1G / 2.54 * 10 - Me.marge_physique_haute, formatVertical)

        DG = reglages.LireReglageBanque(index_banque, "DG") + Form1.DECX
        DH = reglages.LireReglageBanque(index_banque, "DH") + Form1.DECY + Form1.DECY_Laser
        e.Graphics.DrawString(ORDRE, Form1.FONTCHOISIE, System.Drawing.Brushes.Black, (HCH - DH) / 2.54 * 10 - Me.marge_physique_gauche, DG / 2.54 * 10 - Me.marge_physique_haute, formatVertical)

        'Endroit ou l'on devrez changer vos coordonées.

        'En haut à droite du cheque
        'LA DATE

        DAG = reglages.LireReglageBanque(index_banque, "DAG") + Form1.DECX
        DAH = reglages.LireReglageBanque(index_banque, "DAH") + Form1.DECY + Form1.DECY_Laser

        e.Graphics.DrawString(DATECHEQUE, Form1.FONTCHOISIE, System.Drawing.Brushes.Black, (HCH - DAH) / 2.54 * 10 - Me.marge_physique_gauche, DAG / 2.54 * 10 - Me.marge_physique_haute, formatVertical)

        'LIEU
        LG = reglages.LireReglageBanque(index_banque, "LG") + Form1.DECX
        LH = reglages.LireReglageBanque(index_banque, "LH") + Form1.DECY + Form1.DECY_Laser

        e.Graphics.DrawString(MEMO, Form1.FONTCHOISIE, System.Drawing.Brushes.Black, (HCH - LH) / 2.54 * 10 - Me.marge_physique_gauche, LG / 2.54 * 10 - Me.marge_physique_haute, formatVertical)

        'SOMME
        SCG = reglages.LireReglageBanque(index_banque, "SCG") + Form1.DECX
        SCH = reglages.LireReglageBanque(index_banque, "SCH") + Form1.DECY + Form1.DECY_Laser
        SEPARATEUR = Mid(Format(1000, "0 000"), 2, 1)
        SOMMETEXTE = SOMME.Replace(Chr(160), "").Replace(SEPARATEUR, "") & StrDup(3, Form1.CARLIMITATION)
        'Supprime les zéros inutiles pour gagner de la place sous le symbole de la monnaie qui est parfois imposé.
        SOMMETEXTE = SOMMETEXTE.Replace(",00", "").Replace(".00", "")
        'Ajoute un espace entre le signe monétaire et le nombre
        SOMMETEXTE = SOMMETEXTE.Replace(Form1.SYMBOLEMONNAIE, " " & Form1.SYMBOLEMONNAIE)
        e.Graphics.DrawString(SOMMETEXTE, Form1.FONTCHOISIE, System.Drawing.Brushes.Black, (HCH - SCH) / 2.54 * 10 - Me.marge_physique_gauche, SCG / 2.54 * 10 - Me.marge_physique_haute, formatVertical)
        'signature
        If CheckBox1.Checked = True AndAlso Form1.PictureBox1.Image IsNot Nothing Then
            'Example pour placer votre signature en orientation logiquement verticale.
            SG = reglages.LireReglageBanque(index_banque, "SG") + Form1.DECX
            SH = reglages.LireReglageBanque(index_banque, "SH") + Form1.DECY + Form1.DECY_Laser
            monImage = CType(Form1.PictureBox1.Image, Bitmap)
            Form1.PictureBox2.Image = monImage.GetThumbnailImage(monImage.Width, monImage.Height, Nothing, Nothing)

            NewHeight = 70
            NewWidth = NewHeight * (Form1.PictureBox1.Image.Width / Form1.PictureBox1.Image.Height)
            EchelleSignature = GetSetting("AppCan", "gen", "siech", "1")
            NewHeight = NewHeight * EchelleSignature
            NewWidth = NewWidth * EchelleSignature

            '1 inch = 2,54 cm
            Dim destPoints() As Point

            Dim point1, point2, point3 As Point
            ' The three points are where the image's top-left, top-right and bottom-left corners
            ' land. Its top edge runs NewWidth downward from point1 and its left edge NewHeight
            ' leftward, which turns the signature a quarter turn clockwise. Point holds integers,
            ' so the Single coordinates are rounded.
            point1 = New Point((HCH - SH) / 2.54 * 10 - Me.marge_physique_gauche, SG / 2.54 * 10 - Me.marge_physique_haute)
            point2 = New Point((HCH - SH) / 2.54 * 10 - Me.marge_physique_gauche, SG / 2.54 * 10 - Me.marge_physique_haute + NewWidth)
            point3 = New Point((HCH - SH) / 2.54 * 10 - Me.marge_physique_gauche - NewHeight, SG / 2.54 * 10 - Me.marge_physique_haute)
            destPoints = New Point() {point1, point2, point3}
            e.Graphics.DrawImage(monImage, destPoints)
            ' Form1's signature image is replaced by the full-size copy made above, so later pages
            ' draw from that copy.
            Form1.PictureBox1.Image = Form1.PictureBox2.Image
        End If
        e.HasMorePages = False


    End Sub
    ''' <summary>
    ''' Runs on every change of this button, checked or unchecked, without testing Checked; it saves
    ''' horizontal mode and mirrors it to Form1.
    ''' </summary>
    Private Sub RadioButtonHoriz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonHoriz.CheckedChanged

        PictureBoxHoriz.Visible = True
        PictureBoxVert.Visible = False
        SaveSetting("AppCan", "gen", "impv", "0")
        Form1.IMPRESSIONVERTICALE = 0
        Form1.RadioButtonHoriz.Checked = True
        Form1.RadioButtonVert.Checked = False
    End Sub


    ''' <summary>
    ''' Only the checked state is handled. Vertical printing cannot be combined with lettre-chèque
    ''' mode, so when that mode is on the user either turns it off, which clears its offsets, or the
    ''' choice is undone on both forms.
    ''' </summary>
    Private Sub RadioButtonVert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonVert.CheckedChanged
        Dim Message As String
        If RadioButtonVert.Checked = True Then
            If LOADIMPRESSIONMASSE = False Then ' void la condition pour ne pas reposer la question systematique au chargement de la classe
                ' on verifie qu'on est pas en impression lettre-cheque
                If GetSetting("AppCan", "gen", "LetCheq", "0") = "1" Then
                    Message = "L'impression verticale ne peut pas s'appliquer pour les lettres-chèques. Voulez-vous annuler l'option lettre-chèque ?"
                    If MessageBox.Show(Message, "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        SaveSetting("AppCan", "gen", "LetCheq", "0")
                        Form1.DECX_LETTRE_CHEQUE = 0
                        Form1.DECY_LETTRE_CHEQUE = 0
                    Else
                        ' Unchecking here raises this handler again with Checked False, and that
                        ' call does nothing.
                        RadioButtonVert.Checked = False
                        RadioButtonHoriz.Checked = True
                        Form1.RadioButtonVert.Checked = False
                        Form1.RadioButtonHoriz.Checked = True
                        Exit Sub
                    End If
                End If
            End If
            PictureBoxHoriz.Visible = False
            PictureBoxVert.Visible = True
            SaveSetting("AppCan", "gen", "impv", "1")
            Form1.IMPRESSIONVERTICALE = 1
            Form1.RadioButtonHoriz.Checked = False
            Form1.RadioButtonVert.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Opens the settings dialog on its first tab; bank positions saved there are read by the
    ''' PrintPage handlers on the next print.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        reglages.TabControl1.SelectTab(0)
        reglages.ShowDialog()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        System.Windows.Forms.Help.ShowHelp(Me, "aide-Chèque-Express.chm", HelpNavigator.Topic, "html/Impression_de_chèques_masse.htm")

    End Sub
    ''' <summary>
    ''' Delete removes the selected memo from the list and the registry after confirmation. It acts
    ''' only when the whole item text is selected or nothing is selected, so Delete while editing
    ''' part of the text behaves as usual.
    ''' </summary>
    Private Sub ComboLieu_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ComboLieu.KeyDown
        Dim ItemValue As String
        Dim Reponse As DialogResult
        If e.KeyCode = Keys.Delete Then
            ItemValue = CStr(ComboLieu.SelectedItem)
            ' Comparing with Nothing treats Nothing as an empty string, so an empty selection also
            ' stops here.
            If (ItemValue <> Nothing) Then
                If (ItemValue = ComboLieu.SelectedText) Or ComboLieu.SelectionLength = 0 Then
                    Reponse = MessageBox.Show("Voulez-vous supprimer de la liste l'élément : " & ItemValue, Form1.NOMPROGRAMME, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If Reponse = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                    Form1.supprimer_reg(ItemValue, "AppCan", "nli", "")
                    ComboLieu.Items.Remove(ItemValue)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' When focus leaves ComboLieu holding a new non-blank value, that value goes into slot 1 and
    ''' slots 1 to 29 move down to 2 to 30, so the old slot 30 is lost. The match ignores case and
    ''' outer spaces, and slot 0 is not checked.
    ''' </summary>
    Private Sub ComboLieu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboLieu.LostFocus
        Dim EXISTE As Boolean
        Dim I As Integer
        Dim gen(30) As String
        Dim VerifEntree As String
        VerifEntree = ComboLieu.Text
        EXISTE = False
        If Trim(VerifEntree) = "" Then
            EXISTE = True
        End If

        For I = 1 To 30
            gen(I) = GetSetting("AppCan", "nli", Str(I), "")
        Next

        For I = 1 To 30
            If Trim(UCase(VerifEntree)) = Trim(UCase(gen(I))) Then
                EXISTE = True
                Exit For
            End If
        Next
        If EXISTE = False Then
            ' Running from the end copies each slot before it is overwritten: slot 30 takes the
            ' old 29, then 29 takes the old 28, down to slot 2 taking the old 1.
            For I = 30 To 2 Step -1
                gen(I) = gen(I - 1)
                SaveSetting("AppCan", "nli", Str(I), gen(I))
            Next
            ' Str(1) is " 1" with a leading space, so this key matches the keys written above.
            SaveSetting("AppCan", "nli", " 1", VerifEntree)
        End If
    End Sub
    Private Sub ComboLieu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboLieu.SelectedIndexChanged

    End Sub

End Class
