' Prints addresses on envelopes, either upright (landscape) or turned on a tall sheet (portrait),
' and prints a free-form custom page; it also handles the envelope and custom-page controls of the
' main form. Positions come from registry settings in millimetres, plus the shared offsets DECX
' and DECY and a per-job DECX_Laser or DECY_Laser. Each PrintPage handler converts them to
' hundredths of an inch and subtracts the printer's hard margins, which it reads through
' GetDeviceCaps. The preview and print routines first pass the licence checks, then size a custom
' PaperSize, set the printer, copies and resolution, and either show PrintPreviewDialog1 or call
' Print, which raises the matching PrintPage handler. ComboBox3 sets LARGEUR_ENVELOPPE and
' HAUTEUR_ENVELOPPE, which both the paper sizing and the layouts read.
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'On utilise le GDI32 de windows, fonction GetDeviceCaps


    Private Sub PrintEnveloppePortrait_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintEnveloppePortrait.PrintPage
        ' When teststop() returns True the handler leaves before drawing anything, and
        ' HasMorePages keeps its default of False, so no further page is requested.
        If teststop() Then Exit Sub

        ' On the tall sheet the envelope's height runs across the page, so centring works on that
        ' axis. DECY_Laser is negative and is later subtracted from HAUTEUR_ENVELOPPE: DL (110 mm)
        ' gives -(210 - 110) / 2 = -50, which moves every item 50 mm further right.
        If Not LASERCENTRAL_ENVELOPPES Then
            DECX_Laser = 0
            DECY_Laser = 0
        Else
            DECX_Laser = 0
            DECY_Laser = (-(210 - HAUTEUR_ENVELOPPE)) / 2
        End If

        ' The device context is needed only for GetDeviceCaps. It is released before any drawing,
        ' because the Graphics object can't draw while its HDC is held out.
        Dim hdc As IntPtr = e.Graphics.GetHdc()
        dpiX = GetDeviceCaps(hdc, LOGPIXELSX)
        dpiY = GetDeviceCaps(hdc, LOGPIXELSY)
        ' PHYSICALOFFSETX and PHYSICALOFFSETY are in device pixels. Dividing by the DPI and
        ' multiplying by 100 gives hundredths of an inch, the unit every DrawString below uses:
        ' 100 pixels at 600 dpi is 16.7. Subtracting this later measures positions from the
        ' paper's edge rather than from the printable area's corner.
        marge_physique_gauche = GetDeviceCaps(hdc, PHYSICALOFFSETX) / dpiX * 100
        marge_physique_haute = GetDeviceCaps(hdc, PHYSICALOFFSETY) / dpiY * 100
        e.Graphics.ReleaseHdc(hdc)


        Dim formatVertical As New System.Drawing.StringFormat()
        Dim px, py, esp, tx, ty, tt, tb, tl, ty1, tx1, larg_e As Single

        ' DirectionVertical turns each string 90 degrees clockwise, so an address line reads down
        ' the tall sheet.
        formatVertical.FormatFlags = StringFormatFlags.DirectionVertical
        ' larg_e holds the envelope height, which is the sheet width here because the portrait job
        ' sets PaperSize.Width from HAUTEUR_ENVELOPPE. An offset measured across the envelope
        ' therefore becomes a page X counted back from the right edge, as larg_e minus that
        ' offset.
        larg_e = HAUTEUR_ENVELOPPE

        ' Sender block: eg1 is the distance along the envelope and eh1 the offset across it, both
        ' in millimetres. eesp is the step between sender lines.
        tx1 = Val(GetSetting("AppCan", "genenv", "eg1", "28")) + DECX
        ty1 = Val(GetSetting("AppCan", "genenv", "eh1", "10")) + DECY + DECY_Laser
        esp = Val(GetSetting("AppCan", "genenv", "eesp", "10"))

        ' First sender line: the across-offset becomes page X and the along-distance becomes page
        ' Y. DL with eh1 10 and eg1 28 gives X = 110 - 10 = 100 mm and Y = 28 mm.
        tb = larg_e - ty1
        tl = tx1


        If CheckBox9.Checked = True Then
            ' (mm / 2.54) * 10 turns millimetres into hundredths of an inch: 100 mm gives 393.7
            ' and 28 mm gives 110.2.
            e.Graphics.DrawString(ComboBox1.Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((tb / 2.54) * 10) - marge_physique_gauche, ((tl / 2.54) * 10) - marge_physique_haute, formatVertical)
        End If

        If CheckBox10.Checked = True Then
            ' Sender lines keep fixed slots at ty1 + n * eesp, so an unticked line leaves a gap.
            ' tb is reused here for the across-offset, not for the page X it held above.
            tt = tx1
            tb = ty1 + esp
            tx = larg_e - tb
            ty = tt
            e.Graphics.DrawString(ComboBox2.Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((tx / 2.54) * 10) - marge_physique_gauche, ((ty / 2.54) * 10) - marge_physique_haute, formatVertical)
        End If

        If CheckBox10a.Checked = True Then
            tt = tx1
            tb = ty1 + 2 * esp
            tx = larg_e - tb
            ty = tt
            e.Graphics.DrawString(ComboBox2a.Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((tx / 2.54) * 10) - marge_physique_gauche, ((ty / 2.54) * 10) - marge_physique_haute, formatVertical)
        End If

        If CheckBox10b.Checked = True Then
            tt = tx1
            tb = ty1 + 3 * esp
            tx = larg_e - tb
            ty = tt
            e.Graphics.DrawString(ComboBox2b.Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((tx / 2.54) * 10) - marge_physique_gauche, ((ty / 2.54) * 10) - marge_physique_haute, formatVertical)
        End If
        '******
        px = Val(GetSetting("AppCan", "genenv", "dg1", "100")) + DECX
        ' The recipient block uses the same mapping, with its own keys dg1, dh1 and desp and the
        ' same DECY_Laser shift.
        py = Val(GetSetting("AppCan", "genenv", "dh1", "50")) + DECY + DECY_Laser
        esp = Val(GetSetting("AppCan", "genenv", "desp", "9"))

        ' First recipient line: DL with dh1 50 and dg1 100 gives page X = 110 - 50 = 60 mm and
        ' page Y = 100 mm.
        tb = larg_e - py
        tl = px
        ' nbLignesDest counts only the recipient lines already drawn, so recipient lines close up
        ' when some are unchecked. The first line always sits at py itself.
        Dim nbLignesDest As Integer = 0

        If CheckBox11.Checked = True Then
            nbLignesDest = nbLignesDest + 1
            e.Graphics.DrawString(ComboDest1.Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((tb / 2.54) * 10) - marge_physique_gauche, ((tl / 2.54) * 10) - marge_physique_haute, formatVertical)
        End If

        If CheckBox12.Checked = True Then
            tt = px
            ' Only a drawn first line has raised nbLignesDest by now, so ComboDest2 sits at py +
            ' esp, or at py itself when the first line is unticked.
            tb = py + nbLignesDest * esp
            tx = larg_e - tb
            ty = tt
            nbLignesDest = nbLignesDest + 1
            e.Graphics.DrawString(ComboDest2.Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((tx / 2.54) * 10) - marge_physique_gauche, ((ty / 2.54) * 10) - marge_physique_haute, formatVertical)
        End If

        If CheckBox13.Checked = True Then
            tt = px
            ' With desp 9, if only CheckBox11 and CheckBox13 are ticked, ComboDest3 lands at dh1 +
            ' 9, not at dh1 + 18.
            tb = py + nbLignesDest * esp
            tx = larg_e - tb
            ty = tt
            nbLignesDest = nbLignesDest + 1
            e.Graphics.DrawString(ComboDest3.Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((tx / 2.54) * 10) - marge_physique_gauche, ((ty / 2.54) * 10) - marge_physique_haute, formatVertical)
        End If

        If CheckBox14.Checked = True Then
            tt = px
            tb = py + nbLignesDest * esp
            tx = larg_e - tb
            ty = tt
            nbLignesDest = nbLignesDest + 1
            e.Graphics.DrawString(ComboDest4.Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((tx / 2.54) * 10) - marge_physique_gauche, ((ty / 2.54) * 10) - marge_physique_haute, formatVertical)
        End If

        If CheckBox15.Checked = True Then
            tt = px
            tb = py + nbLignesDest * esp
            tx = larg_e - tb
            ty = tt
            ' Nothing follows the fifth line, so the count is not raised here.
            e.Graphics.DrawString(ComboDest5.Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((tx / 2.54) * 10) - marge_physique_gauche, ((ty / 2.54) * 10) - marge_physique_haute, formatVertical)
        End If
        '*******
        ' The logo box starts checked (cblog "1") with no logo loaded, so an empty box is skipped.
        If CheckBox8.Checked AndAlso PictureBox5.Image IsNot Nothing Then
            'LOGO
            Dim px_l, py_l, tx_l, ty_l As Single
            Dim bmp As Bitmap

            ' The logo corner comes from log (along the envelope) and loh (across it) and goes
            ' through the same swap as the text: tx_l is the page X and ty_l the page Y.
            px_l = Val(GetSetting("AppCan", "genenv", "log", "6")) + DECX
            py_l = Val(GetSetting("AppCan", "genenv", "loh", "6")) + DECY + DECY_Laser
            tx_l = larg_e - py_l
            ty_l = px_l

            Dim taille_logo_h, taille_logo_l As Single
            ' Logo height is 60 hundredths of an inch before scaling, and width keeps the image's
            ' aspect ratio: a 400 x 200 image gives a width of 120.
            taille_logo_h = 60
            taille_logo_l = taille_logo_h * (PictureBox5.Image.Width / PictureBox5.Image.Height)
            Dim ech As Single
            ' loech scales both sides alike, which keeps the aspect ratio: a scale of 1.5 turns 60
            ' x 120 into 90 x 180.
            ech = GetSetting("AppCan", "genenv", "loech", "1")
            taille_logo_h = taille_logo_h * ech
            taille_logo_l = taille_logo_l * ech

            bmp = PictureBox5.Image
            ' PictureBox5b receives a full-size image made by GetThumbnailImage. After drawing,
            ' PictureBox5 is switched to that same image, so both boxes then hold the same new
            ' object.
            PictureBox5b.Image = bmp.GetThumbnailImage(PictureBox5.Image.Width, PictureBox5.Image.Height, Nothing, New IntPtr)
            Dim pts() As Point

            ' The three points mark where the image's upper-left, upper-right and lower-left
            ' corners land. The top edge runs down the page by taille_logo_l and the left edge
            ' runs left by taille_logo_h, which turns the logo 90 degrees clockwise like the
            ' vertical text. Point takes whole numbers, so each corner is rounded to a hundredth
            ' of an inch.
            Dim upperLeftPoint As New Point(((tx_l / 2.54) * 10) - marge_physique_gauche, ((ty_l / 2.54) * 10) - marge_physique_haute)
            Dim upperRightPoint As New Point(((tx_l / 2.54) * 10) - marge_physique_gauche, ((ty_l / 2.54) * 10) - marge_physique_haute + taille_logo_l)
            Dim lowerLeftPoint As New Point(((tx_l / 2.54) * 10) - marge_physique_gauche - taille_logo_h, ((ty_l / 2.54) * 10) - marge_physique_haute)
            pts = New Point() {upperLeftPoint, upperRightPoint, lowerLeftPoint}
            e.Graphics.DrawImage(bmp, pts)

            PictureBox5.Image = PictureBox5b.Image

        End If
        ' Each job is a single page; repeats come from the Copies value set before printing.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Landscape envelope: the settings, lines and logo of the portrait page, drawn upright.
    ''' LASERCENTRAL_ENVELOPPES centres it across 210 mm, as LASERCENTRAL does the landscape cheque.
    ''' </summary>
    Private Sub PrintEnveloppePaysage_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintEnveloppePaysage.PrintPage
        If teststop() Then Exit Sub

        If Not LASERCENTRAL_ENVELOPPES Then
            DECX_Laser = 0
        Else
            ' Here the envelope's width runs across the 210 mm, so the shift is (210 - width) / 2.
            ' It is negative for both formats: DL gives -5 mm and C5 gives -9.5 mm, which moves
            ' every item left.
            DECX_Laser = (210 - LARGEUR_ENVELOPPE) / 2
        End If
        ' The upright layout has no vertical shift. DECY_Laser is reset because it is a shared
        ' field that the portrait job may have left non-zero.
        DECY_Laser = 0

        Dim hdc As IntPtr = e.Graphics.GetHdc()
        dpiX = GetDeviceCaps(hdc, LOGPIXELSX)
        dpiY = GetDeviceCaps(hdc, LOGPIXELSY)
        marge_physique_gauche = GetDeviceCaps(hdc, PHYSICALOFFSETX) / dpiX * 100
        marge_physique_haute = GetDeviceCaps(hdc, PHYSICALOFFSETY) / dpiY * 100
        e.Graphics.ReleaseHdc(hdc)

        Dim px, py, esp As Single
        Dim i, nbLignesDest As Integer
        ' Sender lines keep fixed slots at eh1 + n * eesp.
        px = Val(GetSetting("AppCan", "genenv", "eg1", "28")) + DECX + DECX_Laser
        py = Val(GetSetting("AppCan", "genenv", "eh1", "10")) + DECY
        esp = Val(GetSetting("AppCan", "genenv", "eesp", "10"))
        Dim exp() As CheckBox = {CheckBox9, CheckBox10, CheckBox10a, CheckBox10b}
        Dim expt() As ComboBox = {ComboBox1, ComboBox2, ComboBox2a, ComboBox2b}
        For i = 0 To 3
            If exp(i).Checked Then e.Graphics.DrawString(expt(i).Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((px / 2.54) * 10) - marge_physique_gauche, (((py + i * esp) / 2.54) * 10) - marge_physique_haute)
        Next
        ' Recipient lines close up when some are unchecked.
        px = Val(GetSetting("AppCan", "genenv", "dg1", "100")) + DECX + DECX_Laser
        py = Val(GetSetting("AppCan", "genenv", "dh1", "50")) + DECY
        esp = Val(GetSetting("AppCan", "genenv", "desp", "9"))
        Dim dest() As CheckBox = {CheckBox11, CheckBox12, CheckBox13, CheckBox14, CheckBox15}
        Dim destt() As ComboBox = {ComboDest1, ComboDest2, ComboDest3, ComboDest4, ComboDest5}
        For i = 0 To 4
            If dest(i).Checked Then
                e.Graphics.DrawString(destt(i).Text, FONTCHOISIE, System.Drawing.Brushes.Black, ((px / 2.54) * 10) - marge_physique_gauche, (((py + nbLignesDest * esp) / 2.54) * 10) - marge_physique_haute)
                nbLignesDest = nbLignesDest + 1
            End If
        Next
        If CheckBox8.Checked AndAlso PictureBox5.Image IsNot Nothing Then
            'LOGO
            Dim tx_l As Single = ((Val(GetSetting("AppCan", "genenv", "log", "6")) + DECX + DECX_Laser) / 2.54) * 10 - marge_physique_gauche
            Dim ty_l As Single = ((Val(GetSetting("AppCan", "genenv", "loh", "6")) + DECY) / 2.54) * 10 - marge_physique_haute
            Dim ech As Single = GetSetting("AppCan", "genenv", "loech", "1")
            Dim taille_logo_h As Single = 60 * ech
            Dim taille_logo_l As Single = taille_logo_h * (PictureBox5.Image.Width / PictureBox5.Image.Height)
            e.Graphics.DrawImage(PictureBox5.Image, tx_l, ty_l, taille_logo_l, taille_logo_h)
        End If
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Envelope formats in millimetres, width then height: DL 220 x 110, C5 229 x 162. The index
    ''' is saved for Form1_Load.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Any other index keeps the previous dimensions, but the index is still saved.
        Select Case ComboBox3.SelectedIndex
            Case 0
                LARGEUR_ENVELOPPE = 220
                HAUTEUR_ENVELOPPE = 110
            Case 1
                LARGEUR_ENVELOPPE = 229
                HAUTEUR_ENVELOPPE = 162
        End Select
        ' Saving and the call to Lancer_Apercu_enveloppe_mini come after the new LARGEUR_ENVELOPPE
        ' and HAUTEUR_ENVELOPPE are in place.
        SaveSetting("AppCan", "PersoEnv", "for", ComboBox3.SelectedIndex.ToString)
        Lancer_Apercu_enveloppe_mini()
    End Sub


    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Every logo picker shares this dialog, so each one resets its file name, filter and
        ' options before showing it.
        With Me.OpenFileDialog1
            .FileName = ""
            .Title = "Ouvrir"
            .Filter = "Images|*.jpg;*.gif;*.bmp;*.jpeg;*.png"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim MaBitmap As Bitmap
            ' The path is saved only after FromFile has loaded the image; if the file can't be
            ' read, FromFile throws and SaveSetting is not reached.
            MaBitmap = System.Drawing.Bitmap.FromFile(OpenFileDialog1.FileName)
            PictureBox5.Image = MaBitmap
            SaveSetting("AppCan", "PersoEnv", "piclogo", OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        ' CheckState is stored as its number (0 unticked, 1 ticked, 2 indeterminate) under
        ' PersoEnv/cblog.
        SaveSetting("AppCan", "PersoEnv", "cblog", CheckBox8.CheckState)
    End Sub

    Private Sub TabPage2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub
    Private Sub Lancer_Apercu_Enveloppe()
        ' Lancer_Apercu_enveloppe_mini runs first, even when a licence check then stops the full
        ' preview.
        Lancer_Apercu_enveloppe_mini()
        ' A licence status of 2 opens CommanderPro instead and nothing is previewed. After that,
        ' secondniveau(21) must return True to go on.
        If STATUTLICENCE = 2 Then
            CommanderPro.ShowDialog()
            Exit Sub
        End If
        If Not secondniveau(21) Then Exit Sub
        'format paysage
        If IMPRESSION_ENVELOPPE_VERTICALE = "0" Then
            PrintEnveloppePaysage.PrinterSettings.PrinterName = IMPRIMANTE
            ' A new PaperSize is of the Custom kind, whose Width and Height accept new values, so
            ' it is replaced before they are set.
            PrintEnveloppePaysage.DefaultPageSettings.PaperSize = New PaperSize
            PrintPreviewDialog1.Document = PrintEnveloppePaysage
            ' Sizes are millimetres times 3.98, stored as whole numbers: DL gives 110 * 3.98 =
            ' 437.8, stored as 438, by 220 * 3.98 = 875.6, stored as 876.
            PrintEnveloppePaysage.DefaultPageSettings.PaperSize.Height = HAUTEUR_ENVELOPPE * 3.98
            PrintEnveloppePaysage.DefaultPageSettings.PaperSize.Width = LARGEUR_ENVELOPPE * 3.98
            PrintPreviewDialog1.ShowIcon = False
            PrintPreviewDialog1.Top = 0
            PrintPreviewDialog1.Left = 0
            ' The preview window is five pixels per millimetre of envelope, so DL gives 550 by
            ' 1100.
            PrintPreviewDialog1.Height = HAUTEUR_ENVELOPPE * 5
            PrintPreviewDialog1.Width = LARGEUR_ENVELOPPE * 5
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
            ' The copy count from CBNbCopies2 must fit an Int16, or Convert.ToInt16 throws.
            PrintEnveloppePaysage.DefaultPageSettings.PrinterSettings.Copies = Convert.ToInt16(CBNbCopies2.Value)
            PrintEnveloppePaysage.DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution
            PrintEnveloppePaysage.DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION
            ' A preview leaves its own controller on the document (Mono): this window draws through its own.
            PrintEnveloppePaysage.PrintController = New StandardPrintController
            PrintPreviewDialog1.ShowDialog()

        Else 'Format Portrait
            PrintEnveloppePortrait.PrinterSettings.PrinterName = IMPRIMANTE
            PrintEnveloppePortrait.DefaultPageSettings.PaperSize = New PaperSize
            PrintPreviewDialog1.Document = PrintEnveloppePortrait
            ' Portrait swaps the sides: the sheet is HAUTEUR_ENVELOPPE wide and LARGEUR_ENVELOPPE
            ' tall, which is why the portrait page uses HAUTEUR_ENVELOPPE as larg_e.
            PrintEnveloppePortrait.DefaultPageSettings.PaperSize.Height = LARGEUR_ENVELOPPE * 3.98
            PrintEnveloppePortrait.DefaultPageSettings.PaperSize.Width = HAUTEUR_ENVELOPPE * 3.98
            PrintPreviewDialog1.ShowIcon = False
            PrintPreviewDialog1.Top = 0
            PrintPreviewDialog1.Left = 0
            ' The preview window is swapped the same way, so DL gives 1100 high by 550 wide.
            PrintPreviewDialog1.Height = LARGEUR_ENVELOPPE * 5
            PrintPreviewDialog1.Width = HAUTEUR_ENVELOPPE * 5
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
            PrintEnveloppePortrait.DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution
            PrintEnveloppePortrait.DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION
            PrintEnveloppePortrait.DefaultPageSettings.PrinterSettings.Copies = Convert.ToInt16(CBNbCopies2.Value)
            ' A preview leaves its own controller on the document (Mono): this window draws through its own.
            PrintEnveloppePortrait.PrintController = New StandardPrintController
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Lancer_Apercu_Enveloppe()
    End Sub
    ''' <summary>
    ''' Same checks and page set-up as the preview, but without Lancer_Apercu_enveloppe_mini; Print
    ''' sends the page to the printer named IMPRIMANTE.
    ''' </summary>
    Private Sub Imprimer_Enveloppe()
        '******************* ENVELOPPE
        If STATUTLICENCE = 2 Then
            CommanderPro.ShowDialog()
            Exit Sub
        End If
        If Not secondniveau(21) Then Exit Sub

        'format paysage
        If IMPRESSION_ENVELOPPE_VERTICALE = "0" Then
            PrintEnveloppePaysage.PrinterSettings.PrinterName = IMPRIMANTE
            PrintEnveloppePaysage.DefaultPageSettings.PrinterSettings.Copies = Convert.ToInt16(CBNbCopies2.Value)
            PrintEnveloppePaysage.DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution
            PrintEnveloppePaysage.DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION
            PrintEnveloppePaysage.DefaultPageSettings.PaperSize = New PaperSize
            PrintEnveloppePaysage.DefaultPageSettings.PaperSize.Height = HAUTEUR_ENVELOPPE * 3.98
            PrintEnveloppePaysage.DefaultPageSettings.PaperSize.Width = LARGEUR_ENVELOPPE * 3.98
            ' A preview leaves its own controller on the document (Mono): print to the printer.
            PrintEnveloppePaysage.PrintController = New StandardPrintController
            PrintEnveloppePaysage.Print()

        Else 'format portrait
            PrintEnveloppePortrait.PrinterSettings.PrinterName = IMPRIMANTE
            PrintEnveloppePortrait.DefaultPageSettings.PrinterSettings.Copies = Convert.ToInt16(CBNbCopies2.Value)
            PrintEnveloppePortrait.DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution
            PrintEnveloppePortrait.DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION
            PrintEnveloppePortrait.DefaultPageSettings.PaperSize = New PaperSize
            PrintEnveloppePortrait.DefaultPageSettings.PaperSize.Height = LARGEUR_ENVELOPPE * 3.98
            PrintEnveloppePortrait.DefaultPageSettings.PaperSize.Width = HAUTEUR_ENVELOPPE * 3.98
            ' A preview leaves its own controller on the document (Mono): print to the printer.
            PrintEnveloppePortrait.PrintController = New StandardPrintController
            PrintEnveloppePortrait.Print()
        End If
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Imprimer_Enveloppe()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click, RèglagesEnveloppesToolStripMenuItem.Click, ToolStripMenuItem2.Click, RéglagesToolStripMenuItem.Click
        ' Opens the settings dialog on the envelope tab (2), the custom print tab (3) or the general tab (4).
        reglages.TabControl1.SelectTab(If(sender Is ToolStripMenuItem2, 3, If(sender Is RéglagesToolStripMenuItem, 4, 2)))
        ' reglages is shown modally, so this handler returns only after it closes.
        reglages.ShowDialog()
    End Sub


    Private Sub TabPage3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Click
    End Sub


    Private Sub CheckBox11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        ' Unticking the first recipient line clears ComboDest1's text.
        If CheckBox11.Checked = False Then ComboDest1.Text = ""

    End Sub

    Private Sub TextBox6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.LostFocus
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        ' TextBox6 to TextBox15 each drive their partner, CheckBox16 to CheckBox25: any text ticks
        ' the box and an empty field unticks it. PrintPersonnalise prints only ticked fields, and
        ' typing overrides a box set by hand.
        If TextBox6.Text.Length > 0 Then
            CheckBox16.Checked = True
        Else
            CheckBox16.Checked = False
        End If
    End Sub

    Private Sub TextBox7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.LostFocus
    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        If TextBox7.Text.Length > 0 Then
            CheckBox17.Checked = True
        Else
            CheckBox17.Checked = False
        End If

    End Sub

    Private Sub TextBox8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox8.LostFocus
    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        If TextBox8.Text.Length > 0 Then
            CheckBox18.Checked = True
        Else
            CheckBox18.Checked = False
        End If
    End Sub

    Private Sub TextBox9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.LostFocus
    End Sub


    Private Sub TextBox9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        If TextBox9.Text.Length > 0 Then
            CheckBox19.Checked = True
        Else
            CheckBox19.Checked = False
        End If
    End Sub

    Private Sub TextBox10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox10.LostFocus
    End Sub

    Private Sub TextBox10_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged
        If TextBox10.Text.Length > 0 Then
            CheckBox20.Checked = True
        Else
            CheckBox20.Checked = False
        End If
    End Sub

    Private Sub TextBox11_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox11.LostFocus
    End Sub

    Private Sub TextBox11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox11.TextChanged
        If TextBox11.Text.Length > 0 Then
            CheckBox21.Checked = True
        Else
            CheckBox21.Checked = False
        End If
    End Sub

    Private Sub TextBox12_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox12.LostFocus
    End Sub

    Private Sub TextBox12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox12.TextChanged
        If TextBox12.Text.Length > 0 Then
            CheckBox22.Checked = True
        Else
            CheckBox22.Checked = False
        End If
    End Sub

    Private Sub TextBox13_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox13.LostFocus
    End Sub

    Private Sub TextBox13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox13.TextChanged
        If TextBox13.Text.Length > 0 Then
            CheckBox23.Checked = True
        Else
            CheckBox23.Checked = False
        End If
    End Sub

    Private Sub TextBox14_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox14.LostFocus
    End Sub

    Private Sub TextBox14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox14.TextChanged
        If TextBox14.Text.Length > 0 Then
            CheckBox24.Checked = True
        Else
            CheckBox24.Checked = False
        End If
    End Sub

    Private Sub TextBox15_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox15.LostFocus
    End Sub

    Private Sub TextBox15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox15.TextChanged
        ' Button20 also reads TextBox15 as a command word, and clearing it there unticks
        ' CheckBox25 through this handler.
        If TextBox15.Text.Length > 0 Then
            CheckBox25.Checked = True
        Else
            CheckBox25.Checked = False
        End If
    End Sub



    Private Sub CheckBox27_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox27.CheckedChanged
    End Sub

    Private Sub CheckBox26_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox26.CheckedChanged
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        With Me.OpenFileDialog1
            .FileName = ""
            .Title = "Ouvrir"
            .Filter = "Images|*.jpg;*.gif;*.bmp;*.jpeg;*.png"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim MaBitmap As Bitmap
            MaBitmap = System.Drawing.Bitmap.FromFile(OpenFileDialog1.FileName)
            ' Button12 fills PictureBox6 (first custom-page logo, key pers/piclogo1), and Button18
            ' fills PictureBox7 (second logo). These are the pair PrintPersonnalise draws.
            PictureBox6.Image = MaBitmap
            SaveSetting("AppCan", "pers", "piclogo1", OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        With Me.OpenFileDialog1
            .FileName = ""
            .Title = "Ouvrir"
            .Filter = "Images|*.jpg;*.gif;*.bmp;*.jpeg;*.png"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim MaBitmap As Bitmap
            MaBitmap = System.Drawing.Bitmap.FromFile(OpenFileDialog1.FileName)
            ' Second custom-page logo, saved under pers/piclogo2.
            PictureBox7.Image = MaBitmap
            SaveSetting("AppCan", "pers", "piclogo2", OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' The text "Réinitialisation" deletes DriverN.dat in the ApplicationData System folder and
        ' then ends the application with End, before the settings dialog opens.
        If TextBox15.Text = "Réinitialisation" Then
            TextBox15.Text = ""
            Dim vs1 As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\System"
            Kill(vs1 & "\DriverN.dat")
            End
        End If
        ' The text "Test" shows vval's True or False result in a message box; the settings dialog
        ' still opens afterwards.
        If TextBox15.Text = "Test" Then
            TextBox15.Text = ""
            MsgBox(vval)
        End If
        ' Any other text simply opens reglages on the custom print tab (3).
        reglages.TabControl1.SelectTab(3)
        reglages.ShowDialog()

    End Sub

    ''' <summary>
    ''' Custom page: each checked field at its RegPers position (millimetres, defaults as reglages
    ''' reads them), then the two logos, 60 hundredths of an inch high times their scale.
    ''' LASERCENTRAL_IMPR_PERSOS centres the page across 210 mm, as LASERCENTRAL does the cheque.
    ''' </summary>
    Private Sub PrintPersonnalise_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintPersonnalise.PrintPage
        If LASERCENTRAL_IMPR_PERSOS = False Then
            DECX_Laser = 0
        Else
            ' The page width is NumericUpDown2, so a 150 mm wide page is shifted (210 - 150) / 2 =
            ' 30 mm.
            DECX_Laser = (210 - NumericUpDown2.Value) / 2
        End If
        DECY_Laser = 0

        Dim hdc As IntPtr = e.Graphics.GetHdc()
        dpiX = GetDeviceCaps(hdc, LOGPIXELSX)
        dpiY = GetDeviceCaps(hdc, LOGPIXELSY)
        marge_physique_gauche = GetDeviceCaps(hdc, PHYSICALOFFSETX) / dpiX * 100
        marge_physique_haute = GetDeviceCaps(hdc, PHYSICALOFFSETY) / dpiY * 100
        e.Graphics.ReleaseHdc(hdc)

        Dim X, Y, h As Single
        ' The defaults lay the ten fields out in two columns at 10 and 80 mm, with rows 15 mm
        ' apart starting at 15 mm. Field 4 (TextBox9, keys c4x and c4y) defaults to 80, 30.
        Dim defx() As String = {"10", "80", "10", "80", "10", "80", "10", "80", "10", "80"}
        Dim defy() As String = {"15", "15", "30", "30", "45", "45", "60", "60", "75", "75"}
        Dim champs() As TextBox = {TextBox6, TextBox7, TextBox8, TextBox9, TextBox10, TextBox11, TextBox12, TextBox13, TextBox14, TextBox15}
        Dim cases() As CheckBox = {CheckBox16, CheckBox17, CheckBox18, CheckBox19, CheckBox20, CheckBox21, CheckBox22, CheckBox23, CheckBox24, CheckBox25}
        For i As Integer = 0 To 9
            If cases(i).Checked Then
                ' Setting keys are numbered from 1 (c1x to c10x) while the arrays start at 0,
                ' hence i + 1.
                X = Val(GetSetting("AppCan", "RegPers", "c" & (i + 1) & "x", defx(i))) + DECX + DECX_Laser
                Y = Val(GetSetting("AppCan", "RegPers", "c" & (i + 1) & "y", defy(i))) + DECY
                e.Graphics.DrawString(champs(i).Text, FONTCHOISIE, Brushes.Black, ((X / 2.54) * 10) - marge_physique_gauche, ((Y / 2.54) * 10) - marge_physique_haute)
            End If
        Next

        Dim logos() As PictureBox = {PictureBox6, PictureBox7}
        Dim caseslogo() As CheckBox = {CheckBox26, CheckBox27}
        ' The first logo defaults to 6 mm from the top and the second to 75 mm; both default to
        ' 125 mm across.
        Dim defh() As String = {"6", "75"}
        For i As Integer = 0 To 1
            ' Both logo boxes start checked with no logo loaded, so an empty box is skipped.
            If caseslogo(i).Checked AndAlso logos(i).Image IsNot Nothing Then
                X = ((Val(GetSetting("AppCan", "RegPers", "log" & (i + 1), "125")) + DECX + DECX_Laser) / 2.54) * 10 - marge_physique_gauche
                Y = ((Val(GetSetting("AppCan", "RegPers", "loh" & (i + 1), defh(i))) + DECY) / 2.54) * 10 - marge_physique_haute
                h = 60 * CSng(GetSetting("AppCan", "RegPers", "loech" & (i + 1), "1"))
                ' The width keeps the aspect ratio: h 60 and a 300 x 100 image give a width of
                ' 180.
                e.Graphics.DrawImage(logos(i).Image, X, Y, h * logos(i).Image.Width / logos(i).Image.Height, h)
            End If
        Next
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Button19 previews the custom page and Button21 prints it, after the licence checks of the
    ''' other print jobs. The page is NumericUpDown2 by NumericUpDown1 millimetres.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click, Button21.Click
        If STATUTLICENCE = 2 Then
            CommanderPro.ShowDialog()
            Exit Sub
        End If
        If Not secondniveau(21) Then Exit Sub

        With PrintPersonnalise
            .PrinterSettings.PrinterName = IMPRIMANTE
            ' The custom page takes its copy count from CBNbCopies3, not CBNbCopies2.
            .DefaultPageSettings.PrinterSettings.Copies = Convert.ToInt16(CBNbCopies3.Value)
            .DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution
            .DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION
            .DefaultPageSettings.PaperSize = New PaperSize
            ' Height comes from NumericUpDown1 and width from NumericUpDown2, in millimetres times
            ' 3.98: 297 mm gives 1182.06, stored as 1182.
            .DefaultPageSettings.PaperSize.Height = NumericUpDown1.Value * 3.98
            .DefaultPageSettings.PaperSize.Width = NumericUpDown2.Value * 3.98
        End With
        ' The clicked button decides: Button21 prints straight away and Button19 previews.
        If sender Is Button21 Then
            ' A preview leaves its own controller on the document (Mono): print to the printer.
            PrintPersonnalise.PrintController = New StandardPrintController
            PrintPersonnalise.Print()
        Else
            PrintPreviewDialog1.Document = PrintPersonnalise
            PrintPreviewDialog1.ShowIcon = False
            PrintPreviewDialog1.Top = 0
            PrintPreviewDialog1.Left = 0
            PrintPreviewDialog1.Height = NumericUpDown1.Value * 5
            ' The preview window is five pixels per millimetre of page, as for envelopes.
            PrintPreviewDialog1.Width = NumericUpDown2.Value * 5
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    Private Sub NumericUpDown1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.LostFocus
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
    End Sub

    Private Sub NumericUpDown2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown2.LostFocus
    End Sub

    Private Sub NumericUpDown2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
    End Sub



    ''' <summary>
    ''' Returns True only when the number in the first record of dlfont.fft (in the ApplicationData
    ''' System folder) equals a value computed from the ListVCan/Process/FLC setting; otherwise it
    ''' returns False.
    ''' </summary>
    Public Function vval() As Boolean
        Dim calc As Double
        Dim result As Boolean = False
        Dim f As Short
        Dim vfile, vpath As String
        ' FreeFile gives an unused file number, which is closed right after the single read.
        f = FreeFile()
        vpath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\System"
        vfile = vpath & "\dlfont.fft"
        Dim dat As String = ""
        ' The file is opened for random access with 50-byte records, and only record 1 is read.
        FileOpen(f, vfile, OpenMode.Random, , , 50)
        ' If the file holds no record, EOF is already true, nothing is read and dat keeps its
        ' initial value.
        If Not EOF(f) Then FileGet(f, dat, 1, False)
        FileClose(f)
        Dim F1 As Double
        ' FLC falls back to "0" when the setting is absent, and the string is converted to Double.
        F1 = GetSetting("ListVCan", "Process", "FLC", "0")
        ' calc is built from the cosine of FLC through Int and Abs, so it is a whole number.
        calc = Val(CStr(99999999 + Math.Abs(Int(Math.Cos(F1) * 1000000000)) + 4038003976))
        ' The comparison needs dat to hold exactly the whole number derived from calc through the
        ' two truncated divisions.
        If Val(dat) = Math.Truncate((calc / 545)) + Math.Truncate(19 * calc / 899) + 27 Then result = True
        vval = result
    End Function

End Class
