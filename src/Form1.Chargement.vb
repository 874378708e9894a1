' Initialises the main form on load in a fixed order: it prepares per-user data folders, runs the
' licence and trial-count check, then restores the user's saved choices from the registry (through
' GetSetting) into combo boxes, check boxes, picture boxes and shared module-level values. The
' licence check reads records 4 and 6 of DriverN.dat in the roaming AppData System folder and
' bumps the registry launch counter TFT. It then writes a bumped counter back to record 6 and
' compares the two counters. The outcome lands in STATUTLICENCE, ComboBanque.Tag and the window
' title. The history database step copies a template into local AppData when absent and builds
' CNXSTRING from its path.
Imports System.Math
Imports System.ComponentModel
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Raised for the whole load and lowered only on the last line, after every control below
        ' has been filled from the saved settings.
        AVANT_FORM_LOAD = True

        Dim scrX As Long
        Dim scrY As Long

        scrX = Screen.PrimaryScreen.Bounds.Width
        scrY = Screen.PrimaryScreen.Bounds.Height

        ' Only an exact 800x600 primary screen triggers this; the form then takes the full screen
        ' height and is pinned to the top edge.
        If scrX = 800 And scrY = 600 Then
            Me.Height = Screen.PrimaryScreen.Bounds.Height
            Me.Location = New Point(36, 0)
        End If

        Dim FileNumberN1 As Short
        Dim SousRép1 As String
        Dim SystemPath As String

        Dim NumSerial As String
        Dim CompteREF As String

        SystemPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        ' si le dossier LOTSDECHEQUES n'existe pas 28 aout 2014
        If Not My.Computer.FileSystem.DirectoryExists(SystemPath & "\Cheque-Express-Canada\LotsDeCheques") Then

            ' The cheque-batch folder is seeded from the copy beside the executable only when the
            ' per-user folder is missing; the False argument means no existing file is ever
            ' overwritten.
            Dim SourceFileLoc = My.Application.Info.DirectoryPath & "\LotsDeCheques"
            Dim DestFileLoc = SystemPath & "\Cheque-Express-Canada\LotsDeCheques"
            'Copy File
            My.Computer.FileSystem.CopyDirectory(SourceFileLoc, DestFileLoc, False) ' EMPLACEMENT DU PROGRAMME

        End If
        ' jusqu'ici; 

        Dim PathName As String
        PathName = AR

        Dim CompteRenduF As String

        Dim CompteurFic As String

        Dim CompteurRef As String
        Dim CompteurVar As Double

        NumSerial = ""
        CompteREF = ""

        ' Default status while the trial is still running; the checks below raise it to 3 for a
        ' full licence or set it to 2 when the trial has expired.
        STATUTLICENCE = 1

        FileNumberN1 = FreeFile()

        SystemPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        If Not My.Computer.FileSystem.DirectoryExists(SystemPath & "\System") Then
            Dim dil As New System.IO.DirectoryInfo(SystemPath)
            dil.CreateSubdirectory("System")
        End If

        CompteRenduF = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\System"

        SousRép1 = CompteRenduF & "\DriverN.dat"

        ' Random-access file with 15-byte records. Record 4 holds the serial and record 6 holds
        ' the file-side launch counter. On a new or empty file the EOF test skips both reads, so
        ' NumSerial and CompteREF stay "" and Val gives 0.
        FileOpen(FileNumberN1, SousRép1, OpenMode.Random, , , 15)

        If Not EOF(FileNumberN1) Then
            FileGet(FileNumberN1, NumSerial, 4)
            FileGet(FileNumberN1, CompteREF, 6)
        End If

        FileClose(FileNumberN1)

        '------------------

        CompteurFic = GetSetting("ListVCan", "Process", "FLC", "0")
        ' TFT is raised by 138 on every launch, and the new value is saved before any licence
        ' decision. For example, 0 becomes 138 on the first launch and 414 on the third.
        CompteurRef = GetSetting("ListVCan", "Process", "TFT", "0")
        Dim CompteurTempsInc As Short = 138
        CompteurVar = Val(CompteurRef) + CompteurTempsInc
        SaveSetting("ListVCan", "Process", "TFT", CompteurVar)

        Q2 = 27

        FileNumberN1 = FreeFile()
        FileOpen(FileNumberN1, SousRép1, OpenMode.Random, , , 15)
        ' The file-side counter grows by 27 per launch and is written back to record 6. The later
        ' check expects COMPTEURFIC_NUM/27 to equal CompteurVar/138, so both counters must move
        ' together on each load.
        COMPTEURFIC_NUM = Val(CompteREF) + Q2
        FilePut(1, CStr(COMPTEURFIC_NUM), 6)

        FileClose(FileNumberN1)

        Dim compareNumeric As Double
        ' The expected serial is derived from the FLC registry value through its cosine and sine,
        ' each scaled and truncated, plus a fixed offset; the full version is recognised only when
        ' record 4 parses to exactly this number.
        compareNumeric = Abs(Int(Cos(Val(CompteurFic)) * 1000000)) + Abs(Int(Sin(Val(CompteurFic)) * 1000000)) + 28401586

        If Val(NumSerial) = compareNumeric Then

            ' The full-licence outcome is published in three places: the combo tag, the window
            ' title and the disabled unlock menu item.
            ComboBanque.Tag = 1
            Me.Text = "Chèque Express Canada - Version Complète"
            DévérToolStripMenuItem.Enabled = False

            STATUTLICENCE = 3

            'unlock section
        Else
            ' lock section
            ' disable complete

            Dim MaPremièreCommandeSqL As String
            Dim RstPremièreCommandeSqL As String
            Dim LeNomDuProduit As String

            ' FLC is 0 (or absent) only before the first initialisation below, so this block runs
            ' once per user profile and stores a machine-derived identifier in FLC.
            If Val(CompteurFic) = 0 Then

                Dim NumeroLicence As Double

                Dim resultString As String
                resultString = GetBaseBoardSerialNumber()
                resultString = Trim(resultString)
                resultString = Replace(resultString, " ", "")
                resultString = Replace(resultString, "_", "")
                ' The baseboard serial is used when, after trimming and removing spaces and
                ' underscores, it still has at least five characters; FDD records which source was
                ' used with the prefix Bi:, Di: or A.
                If resultString IsNot Nothing AndAlso resultString.Length > 4 Then
                    SaveSetting("ListVCan", "Process", "FDD", "Bi:" & resultString)
                    Dim resultStringID As String
                    resultStringID = transform(resultString)
                    NumeroLicence = Val(resultStringID)

                Else
                    resultString = GetDriveSerialNumber()
                    resultString = Trim(resultString)
                    resultString = Replace(resultString, " ", "")
                    resultString = Replace(resultString, "_", "")
                    If resultString IsNot Nothing AndAlso resultString.Length > 4 Then
                        SaveSetting("ListVCan", "Process", "FDD", "Di:" & resultString)
                        Dim resultStringID As String
                        resultStringID = transformDD(resultString)
                        NumeroLicence = Val(resultStringID)

                    Else
                        SaveSetting("ListVCan", "Process", "FDD", "A")
                        Randomize()
                        ' Last fallback when neither hardware serial is usable: a random whole
                        ' number from 10,000,000 to 99,999,999.
                        NumeroLicence = 10000000.0F + Int(Rnd() * 90000000.0F)
                    End If
                End If
                SaveSetting("ListVCan", "Process", "FLC", NumeroLicence) ' FLC:Fichier Licence
                ' These four settings receive random values in fixed ranges at first
                ' initialisation; nothing else in this method reads them back.
                SaveSetting("ListVCan", "Process", "DRR", 1000000.0F + Int(Rnd() * 8999999.0F))
                SaveSetting("ListVCan", "Process", "FRT", 100000000.0F + Int(Rnd() * 899999.0F))
                SaveSetting("ListVCan", "Process", "GER", 20000000.0F + Int(Rnd() * 899999.0F))
                SaveSetting("ListVCan", "Process", "FLL", 10000000.0F + Int(Rnd() * 899999.0F))

                'envoyer l'ID diagnostique qui n'existe pas

                EnvoyerPHP("")

            End If

            ' Remaining trials are 11 minus the launch count CompteurVar/138. On the first launch
            ' TFT is 138, so 10 trials remain and the plural wording is used. On the tenth launch
            ' 1380/138 gives 1, which takes the singular branch.
            If CDbl(CStr(11 - CompteurVar / CompteurTempsInc)) > 1 Then
                Me.Text = "Chèque Express Canada - Version d'évaluation - " & 11 - CompteurVar / CompteurTempsInc & " essais restants"
            Else
                Me.Text = "Chèque Express Canada - Version d'évaluation - " & 11 - CompteurVar / CompteurTempsInc & " essai restant"
            End If

            ComboBanque.Tag = "0"
            ' Cross-check of the two counters. On the third launch, record 6 goes 54 to 81 (81/27
            ' = 3) and TFT goes 276 to 414 (414/138 = 3), so they agree. If one counter is reset
            ' or changed alone, the ratios differ and the trial is marked expired.
            If (COMPTEURFIC_NUM / Q2) <> (CompteurVar / CompteurTempsInc) Then 'dernier chagement:  doit etre compare à COMPTEURFIC_NUM

                Me.Text = "Chèque Express Canada -  période d'essai expirée"
                STATUTLICENCE = 2

            End If

            ' The eleventh launch gives 297/27 = 11, which exceeds 10 and expires the trial. This
            ' title replaces the trials-remaining title set just above.
            If ((COMPTEURFIC_NUM / Q2) > 10) Then ' dernier changement

                Me.Text = "Chèque Express Canada -  période d'essai expirée"
                STATUTLICENCE = 2

            End If

        End If


        ' CHARGEMENT DES OPTIONS AVANT LE FRAME PRINCIPAL
        Dim MaBanque As Short
        ' The stored string is converted implicitly to Short; the default selects the third entry
        ' (index 2), and the stored index must exist in ComboBanque's list.
        MaBanque = GetSetting("AppCan", "nsect", "BQ", "2")
        ComboBanque.SelectedIndex = MaBanque


        FORMAT_DATE = GetSetting("AppCan", "gen", "formatDate", "AAAA MM JJ")

        NB_ESPACEMENT_DATE = Val(GetSetting("AppCan", "gen", "nbespDate", "0"))

        ' LECTURE DE LA DATE D'APP
        TextDate.Text = FormaterDate(FORMAT_DATE)
        TBDate.Text = FormaterDate(FORMAT_DATE)

        ' CHARGEMENT DE LA LISTE DES NOMS D'ORDRES
        Dim NomOrdre(100) As String
        Dim IndO As Integer

        ' Setting keys are built with Str$, which puts a leading space before positive numbers ("
        ' 1", " 2"...), so whatever writes these settings must use the same key form. Empty slots
        ' are skipped, so gaps never produce blank items.
        For IndO = 1 To 100
            NomOrdre(IndO) = GetSetting("AppCan", "nor", Str$(IndO), "")
            If (NomOrdre(IndO) <> "") Then

                ComboOrdre.Items.Add(NomOrdre(IndO))

            End If
        Next

        ' The last used text is restored even when it is not among the listed items.
        ComboOrdre.Text = GetSetting("AppCan", "nor", "Last", "")


        ' CHARGEMENT DE LA LISTE DES NOMS DE LIGNES MEMO DES CHEQUES
        Dim LigneMemo(30) As String
        Dim IndLMC As Integer

        For IndLMC = 1 To 30
            LigneMemo(IndLMC) = GetSetting("AppCan", "nli", Str$(IndLMC), "")
            If (LigneMemo(IndLMC) <> "") Then

                ComboMemo.Items.Add(LigneMemo(IndLMC))

            End If
        Next

        ComboMemo.Text = GetSetting("AppCan", "nli", "Last", "")


        'CHARGEMENT DES IMAGES
        Dim MaPicture As String

        MaPicture = GetSetting("AppCan", "ima", "ima", "")

        If (MaPicture <> "") Then
            ' The same image file is loaded into both picture boxes. Any load failure is swallowed
            ' and leaves both boxes as they were. Bitmap.FromFile keeps the file open while the
            ' image is in use.
            Try
                PictureBox1.Image = Bitmap.FromFile(MaPicture)
                PictureBox4.Image = Bitmap.FromFile(MaPicture)


            Catch ex As Exception

            End Try

        End If

        If GetSetting("AppCan", "ima", "impima", "") = "1" Then

            CheckBox1.Checked = True

        End If


        'CHARGEMENT DES SYMBOLES MONETAIRES
        SYMBOLEMONNAIE = GetSetting("AppCan", "gen", "sm", "$")
        LabelDevise.Text = SYMBOLEMONNAIE

        'CHARGEMENT DU CARACTERE DE LIMITATION DES MONTANTS
        CARLIMITATION = GetSetting("AppCan", "gen", "cl", "-")

        'CHARGEMENT DES NOMS DES MONNAIES
        MONNAIESING = GetSetting("AppCan", "gen", "mos", "dollar")
        MONNAIEPLUR = GetSetting("AppCan", "gen", "mop", "dollars")

        'CHARGEMENT DES DECALAGES DES LIGNES MONTANT EN ($,$$)
        DECX = Val(GetSetting("AppCan", "gen", "decx", "0"))
        DECY = Val(GetSetting("AppCan", "gen", "decy", "0"))

        ' The letter-cheque offsets apply only when the LetCheq flag is exactly "1"; otherwise
        ' both are forced to zero so stale values cannot carry over.
        If GetSetting("AppCan", "gen", "LetCheq", "0") = "1" Then

            DECX_LETTRE_CHEQUE = Val(GetSetting("AppCan", "gen", "LetCheq-H", "0"))
            DECY_LETTRE_CHEQUE = Val(GetSetting("AppCan", "gen", "LetCheq-V", "0"))

        Else
            DECX_LETTRE_CHEQUE = 0
            DECY_LETTRE_CHEQUE = 0

        End If


        IMPRESSIONVERTICALE = GetSetting("AppCan", "gen", "impv", "1")

        ' Vertical printing is the default ("1"); exactly one of the two orientation previews is
        ' shown, and the matching radio button is checked.
        If IMPRESSIONVERTICALE = "1" Then

            PictureBoxVert.Visible = True
            PictureBoxHoriz.Visible = False
            RadioButtonVert.Checked = True

        Else

            PictureBoxVert.Visible = False
            PictureBoxHoriz.Visible = True
            RadioButtonHoriz.Checked = True

        End If


        ' INITIALISATION DES OPTIONS SUR LES LIGNES "DATE ........." ET "CHEQUE SIGNE PAR ................."
        Dim dosc(30) As String

        For i1 = 1 To 30

            ' Keys combine the prefix with the Str$ form, for example "nc 1", following the same
            ' convention as the other lists.
            dosc(i1) = GetSetting("AppCan", "dosc", "nc" & (Str$(i1)), "")

            If (dosc(i1) <> "") Then

                CBNumCompte.Items.Add(dosc(i1))

            End If

        Next i1


        CBNumCompte.Text = GetSetting("AppCan", "dosc", "ncLast", "")

        Dim doscn(30) As String

        For i2 = 1 To 30

            doscn(i2) = GetSetting("AppCan", "dosc", "nomc" & (Str$(i2)), "")

            If (doscn(i2) <> "") Then

                CBNomTitulaire.Items.Add(doscn(i2))

            End If

        Next i2


        CBNomTitulaire.Text = GetSetting("AppCan", "dosc", "nomcLast", "")

        LBNomTitulaire.Text = GetSetting("AppCan", "dosc", "lbnomc", "Titulaire :")
        LBNumCompte.Text = GetSetting("AppCan", "dosc", "lbnc", "Numéro de compte :")
        LBDate.Text = GetSetting("AppCan", "dosc", "lbdat", "Date :")
        LBCommentaire1.Text = GetSetting("AppCan", "dosc", "lbc1", "Commentaire 1 :")
        LBCommentaire2.Text = GetSetting("AppCan", "dosc", "lbc2", "Commentaire 2 :")

        ' These flags only ever check boxes and never uncheck them. Account number, holder name
        ' and date default to checked ("1"), while the two comment lines and the signature line
        ' default to unchecked.
        If GetSetting("AppCan", "dosc", "cbnumc", "1") = "1" Then

            CheckBox2.Checked = True

        End If

        If GetSetting("AppCan", "dosc", "cbnomc", "1") = "1" Then

            CheckBox3.Checked = True

        End If

        If GetSetting("AppCan", "dosc", "cbdat", "1") = "1" Then

            CheckBox4.Checked = True

        End If

        If GetSetting("AppCan", "dosc", "cbc1", "0") = "1" Then

            CheckBox5.Checked = True

        End If


        If GetSetting("AppCan", "dosc", "cbc2", "0") = "1" Then

            CheckBox6.Checked = True

        End If


        If GetSetting("AppCan", "dosc", "cbsing", "0") = "1" Then

            CheckBox7.Checked = True

        End If

        ' CHARGEMENT DES FORMAT D'ENVELOPPE
        Dim MonFor As Short

        ' The saved envelope format index is applied to ComboBox3; the default is the first entry.
        MonFor = GetSetting("AppCan", "PersoEnv", "for", "0")

        ComboBox3.SelectedIndex = MonFor

        Dim EntExp1(30) As String
        Dim EntExp2(30) As String
        Dim EntExp3(30) As String
        Dim EntExp4(30) As String

        Dim DestExp1(100) As String
        Dim DestExp2(100) As String
        Dim DestExp3(100) As String
        Dim DestExp4(100) As String
        Dim DestExp5(100) As String

        Dim IndEnv As Integer

        For IndEnv = 1 To 30
            EntExp1(IndEnv) = GetSetting("AppCan", "PersoEnv", "exp1" & (Str$(IndEnv)), "")
            If (EntExp1(IndEnv) <> "") Then

                ComboBox1.Items.Add(EntExp1(IndEnv))

            End If

            EntExp2(IndEnv) = GetSetting("AppCan", "PersoEnv", "exp2" & (Str$(IndEnv)), "")
            If (EntExp2(IndEnv) <> "") Then

                ComboBox2.Items.Add(EntExp2(IndEnv))

            End If

            EntExp3(IndEnv) = GetSetting("AppCan", "PersoEnv", "exp3" & (Str$(IndEnv)), "")
            If (EntExp3(IndEnv) <> "") Then

                ComboBox2a.Items.Add(EntExp3(IndEnv))

            End If

            EntExp4(IndEnv) = GetSetting("AppCan", "PersoEnv", "exp4" & (Str$(IndEnv)), "")
            If (EntExp4(IndEnv) <> "") Then

                ComboBox2b.Items.Add(EntExp4(IndEnv))

            End If


        Next IndEnv


        For IndEnv = 1 To 100

            DestExp1(IndEnv) = GetSetting("AppCan", "PersoEnv", "dest1" & (Str$(IndEnv)), "")
            If (DestExp1(IndEnv) <> "") Then

                ComboDest1.Items.Add(DestExp1(IndEnv))

            End If

            DestExp2(IndEnv) = GetSetting("AppCan", "PersoEnv", "dest2" & (Str$(IndEnv)), "")
            If (DestExp2(IndEnv) <> "") Then

                ComboDest2.Items.Add(DestExp2(IndEnv))

            End If

            DestExp3(IndEnv) = GetSetting("AppCan", "PersoEnv", "dest3" & (Str$(IndEnv)), "")
            If (DestExp3(IndEnv) <> "") Then

                ComboDest3.Items.Add(DestExp3(IndEnv))

            End If

            DestExp4(IndEnv) = GetSetting("AppCan", "PersoEnv", "dest4" & (Str$(IndEnv)), "")
            If (DestExp4(IndEnv) <> "") Then

                ComboDest4.Items.Add(DestExp4(IndEnv))

            End If

            DestExp5(IndEnv) = GetSetting("AppCan", "PersoEnv", "dest5" & (Str$(IndEnv)), "")
            If (DestExp5(IndEnv) <> "") Then

                ComboDest5.Items.Add(DestExp5(IndEnv))

            End If

        Next IndEnv

        ComboBox1.Text = GetSetting("AppCan", "PersoEnv", "e1Last", "")
        ComboBox2.Text = GetSetting("AppCan", "PersoEnv", "e2Last", "")
        ComboBox2a.Text = GetSetting("AppCan", "PersoEnv", "e3Last", "")
        ComboBox2b.Text = GetSetting("AppCan", "PersoEnv", "e4Last", "")

        ComboDest1.Text = GetSetting("AppCan", "PersoEnv", "d1Last", "")
        ComboDest2.Text = GetSetting("AppCan", "PersoEnv", "d2Last", "")
        ComboDest3.Text = GetSetting("AppCan", "PersoEnv", "d3Last", "")
        ComboDest4.Text = GetSetting("AppCan", "PersoEnv", "d4Last", "")
        ComboDest5.Text = GetSetting("AppCan", "PersoEnv", "d5Last", "")

        ' Vertical envelope printing is the default when nothing has been saved.
        IMPRESSION_ENVELOPPE_VERTICALE = GetSetting("AppCan", "genenv", "impEnvVERT", "1")

        ' CHARGEMENT DU LOGO
        Dim cheminLogoEnveloppe As String
        cheminLogoEnveloppe = GetSetting("AppCan", "PersoEnv", "piclogo", "")

        If cheminLogoEnveloppe <> "" Then

            Try
                ' An unreadable or missing logo path is ignored silently, leaving the envelope
                ' logo box unchanged.
                PictureBox5.Image = Bitmap.FromFile(cheminLogoEnveloppe)

            Catch ex As Exception

            End Try

        End If

        If GetSetting("AppCan", "PersoEnv", "cblog", "1") = "1" Then

            CheckBox8.Checked = True

        End If
        ' FIN DE CHARGEMENT DES FORMAT D'ENVELOPPE 

        ' CHARGEMENT DES PARAMETRES D'IMPRESSION PERSONNALISEE
        TextBox6.Text = GetSetting("AppCan", "pers", "c1", "")
        TextBox7.Text = GetSetting("AppCan", "pers", "c2", "")
        TextBox8.Text = GetSetting("AppCan", "pers", "c3", "")
        TextBox9.Text = GetSetting("AppCan", "pers", "c4", "")
        TextBox10.Text = GetSetting("AppCan", "pers", "c5", "")
        TextBox11.Text = GetSetting("AppCan", "pers", "c6", "")
        TextBox12.Text = GetSetting("AppCan", "pers", "c7", "")
        TextBox13.Text = GetSetting("AppCan", "pers", "c8", "")
        TextBox14.Text = GetSetting("AppCan", "pers", "c9", "")
        TextBox15.Text = GetSetting("AppCan", "pers", "c10", "")

        ' Both custom-print logo check boxes default to checked.
        If GetSetting("AppCan", "pers", "log2", "1") = "1" Then

            CheckBox27.Checked = True

        End If

        If GetSetting("AppCan", "pers", "log1", "1") = "1" Then

            CheckBox26.Checked = True

        End If

        Dim cheminLogo1 As String
        Dim cheminLogo2 As String

        cheminLogo1 = GetSetting("AppCan", "pers", "piclogo1", "")

        If cheminLogo1 <> "" Then
            Try
                PictureBox6.Image = Bitmap.FromFile(cheminLogo1)

            Catch ex As Exception

            End Try

        End If

        cheminLogo2 = GetSetting("AppCan", "pers", "piclogo2", "")

        If cheminLogo2 <> "" Then
            Try
                PictureBox7.Image = Bitmap.FromFile(cheminLogo2)

            Catch ex As Exception

            End Try

        End If

        'CHARGEMENT DE LA DIMENSION DU CADRE DES PARAMETRES D'IMPRESSION PERSONNALISEE
        NumericUpDown1.Value = GetSetting("AppCan", "pers", "haut", "100")
        NumericUpDown2.Value = GetSetting("AppCan", "pers", "lar", "150")

        ' CHARGEMENT DES IMPRIMANTES 21 novembre

        Dim ImpOK As Boolean

        IMPRIMANTE = GetSetting("AppCan", "nsect", "IM", "")
        ImpOK = False
        ' A saved printer is kept only if its name matches one of the installed printers exactly.
        If IMPRIMANTE <> "" Then

            For Each MonImp As String In PrinterSettings.InstalledPrinters


                If MonImp = IMPRIMANTE Then

                    ImpOK = True

                End If
            Next

        End If

        ' With no saved printer, or one that is no longer installed, the system default printer's
        ' name is taken from a fresh PrintDocument.
        If IMPRIMANTE = "" Or ImpOK = False Then
            Dim printDoc As New Printing.PrintDocument

            IMPRIMANTE = printDoc.PrinterSettings.PrinterName
        End If


        ' chargement du reglage des parametre de qualite d'impression

        QUALITE_IMPRESSION = Val(GetSetting("AppCan", "nsect", "QI", "-4"))
        ' jusqu'ici

        ' lecture de la font à utiliser
        Dim policeEnregistree As String
        Dim convertisseur As TypeConverter

        policeEnregistree = GetSetting("AppCan", "font", "nom", "")
        If policeEnregistree <> "" Then
            ' The font is stored as an invariant string from the Font type converter. Arial 11 is
            ' used when the setting is empty, when the converter cannot take a string, or when
            ' conversion throws.
            convertisseur = TypeDescriptor.GetConverter(GetType(Font))
            Try
                If convertisseur.CanConvertFrom(policeEnregistree.GetType) Then
                    FONTCHOISIE = convertisseur.ConvertFromInvariantString(policeEnregistree)
                Else
                    FONTCHOISIE = New Font("arial", 11)

                End If
            Catch anExc As Exception
                FONTCHOISIE = New Font("arial", 11)

            End Try

        Else
            FONTCHOISIE = New Font("arial", 11)
        End If
        ' jusqu'ici

        ' Lecture du parametre laser centrale étendu
        If GetSetting("AppCan", "gen", "laser_centraB", "0") = "1" Then
            LASERCENTRAL = True
        Else
            LASERCENTRAL = False
        End If

        If GetSetting("AppCan", "gen", "laser_centra_envB", "0") = "1" Then
            LASERCENTRAL_ENVELOPPES = True
        Else
            LASERCENTRAL_ENVELOPPES = False
        End If

        '--------------------------
        ' Lecture du parametre laser centrale étendu pour les impressions personnalisées
        If GetSetting("AppCan", "gen", "laser_centra_persB", "0") = "1" Then
            LASERCENTRAL_IMPR_PERSOS = True
        Else
            LASERCENTRAL_IMPR_PERSOS = False
        End If
        '--------------------------

        '--------------------------------------------------
        'REPERTOIRE DONNEES HISTORIQUE
        Dim HistoriquePath As String
        Dim SystemPathhist As String

        SystemPathhist = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        ' Builds the per-user Data folder when missing; CreateSubdirectory also creates the
        ' intermediate folder.
        If Not My.Computer.FileSystem.DirectoryExists(SystemPathhist & "\Cheque-Express-Canada\Data") Then

            Dim dilhist As New System.IO.DirectoryInfo(SystemPathhist)

            dilhist.CreateSubdirectory("Cheque-Express-Canada\Data")
        End If

        ' The empty history database template is copied only when no per-user copy exists, so
        ' existing history is never replaced.
        If Not My.Computer.FileSystem.FileExists(SystemPathhist & "\Cheque-Express-Canada\Data\historique.mdb") Then

            Dim SourceFile = My.Application.Info.DirectoryPath & "\historique.mdb"
            Dim DestFile = SystemPathhist & "\Cheque-Express-Canada\Data\historique.mdb"

            My.Computer.FileSystem.CopyFile(SourceFile, DestFile, False)

        End If

        HistoriquePath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
        HistoriquePath = HistoriquePath & "\Cheque-Express-Canada\Data"
        ' Jet OLEDB 4.0 connection string to the per-user history database, kept in the shared
        ' CNXSTRING.
        CNXSTRING = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + HistoriquePath + "\historique.mdb"

        ' Each companion picture box is given the size of its main box once the images above have
        ' been loaded.
        PictureBox2.Size = PictureBox1.Size
        PictureBox4b.Size = PictureBox4.Size
        PictureBox5b.Size = PictureBox5.Size

        AVANT_FORM_LOAD = False

    End Sub

End Class
