' Prints the back of a cheque in portrait or landscape: up to five lines of caption and value,
' then an optional signature image, and starts the preview or the printing of that page. Each
' PrintPage handler reads a position in millimetres from the AppCan registry settings for each
' checked line. It converts that position to hundredths of an inch and removes the printer's
' physical offset, then draws the caption there and the value 42 mm to the right. The landscape
' handler also adds the DECX, DECX_Laser and DECY shifts. Lancer_Apercu_Dos and Imprimer_Dos apply
' the same licence and access checks, pick the document from the impVERT setting, set printer,
' paper, copies and quality, and then preview or print. Either action raises the matching
' PrintPage handler.
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' utilise DecX et Decy qui sont differents pour l'imprimante laser (Linux) et l'imprimante standard (windows) différent pour des imprimantes differentes
    ' il semble que les imprimantes laser automatiquement mette le cheque au centre horizontalement
    'Valeur d'ajustement pour l'impression avec une imprimante laser

    Private Sub PrintDocumentDosDeCheque_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentDosdeChequePortrait.PrintPage


        Dim decalageHaut As Single



        ' GetDeviceCaps gives the printer's dots per inch and its unprintable offset in device
        ' pixels. The Graphics object cannot draw while its HDC is held, so the HDC is released
        ' before any DrawString.
        Dim hdc As IntPtr = e.Graphics.GetHdc()
        dpiX = GetDeviceCaps(hdc, LOGPIXELSX)
        dpiY = GetDeviceCaps(hdc, LOGPIXELSY)
        ' Offset pixels divided by dots per inch gives inches, and times 100 gives the hundredths
        ' of an inch the page Graphics uses. For example, 100 px at 600 dpi gives 16.67. The
        ' results go into form fields, and every page overwrites them.
        marge_physique_gauche = CSng(GetDeviceCaps(hdc, PHYSICALOFFSETX) / dpiX * 100)
        marge_physique_haute = CSng(GetDeviceCaps(hdc, PHYSICALOFFSETY) / dpiY * 100)
        e.Graphics.ReleaseHdc(hdc)
        ' Fixed upward shift in hundredths of an inch, applied to the text lines only and not to
        ' the signature.
        decalageHaut = 12.598425197

        ' Each checkbox turns on one line of two strings: the label control's text at X and the
        ' entered value 42 mm further right on the same Y. Val reads only the leading number, so a
        ' missing setting uses the default and non-numeric text gives 0.
        If CheckBox2.Checked Then
            Dim X As Single, Y As Single
            Dim X2 As Single, Y2 As Single
            Dim Text As String
            Dim Textc As String

            X = Val(GetSetting("AppCan", "ReglDos", "ncg", "35"))
            Y = Val(GetSetting("AppCan", "ReglDos", "nch", "20"))
            X2 = X + 42
            Y2 = Y
            Text = LBNumCompte.Text
            ' Dividing millimetres by 2.54 and multiplying by 10 gives hundredths of an inch: the
            ' default X of 35 gives 137.8 and the value at 77 gives 303.1. Subtracting the
            ' physical offset makes the point relative to the printable-area origin, so stored
            ' coordinates count from the paper edge.
            e.Graphics.DrawString(Text, FONTCHOISIE, Brushes.Black, (X / 2.54 * 10) - marge_physique_gauche, (Y / 2.54 * 10) - marge_physique_haute - decalageHaut)
            Textc = CBNumCompte.Text
            e.Graphics.DrawString(Textc, FONTCHOISIE, Brushes.Black, (X2 / 2.54 * 10) - marge_physique_gauche, (Y2 / 2.54 * 10) - marge_physique_haute - decalageHaut)
        End If
        If CheckBox3.Checked Then

            Dim X As Single, Y As Single
            Dim X2 As Single, Y2 As Single
            Dim Text As String
            Dim Textc As String

            X = Val(GetSetting("AppCan", "ReglDos", "tg", "35"))
            Y = Val(GetSetting("AppCan", "ReglDos", "th", "30"))
            X2 = X + 42
            Y2 = Y
            Text = LBNomTitulaire.Text
            e.Graphics.DrawString(Text, FONTCHOISIE, Brushes.Black, (X / 2.54 * 10) - marge_physique_gauche, (Y / 2.54 * 10) - marge_physique_haute - decalageHaut)
            Textc = CBNomTitulaire.Text
            e.Graphics.DrawString(Textc, FONTCHOISIE, Brushes.Black, (X2 / 2.54 * 10) - marge_physique_gauche, (Y2 / 2.54 * 10) - marge_physique_haute - decalageHaut)
        End If
        If CheckBox4.Checked Then

            Dim X As Single, Y As Single
            Dim X2 As Single, Y2 As Single
            Dim Text As String
            Dim Textc As String

            X = Val(GetSetting("AppCan", "ReglDos", "dag", "35"))
            Y = Val(GetSetting("AppCan", "ReglDos", "dah", "40"))
            X2 = X + 42
            Y2 = Y
            Text = LBDate.Text
            e.Graphics.DrawString(Text, FONTCHOISIE, Brushes.Black, (X / 2.54 * 10) - marge_physique_gauche, (Y / 2.54 * 10) - marge_physique_haute - decalageHaut)
            Textc = TBDate.Text
            e.Graphics.DrawString(Textc, FONTCHOISIE, Brushes.Black, (X2 / 2.54 * 10) - marge_physique_gauche, (Y2 / 2.54 * 10) - marge_physique_haute - decalageHaut)
        End If
        If CheckBox5.Checked Then

            Dim X As Single, Y As Single
            Dim X2 As Single, Y2 As Single
            Dim Text As String
            Dim Textc As String

            ' With the stored defaults, the five text lines sit 10 mm apart, from 20 mm down to 60
            ' mm.
            X = Val(GetSetting("AppCan", "ReglDos", "c1g", "35"))
            Y = Val(GetSetting("AppCan", "ReglDos", "c1h", "50"))
            X2 = X + 42
            Y2 = Y
            Text = LBCommentaire1.Text
            e.Graphics.DrawString(Text, FONTCHOISIE, Brushes.Black, (X / 2.54 * 10) - marge_physique_gauche, (Y / 2.54 * 10) - marge_physique_haute - decalageHaut)
            Textc = TBComment1.Text
            e.Graphics.DrawString(Textc, FONTCHOISIE, Brushes.Black, (X2 / 2.54 * 10) - marge_physique_gauche, (Y2 / 2.54 * 10) - marge_physique_haute - decalageHaut)
        End If
        If CheckBox6.Checked Then

            Dim X As Single, Y As Single
            Dim X2 As Single, Y2 As Single
            Dim Text As String
            Dim Textc As String

            X = Val(GetSetting("AppCan", "ReglDos", "c2g", "35"))
            Y = Val(GetSetting("AppCan", "ReglDos", "c2h", "60"))
            X2 = X + 42
            Y2 = Y
            Text = LBCommentaire2.Text
            e.Graphics.DrawString(Text, FONTCHOISIE, Brushes.Black, (X / 2.54 * 10) - marge_physique_gauche, (Y / 2.54 * 10) - marge_physique_haute - decalageHaut)
            Textc = TBComment2.Text
            e.Graphics.DrawString(Textc, FONTCHOISIE, Brushes.Black, (X2 / 2.54 * 10) - marge_physique_gauche, (Y2 / 2.54 * 10) - marge_physique_haute - decalageHaut)
        End If

        ' The signature is drawn only when its box is checked and PictureBox4 holds an image.
        ' CType throws InvalidCastException if that image is not a Bitmap.
        If CheckBox7.Checked AndAlso PictureBox4.Image IsNot Nothing Then
            Dim X1 As Single, Y1 As Single
            Dim scalecheck As Single
            Dim bmpLog As Bitmap
            Dim X As Single, Y As Single
            Dim Hauteur As Single, Largeur As Single
            Dim RETOURrien As IntPtr

            X = Val(GetSetting("AppCan", "ReglDos", "sig", "136"))
            Y = Val(GetSetting("AppCan", "ReglDos", "sih", "20"))

            bmpLog = CType(PictureBox4.Image, Bitmap)
            ' Printing has a side effect here: a 206 x 135 thumbnail of the signature replaces
            ' PictureBox2's image on the form.
            PictureBox2.Image = bmpLog.GetThumbnailImage(206, 135, Nothing, RETOURrien)

            Hauteur = 70
            ' The width keeps the image's aspect ratio at the base height. In VB, / is a floating
            ' division even for integers, so a 300 x 100 image gives 210.
            Largeur = (Hauteur) * (PictureBox4.Image.Width / PictureBox4.Image.Height)
            ' CSng converts the text directly and throws on a non-numeric siech, unlike the Val
            ' calls for positions. A value of 2 doubles both dimensions. siech is read from the
            ' gen section, not ReglDos.
            scalecheck = CSng(GetSetting("AppCan", "gen", "siech", "1"))
            Hauteur = Hauteur * scalecheck
            Largeur = Largeur * scalecheck
            X1 = (X / 2.54 * 10) - marge_physique_gauche
            ' A text line and the signature stored at the same Y therefore differ by about 12.6
            ' hundredths of an inch on paper.
            Y1 = (Y / 2.54 * 10) - marge_physique_haute
            e.Graphics.DrawImage(bmpLog, X1, Y1, Largeur, Hauteur)
        End If

        ' The document always has a single page.
        e.HasMorePages = False


    End Sub

    ''' <summary>
    ''' Opens the full-size preview of the cheque back. The small preview is refreshed first,
    ''' whatever follows. Licence status 2 then shows the ordering dialog instead, and
    ''' secondniveau(21) must return True; otherwise no preview opens.
    ''' </summary>
    Private Sub Lancer_Apercu_Dos()

        Lancer_Apercu_mini()

        Dim I As Short
        Dim Hpap As Single, Lpap As Single

        If STATUTLICENCE = 2 Then
            CommanderPro.ShowDialog()
            Exit Sub
        End If

        If Not secondniveau(21) Then
            Exit Sub
        End If

        ' The paper dimensions come from the selected bank's HCH and LCH settings. A SelectedIndex
        ' of -1 (no selection) is passed on as it is.
        I = ComboBanque.SelectedIndex
        Hpap = reglages.LireReglageBanque(I, "HCH")
        Lpap = reglages.LireReglageBanque(I, "LCH")

        ' Only a value of exactly "0" selects the landscape document sized from the bank's cheque.
        ' Any other value, including the empty default when the setting is absent, selects
        ' portrait.
        If GetSetting("AppCan", "ReglDos", "impVERT", "") = "0" Then
            With PrintDocumentDosDeChequePaysage
                .PrinterSettings.PrinterName = IMPRIMANTE
                ' A PaperSize built with the default constructor accepts new Height and Width
                ' values. The framework rejects those setters on a non-custom size taken from the
                ' printer's list.
                .DefaultPageSettings.PaperSize = New PaperSize
                .DefaultPageSettings.PrinterResolution = New PrinterResolution()

                PrintPreviewDialog1.Document = PrintDocumentDosDeChequePaysage
                ' Page size is in hundredths of an inch, at 3.98 times the bank's dimension: a
                ' height of 80 gives CInt(318.4) = 318.
                .DefaultPageSettings.PaperSize.Height = CInt(3.98 * Hpap)
                .DefaultPageSettings.PaperSize.Width = CInt(3.98 * Lpap)
                PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.0
                PrintPreviewDialog1.ShowIcon = False
                PrintPreviewDialog1.Top = 0
                PrintPreviewDialog1.Left = 0
                PrintPreviewDialog1.Height = Me.Height
                ' An Integer times a Double gives a Double, which is rounded when stored back into
                ' the Integer Width property.
                PrintPreviewDialog1.Width = Me.Width * 1.1

                ' Convert.ToInt16 rounds the count and throws OverflowException above 32767, and
                ' Copies rejects negative values.
                .DefaultPageSettings.PrinterSettings.Copies = Convert.ToInt16(CBNbCopies.Value)
                .DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION


                ' A preview leaves its own controller on the document (Mono): this window draws through its own.
                .PrintController = New StandardPrintController
                PrintPreviewDialog1.ShowDialog()
            End With

        Else

            With PrintDocumentDosdeChequePortrait
                .PrinterSettings.PrinterName = IMPRIMANTE
                .DefaultPageSettings.PaperSize = New PaperSize()
                .DefaultPageSettings.PrinterResolution = New PrinterResolution()

                PrintPreviewDialog1.Document = PrintDocumentDosdeChequePortrait
                ' The portrait page is fixed at 6.96 by 3.18 inches and does not use the bank
                ' sizes read above.
                .DefaultPageSettings.PaperSize.Height = 696
                .DefaultPageSettings.PaperSize.Width = 318
                PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.0
                PrintPreviewDialog1.ShowIcon = False
                PrintPreviewDialog1.Top = 0
                PrintPreviewDialog1.Left = 0
                ' The dialog's height follows the form's width and its width follows the form's
                ' height, to suit the tall page.
                PrintPreviewDialog1.Height = Me.Width + 15
                PrintPreviewDialog1.Width = Me.Height

                .DefaultPageSettings.PrinterSettings.Copies = Convert.ToInt16(CBNbCopies.Value)
                .DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION

                ' A preview leaves its own controller on the document (Mono): this window draws through its own.
                .PrintController = New StandardPrintController
                PrintPreviewDialog1.ShowDialog()
            End With

        End If

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Lancer_Apercu_Dos()
    End Sub

    ''' <summary>
    ''' Sends the cheque back straight to IMPRIMANTE, with the same licence and access checks and
    ''' the same choice of document as the preview. It does not refresh the small preview first.
    ''' </summary>
    Private Sub Imprimer_Dos()  ' Impression

        Dim Hpap As Single, Lpap As Single
        Dim I As Short


        If STATUTLICENCE = 2 Then
            CommanderPro.ShowDialog()
            Exit Sub
        End If

        If Not secondniveau(21) Then
            Exit Sub
        End If

        I = ComboBanque.SelectedIndex
        Hpap = reglages.LireReglageBanque(I, "HCH")
        Lpap = reglages.LireReglageBanque(I, "LCH")

        If GetSetting("AppCan", "ReglDos", "impVERT", "") = "0" Then
            With PrintDocumentDosDeChequePaysage
                .PrinterSettings.PrinterName = IMPRIMANTE
                .DefaultPageSettings.PrinterSettings.Copies = Convert.ToInt16(CBNbCopies.Value)
                .DefaultPageSettings.PrinterResolution = New PrinterResolution()
                .DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION
                .DefaultPageSettings.PaperSize = New PaperSize()
                ' CInt rounds halves to even: a cheque width of 175 gives 696.5, which becomes
                ' 696.
                .DefaultPageSettings.PaperSize.Height = CInt(3.98 * Hpap)
                .DefaultPageSettings.PaperSize.Width = CInt(3.98 * Lpap)
                ' A preview leaves its own controller on the document (Mono): print to the printer.
                .PrintController = New StandardPrintController
                ' Print raises the landscape PrintPage handler, which reads the form's checkboxes,
                ' texts and signature at that moment.
                .Print()
            End With
        Else

            With PrintDocumentDosdeChequePortrait
                .PrinterSettings.PrinterName = IMPRIMANTE
                .DefaultPageSettings.PrinterSettings.Copies = Convert.ToInt16(CBNbCopies.Value)
                .DefaultPageSettings.PrinterResolution = New PrinterResolution()
                .DefaultPageSettings.PrinterResolution.Kind = QUALITE_IMPRESSION
                .DefaultPageSettings.PaperSize = New PaperSize()
                ' The portrait page is fixed at 6.89 by 3.14 inches here. The bank's HCH and LCH
                ' are not used on this branch.
                .DefaultPageSettings.PaperSize.Height = 689
                .DefaultPageSettings.PaperSize.Width = 314
                ' A preview leaves its own controller on the document (Mono): print to the printer.
                .PrintController = New StandardPrintController
                .Print()

            End With
        End If
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Imprimer_Dos()
    End Sub

    Private Sub TabControl1_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected

    End Sub

    ''' <summary>
    ''' Refreshes the small preview of the page shown, when the window opens and on each change of
    ''' page: the back's in PrintPreviewControl1, the envelope's in PrintPreviewControl2.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged, Me.Shown
        ' Contains also searches nested children, so each preview control may sit inside any
        ' container on its tab. Both tests run, so a tab holding both controls refreshes both.
        If TabControl1.SelectedTab.Contains(PrintPreviewControl1) Then Lancer_Apercu_mini()
        If TabControl1.SelectedTab.Contains(PrintPreviewControl2) Then Lancer_Apercu_enveloppe_mini()
    End Sub

    ''' <summary>
    ''' Landscape counterpart of the portrait handler, with the same settings keys, defaults and 42
    ''' mm value offset. Before conversion, every X is shifted by DECX and DECX_Laser and every Y by
    ''' DECY, all in millimetres.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentDosDeChequePaysage.PrintPage
        Dim numBanque As Short
        Dim LargeurCHQ As Single
        numBanque = ComboBanque.SelectedIndex
        LargeurCHQ = reglages.LireReglageBanque(numBanque, "LCH")

        ' DECX_Laser is a form field. It is recomputed at the start of every landscape page, so it
        ' always matches the current LASERCENTRAL and selected bank.
        If LASERCENTRAL = False Then
            DECX_Laser = 0
            DECY_Laser = 0
        Else

            ' This adds half the gap between 210 and the bank's cheque width: an LCH of 175 gives
            ' 17.5, which CShort rounds to even, giving 18.
            DECX_Laser = CShort(((210 - LargeurCHQ) / 2)) ' positionnement horizontal pour imprimante laser
            DECY_Laser = 0
        End If



        Dim decalageHaut As Single
        ' This is the same device query as in the portrait handler, and both handlers write to the
        ' same dpi and margin fields.
        Dim hdc As IntPtr = e.Graphics.GetHdc()
        dpiX = GetDeviceCaps(hdc, LOGPIXELSX)
        dpiY = GetDeviceCaps(hdc, LOGPIXELSY)
        marge_physique_gauche = CSng(GetDeviceCaps(hdc, PHYSICALOFFSETX) / dpiX * 100)
        marge_physique_haute = CSng(GetDeviceCaps(hdc, PHYSICALOFFSETY) / dpiY * 100)
        e.Graphics.ReleaseHdc(hdc)
        decalageHaut = 12.598425197

        If CheckBox2.Checked Then
            Dim X As Single, Y As Single
            Dim X2 As Single, Y2 As Single
            Dim Text As String
            Dim Textc As String

            X = Val(GetSetting("AppCan", "ReglDos", "ncg", "35"))
            Y = Val(GetSetting("AppCan", "ReglDos", "nch", "20"))
            X2 = X + 42
            Y2 = Y
            Text = LBNumCompte.Text
            ' With the defaults, DECX 0, DECY 0 and DECX_Laser 18, the caption lands at (35 + 18)
            ' / 2.54 * 10 = 208.7 and the value at 374.0 hundredths of an inch, before the
            ' physical offset is removed.
            e.Graphics.DrawString(Text, FONTCHOISIE, Brushes.Black, (((X + DECX + DECX_Laser) / 2.54) * 10) - marge_physique_gauche, (((Y + DECY) / 2.54) * 10) - marge_physique_haute - decalageHaut)
            Textc = CBNumCompte.Text
            e.Graphics.DrawString(Textc, FONTCHOISIE, Brushes.Black, (((X2 + DECX + DECX_Laser) / 2.54) * 10) - marge_physique_gauche, (((Y2 + DECY) / 2.54) * 10) - marge_physique_haute - decalageHaut)
        End If
        If CheckBox3.Checked Then

            Dim X As Single, Y As Single
            Dim X2 As Single, Y2 As Single
            Dim Text As String
            Dim Textc As String

            X = Val(GetSetting("AppCan", "ReglDos", "tg", "35"))
            Y = Val(GetSetting("AppCan", "ReglDos", "th", "30"))
            X2 = X + 42
            Y2 = Y
            Text = LBNomTitulaire.Text
            e.Graphics.DrawString(Text, FONTCHOISIE, Brushes.Black, (((X + DECX + DECX_Laser) / 2.54) * 10) - marge_physique_gauche, (((Y + DECY) / 2.54) * 10) - marge_physique_haute - decalageHaut)
            Textc = CBNomTitulaire.Text
            e.Graphics.DrawString(Textc, FONTCHOISIE, Brushes.Black, (((X2 + DECX + DECX_Laser) / 2.54) * 10) - marge_physique_gauche, (((Y2 + DECY) / 2.54) * 10) - marge_physique_haute - decalageHaut)
        End If
        If CheckBox4.Checked Then

            Dim X As Single, Y As Single
            Dim X2 As Single, Y2 As Single
            Dim Text As String
            Dim Textc As String

            X = Val(GetSetting("AppCan", "ReglDos", "dag", "35"))
            Y = Val(GetSetting("AppCan", "ReglDos", "dah", "40"))
            X2 = X + 42
            Y2 = Y
            Text = LBDate.Text
            e.Graphics.DrawString(Text, FONTCHOISIE, Brushes.Black, (((X + DECX + DECX_Laser) / 2.54) * 10) - marge_physique_gauche, (((Y + DECY) / 2.54) * 10) - marge_physique_haute - decalageHaut)
            Textc = TBDate.Text
            e.Graphics.DrawString(Textc, FONTCHOISIE, Brushes.Black, (((X2 + DECX + DECX_Laser) / 2.54) * 10) - marge_physique_gauche, (((Y2 + DECY) / 2.54) * 10) - marge_physique_haute - decalageHaut)
        End If
        If CheckBox5.Checked Then

            Dim X As Single, Y As Single
            Dim X2 As Single, Y2 As Single
            Dim Text As String
            Dim Textc As String

            X = Val(GetSetting("AppCan", "ReglDos", "c1g", "35"))
            Y = Val(GetSetting("AppCan", "ReglDos", "c1h", "50"))
            X2 = X + 42
            Y2 = Y
            Text = LBCommentaire1.Text
            e.Graphics.DrawString(Text, FONTCHOISIE, Brushes.Black, (((X + DECX + DECX_Laser) / 2.54) * 10) - marge_physique_gauche, (((Y + DECY) / 2.54) * 10) - marge_physique_haute - decalageHaut)
            Textc = TBComment1.Text
            ' This has fewer parentheses, but division and multiplication bind before the
            ' subtraction, so it gives the same result as the other lines.
            e.Graphics.DrawString(Textc, FONTCHOISIE, Brushes.Black, (X2 + DECX + DECX_Laser) / 2.54 * 10 - marge_physique_gauche, (Y2 + DECY) / 2.54 * 10 - marge_physique_haute - decalageHaut)
        End If
        If CheckBox6.Checked Then

            Dim X As Single, Y As Single
            Dim X2 As Single, Y2 As Single
            Dim Text As String
            Dim Textc As String

            X = Val(GetSetting("AppCan", "ReglDos", "c2g", "35"))
            Y = Val(GetSetting("AppCan", "ReglDos", "c2h", "60"))
            X2 = X + 42
            Y2 = Y
            Text = LBCommentaire2.Text
            e.Graphics.DrawString(Text, FONTCHOISIE, Brushes.Black, (((X + DECX + DECX_Laser) / 2.54) * 10) - marge_physique_gauche, (((Y + DECY) / 2.54) * 10) - marge_physique_haute - decalageHaut)
            Textc = TBComment2.Text
            e.Graphics.DrawString(Textc, FONTCHOISIE, Brushes.Black, (((X2 + DECX + DECX_Laser) / 2.54) * 10) - marge_physique_gauche, (((Y2 + DECY) / 2.54) * 10) - marge_physique_haute - decalageHaut)
        End If

        If CheckBox7.Checked AndAlso PictureBox4.Image IsNot Nothing Then
            Dim X1 As Single, Y1 As Single
            Dim scalecheck As Single
            Dim bmpLog As Bitmap
            Dim X As Single, Y As Single
            Dim Hauteur As Single, Largeur As Single
            Dim RETOURrien As IntPtr

            X = Val(GetSetting("AppCan", "ReglDos", "sig", "136"))
            Y = Val(GetSetting("AppCan", "ReglDos", "sih", "20"))

            bmpLog = CType(PictureBox4.Image, Bitmap)
            ' The thumbnail goes into PictureBox4b here, whereas the portrait handler puts it in
            ' PictureBox2.
            PictureBox4b.Image = bmpLog.GetThumbnailImage(206, 135, Nothing, RETOURrien)

            Hauteur = 70
            Largeur = (Hauteur) * (PictureBox4.Image.Width / PictureBox4.Image.Height)
            scalecheck = CSng(GetSetting("AppCan", "gen", "siech", "1"))
            Hauteur = Hauteur * scalecheck
            Largeur = Largeur * scalecheck
            ' The signature uses the same DECX, DECX_Laser and DECY shifts as the text, so
            ' changing DECX moves the text and the signature together.
            X1 = (((X + DECX + DECX_Laser) / 2.54) * 10) - marge_physique_gauche
            Y1 = (((Y + DECY) / 2.54) * 10) - marge_physique_haute
            ' The drawn height is fixed at 70 hundredths of an inch times siech and the width
            ' follows the image's aspect ratio. A 400 x 200 image at siech 1 prints 140 x 70.
            e.Graphics.DrawImage(bmpLog, X1, Y1, Largeur, Hauteur)
        End If

        e.HasMorePages = False
    End Sub

End Class
