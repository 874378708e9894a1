Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocumentPaysage = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocumentPortrait = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocumentDosDeChequePaysage = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocumentDosdeChequePortrait = New System.Drawing.Printing.PrintDocument()
        Me.PrintEnveloppePaysage = New System.Drawing.Printing.PrintDocument()
        Me.PrintEnveloppePortrait = New System.Drawing.Printing.PrintDocument()
        Me.PrintPersonnalise = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NouveauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.EnregistrerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AperçuavantimpressionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PersonnaliserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RéglageChèqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RèglagesDosDeChèquesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RèglagesEnveloppesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RéglagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoriqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoriqueDesChèquesImprimésToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SupprimerLhistoriqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpressionEnMasseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SommaireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommanderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionComplèteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DévérToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContacterLauteurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ÀproposdeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBanque = New System.Windows.Forms.ComboBox()
        Me.LabelOrdre = New System.Windows.Forms.Label()
        Me.ComboOrdre = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextChiffre = New System.Windows.Forms.TextBox()
        Me.LabelDevise = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxSommeChiffre = New System.Windows.Forms.TextBox()
        Me.LabelDate = New System.Windows.Forms.Label()
        Me.TextDate = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.LabelLieu = New System.Windows.Forms.Label()
        Me.ComboMemo = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Charger = New System.Windows.Forms.Button()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonHoriz = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVert = New System.Windows.Forms.RadioButton()
        Me.PictureBoxHoriz = New System.Windows.Forms.PictureBox()
        Me.PictureBoxVert = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.LBNumCompte = New System.Windows.Forms.TextBox()
        Me.CBNumCompte = New System.Windows.Forms.ComboBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.LBNomTitulaire = New System.Windows.Forms.TextBox()
        Me.CBNomTitulaire = New System.Windows.Forms.ComboBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.LBDate = New System.Windows.Forms.TextBox()
        Me.TBDate = New System.Windows.Forms.TextBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.LBCommentaire1 = New System.Windows.Forms.TextBox()
        Me.TBComment1 = New System.Windows.Forms.TextBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.LBCommentaire2 = New System.Windows.Forms.TextBox()
        Me.TBComment2 = New System.Windows.Forms.TextBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CBNbCopies = New System.Windows.Forms.NumericUpDown()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.PictureBox4b = New System.Windows.Forms.PictureBox()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.Aperçu = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox10a = New System.Windows.Forms.CheckBox()
        Me.Label7b = New System.Windows.Forms.Label()
        Me.ComboBox2a = New System.Windows.Forms.ComboBox()
        Me.CheckBox10b = New System.Windows.Forms.CheckBox()
        Me.Label7c = New System.Windows.Forms.Label()
        Me.ComboBox2b = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboDest1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboDest2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboDest3 = New System.Windows.Forms.ComboBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboDest4 = New System.Windows.Forms.ComboBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboDest5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5b = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CBNbCopies2 = New System.Windows.Forms.NumericUpDown()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PrintPreviewControl2 = New System.Windows.Forms.PrintPreviewControl()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6b = New System.Windows.Forms.PictureBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7b = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CBNbCopies3 = New System.Windows.Forms.NumericUpDown()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBoxHoriz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxVert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBNbCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4b, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBNbCopies2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBNbCopies3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HistoriqueToolStripMenuItem, Me.ImpressionEnMasseToolStripMenuItem, Me.AideToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NouveauToolStripMenuItem, Me.OuvrirToolStripMenuItem, Me.toolStripSeparator, Me.EnregistrerToolStripMenuItem, Me.toolStripSeparator1, Me.ImprimerToolStripMenuItem, Me.AperçuavantimpressionToolStripMenuItem, Me.toolStripSeparator2, Me.QuitterToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.FichierToolStripMenuItem.Text = "&Fichier"
        Me.FichierToolStripMenuItem.Visible = False
        '
        'NouveauToolStripMenuItem
        '
        Me.NouveauToolStripMenuItem.Name = "NouveauToolStripMenuItem"
        Me.NouveauToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.NouveauToolStripMenuItem.Text = "&Nouveau"
        Me.NouveauToolStripMenuItem.Visible = False
        '
        'OuvrirToolStripMenuItem
        '
        Me.OuvrirToolStripMenuItem.Name = "OuvrirToolStripMenuItem"
        Me.OuvrirToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.OuvrirToolStripMenuItem.Text = "&Ouvrir"
        Me.OuvrirToolStripMenuItem.Visible = False
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(185, 6)
        Me.toolStripSeparator.Visible = False
        '
        'EnregistrerToolStripMenuItem
        '
        Me.EnregistrerToolStripMenuItem.Name = "EnregistrerToolStripMenuItem"
        Me.EnregistrerToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.EnregistrerToolStripMenuItem.Text = "&Enregistrer"
        Me.EnregistrerToolStripMenuItem.Visible = False
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(185, 6)
        Me.toolStripSeparator1.Visible = False
        '
        'ImprimerToolStripMenuItem
        '
        Me.ImprimerToolStripMenuItem.Name = "ImprimerToolStripMenuItem"
        Me.ImprimerToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ImprimerToolStripMenuItem.Text = "&Imprimer"
        Me.ImprimerToolStripMenuItem.Visible = False
        '
        'AperçuavantimpressionToolStripMenuItem
        '
        Me.AperçuavantimpressionToolStripMenuItem.Name = "AperçuavantimpressionToolStripMenuItem"
        Me.AperçuavantimpressionToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.AperçuavantimpressionToolStripMenuItem.Text = "Aperçu a&vant impression"
        Me.AperçuavantimpressionToolStripMenuItem.Visible = False
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(185, 6)
        Me.toolStripSeparator2.Visible = False
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.QuitterToolStripMenuItem.Text = "&Quitter"
        Me.QuitterToolStripMenuItem.Visible = False
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PersonnaliserToolStripMenuItem, Me.RéglageChèqueToolStripMenuItem, Me.RèglagesDosDeChèquesToolStripMenuItem, Me.RèglagesEnveloppesToolStripMenuItem, Me.ToolStripMenuItem2, Me.RéglagesToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'PersonnaliserToolStripMenuItem
        '
        Me.PersonnaliserToolStripMenuItem.Name = "PersonnaliserToolStripMenuItem"
        Me.PersonnaliserToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.PersonnaliserToolStripMenuItem.Text = "&Personnaliser"
        Me.PersonnaliserToolStripMenuItem.Visible = False
        '
        'RéglageChèqueToolStripMenuItem
        '
        Me.RéglageChèqueToolStripMenuItem.Name = "RéglageChèqueToolStripMenuItem"
        Me.RéglageChèqueToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.RéglageChèqueToolStripMenuItem.Text = "Réglages du chèque..."
        '
        'RèglagesDosDeChèquesToolStripMenuItem
        '
        Me.RèglagesDosDeChèquesToolStripMenuItem.Name = "RèglagesDosDeChèquesToolStripMenuItem"
        Me.RèglagesDosDeChèquesToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.RèglagesDosDeChèquesToolStripMenuItem.Text = "Réglages du dos de chèque..."
        '
        'RèglagesEnveloppesToolStripMenuItem
        '
        Me.RèglagesEnveloppesToolStripMenuItem.Name = "RèglagesEnveloppesToolStripMenuItem"
        Me.RèglagesEnveloppesToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.RèglagesEnveloppesToolStripMenuItem.Text = "Réglages des enveloppes..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(307, 22)
        Me.ToolStripMenuItem2.Text = "Réglages de l'impression personnalisée..."
        '
        'RéglagesToolStripMenuItem
        '
        Me.RéglagesToolStripMenuItem.Name = "RéglagesToolStripMenuItem"
        Me.RéglagesToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.RéglagesToolStripMenuItem.Text = "Réglages généraux..."
        '
        'HistoriqueToolStripMenuItem
        '
        Me.HistoriqueToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HistoriqueDesChèquesImprimésToolStripMenuItem, Me.ToolStripSeparator3, Me.SupprimerLhistoriqueToolStripMenuItem})
        Me.HistoriqueToolStripMenuItem.Name = "HistoriqueToolStripMenuItem"
        Me.HistoriqueToolStripMenuItem.Size = New System.Drawing.Size(97, 20)
        Me.HistoriqueToolStripMenuItem.Text = "&Historique"
        '
        'HistoriqueDesChèquesImprimésToolStripMenuItem
        '
        Me.HistoriqueDesChèquesImprimésToolStripMenuItem.Name = "HistoriqueDesChèquesImprimésToolStripMenuItem"
        Me.HistoriqueDesChèquesImprimésToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.HistoriqueDesChèquesImprimésToolStripMenuItem.Text = "Historique des chèques imprimés..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(255, 6)
        '
        'SupprimerLhistoriqueToolStripMenuItem
        '
        Me.SupprimerLhistoriqueToolStripMenuItem.Name = "SupprimerLhistoriqueToolStripMenuItem"
        Me.SupprimerLhistoriqueToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.SupprimerLhistoriqueToolStripMenuItem.Text = "Supprimer l'historique"
        '
        'ImpressionEnMasseToolStripMenuItem
        '
        Me.ImpressionEnMasseToolStripMenuItem.Name = "ImpressionEnMasseToolStripMenuItem"
        Me.ImpressionEnMasseToolStripMenuItem.Size = New System.Drawing.Size(160, 20)
        Me.ImpressionEnMasseToolStripMenuItem.Text = "Impression en &masse"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SommaireToolStripMenuItem, Me.toolStripSeparator5, Me.CommanderToolStripMenuItem, Me.ContacterLauteurToolStripMenuItem, Me.ToolStripMenuItem1, Me.ÀproposdeToolStripMenuItem})
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.AideToolStripMenuItem.Text = "&Aide"
        '
        'SommaireToolStripMenuItem
        '
        Me.SommaireToolStripMenuItem.Name = "SommaireToolStripMenuItem"
        Me.SommaireToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SommaireToolStripMenuItem.Text = "&Sommaire"
        Me.SommaireToolStripMenuItem.Visible = False
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(143, 6)
        Me.toolStripSeparator5.Visible = False
        '
        'CommanderToolStripMenuItem
        '
        Me.CommanderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionComplèteToolStripMenuItem, Me.DévérToolStripMenuItem})
        Me.CommanderToolStripMenuItem.Name = "CommanderToolStripMenuItem"
        Me.CommanderToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.CommanderToolStripMenuItem.Text = "&Commander"
        '
        'VersionComplèteToolStripMenuItem
        '
        Me.VersionComplèteToolStripMenuItem.Name = "VersionComplèteToolStripMenuItem"
        Me.VersionComplèteToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.VersionComplèteToolStripMenuItem.Text = "Version complète..."
        '
        'DévérToolStripMenuItem
        '
        Me.DévérToolStripMenuItem.Name = "DévérToolStripMenuItem"
        Me.DévérToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.DévérToolStripMenuItem.Text = "Déverrouiller le logiciel..."
        '
        'ContacterLauteurToolStripMenuItem
        '
        Me.ContacterLauteurToolStripMenuItem.Name = "ContacterLauteurToolStripMenuItem"
        Me.ContacterLauteurToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ContacterLauteurToolStripMenuItem.Text = "Contacter l'auteur"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(143, 6)
        Me.ToolStripMenuItem1.Visible = False
        '
        'ÀproposdeToolStripMenuItem
        '
        Me.ÀproposdeToolStripMenuItem.Name = "ÀproposdeToolStripMenuItem"
        Me.ÀproposdeToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ÀproposdeToolStripMenuItem.Text = "À &propos de..."
        Me.ÀproposdeToolStripMenuItem.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(800, 513)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.ComboBanque)
        Me.TabPage1.Controls.Add(Me.LabelOrdre)
        Me.TabPage1.Controls.Add(Me.ComboOrdre)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextChiffre)
        Me.TabPage1.Controls.Add(Me.LabelDevise)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TextBoxSommeChiffre)
        Me.TabPage1.Controls.Add(Me.LabelDate)
        Me.TabPage1.Controls.Add(Me.TextDate)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.LabelLieu)
        Me.TabPage1.Controls.Add(Me.ComboMemo)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Charger)
        Me.TabPage1.Controls.Add(Me.PictureBox8)
        Me.TabPage1.Controls.Add(Me.PictureBox9)
        Me.TabPage1.Controls.Add(Me.PictureBox10)
        Me.TabPage1.Controls.Add(Me.PictureBox11)
        Me.TabPage1.Controls.Add(Me.PictureBox12)
        Me.TabPage1.Controls.Add(Me.PictureBox13)
        Me.TabPage1.Controls.Add(Me.PictureBox14)
        Me.TabPage1.Controls.Add(Me.PictureBox15)
        Me.TabPage1.Controls.Add(Me.PictureBox16)
        Me.TabPage1.Controls.Add(Me.PictureBox17)
        Me.TabPage1.Controls.Add(Me.PictureBox18)
        Me.TabPage1.Controls.Add(Me.PictureBox19)
        Me.TabPage1.Controls.Add(Me.PictureBox21)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.PictureBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.PictureBox23)
        Me.TabPage1.Controls.Add(Me.PictureBox20)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(792, 487)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Chèque"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.CBNbCopies)
        Me.TabPage2.Controls.Add(Me.Button9)
        Me.TabPage2.Controls.Add(Me.Button10)
        Me.TabPage2.Controls.Add(Me.Button8)
        Me.TabPage2.Controls.Add(Me.PictureBox4b)
        Me.TabPage2.Controls.Add(Me.PrintPreviewControl1)
        Me.TabPage2.Controls.Add(Me.Aperçu)
        Me.TabPage2.Controls.Add(Me.Button11)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(792, 487)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dos du chèque"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.ComboBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.CheckBox8)
        Me.TabPage3.Controls.Add(Me.Button17)
        Me.TabPage3.Controls.Add(Me.PictureBox5)
        Me.TabPage3.Controls.Add(Me.PictureBox5b)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.CBNbCopies2)
        Me.TabPage3.Controls.Add(Me.Button15)
        Me.TabPage3.Controls.Add(Me.Button16)
        Me.TabPage3.Controls.Add(Me.Button13)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.PrintPreviewControl2)
        Me.TabPage3.Controls.Add(Me.Button14)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(792, 487)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Enveloppe"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TabPage4.Controls.Add(Me.CheckBox16)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.TextBox6)
        Me.TabPage4.Controls.Add(Me.CheckBox17)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.TextBox7)
        Me.TabPage4.Controls.Add(Me.CheckBox18)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.TextBox8)
        Me.TabPage4.Controls.Add(Me.CheckBox19)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.TextBox9)
        Me.TabPage4.Controls.Add(Me.CheckBox20)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.TextBox10)
        Me.TabPage4.Controls.Add(Me.CheckBox21)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.TextBox11)
        Me.TabPage4.Controls.Add(Me.CheckBox22)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.TextBox12)
        Me.TabPage4.Controls.Add(Me.CheckBox23)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.TextBox13)
        Me.TabPage4.Controls.Add(Me.CheckBox24)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.TextBox14)
        Me.TabPage4.Controls.Add(Me.CheckBox25)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.TextBox15)
        Me.TabPage4.Controls.Add(Me.CheckBox26)
        Me.TabPage4.Controls.Add(Me.Button12)
        Me.TabPage4.Controls.Add(Me.PictureBox6)
        Me.TabPage4.Controls.Add(Me.PictureBox6b)
        Me.TabPage4.Controls.Add(Me.CheckBox27)
        Me.TabPage4.Controls.Add(Me.Button18)
        Me.TabPage4.Controls.Add(Me.PictureBox7)
        Me.TabPage4.Controls.Add(Me.PictureBox7b)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.NumericUpDown1)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.NumericUpDown2)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.CBNbCopies3)
        Me.TabPage4.Controls.Add(Me.Button19)
        Me.TabPage4.Controls.Add(Me.Button21)
        Me.TabPage4.Controls.Add(Me.Button20)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(792, 487)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Impression personnalisée"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Format du chèque :"
        '
        'ComboBanque
        '
        Me.ComboBanque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBanque.FormattingEnabled = True
        Me.ComboBanque.Items.AddRange(New Object() {"Format standard", "Grand format", "Format adaptable"})
        Me.ComboBanque.Location = New System.Drawing.Point(130, 12)
        Me.ComboBanque.Name = "ComboBanque"
        Me.ComboBanque.Size = New System.Drawing.Size(200, 21)
        Me.ComboBanque.TabIndex = 1
        '
        'LabelOrdre
        '
        Me.LabelOrdre.AutoSize = True
        Me.LabelOrdre.BackColor = System.Drawing.Color.White
        Me.LabelOrdre.Location = New System.Drawing.Point(24, 62)
        Me.LabelOrdre.Name = "LabelOrdre"
        Me.LabelOrdre.Size = New System.Drawing.Size(110, 13)
        Me.LabelOrdre.TabIndex = 2
        Me.LabelOrdre.Text = "Payez à l'ordre de :"
        '
        'ComboOrdre
        '
        Me.ComboOrdre.FormattingEnabled = True
        Me.ComboOrdre.Location = New System.Drawing.Point(150, 58)
        Me.ComboOrdre.Name = "ComboOrdre"
        Me.ComboOrdre.Size = New System.Drawing.Size(375, 21)
        Me.ComboOrdre.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(24, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Montant en chiffres :"
        '
        'TextChiffre
        '
        Me.TextChiffre.Location = New System.Drawing.Point(150, 94)
        Me.TextChiffre.Name = "TextChiffre"
        Me.TextChiffre.Size = New System.Drawing.Size(140, 20)
        Me.TextChiffre.TabIndex = 5
        Me.TextChiffre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelDevise
        '
        Me.LabelDevise.AutoSize = True
        Me.LabelDevise.BackColor = System.Drawing.Color.White
        Me.LabelDevise.Location = New System.Drawing.Point(295, 97)
        Me.LabelDevise.Name = "LabelDevise"
        Me.LabelDevise.Size = New System.Drawing.Size(13, 13)
        Me.LabelDevise.TabIndex = 6
        Me.LabelDevise.Text = "$"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(24, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Montant en lettres :"
        '
        'TextBoxSommeChiffre
        '
        Me.TextBoxSommeChiffre.Location = New System.Drawing.Point(150, 129)
        Me.TextBoxSommeChiffre.Multiline = True
        Me.TextBoxSommeChiffre.Name = "TextBoxSommeChiffre"
        Me.TextBoxSommeChiffre.Size = New System.Drawing.Size(375, 36)
        Me.TextBoxSommeChiffre.TabIndex = 8
        '
        'LabelDate
        '
        Me.LabelDate.AutoSize = True
        Me.LabelDate.BackColor = System.Drawing.Color.White
        Me.LabelDate.Location = New System.Drawing.Point(24, 184)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(36, 13)
        Me.LabelDate.TabIndex = 9
        Me.LabelDate.Text = "Date :"
        '
        'TextDate
        '
        Me.TextDate.Location = New System.Drawing.Point(150, 181)
        Me.TextDate.Name = "TextDate"
        Me.TextDate.Size = New System.Drawing.Size(140, 20)
        Me.TextDate.TabIndex = 10
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(296, 179)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(85, 23)
        Me.Button7.TabIndex = 11
        Me.Button7.Text = "Aujourd'hui"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'LabelLieu
        '
        Me.LabelLieu.AutoSize = True
        Me.LabelLieu.BackColor = System.Drawing.Color.White
        Me.LabelLieu.Location = New System.Drawing.Point(24, 219)
        Me.LabelLieu.Name = "LabelLieu"
        Me.LabelLieu.Size = New System.Drawing.Size(40, 13)
        Me.LabelLieu.TabIndex = 12
        Me.LabelLieu.Text = "Mémo :"
        '
        'ComboMemo
        '
        Me.ComboMemo.FormattingEnabled = True
        Me.ComboMemo.Location = New System.Drawing.Point(150, 215)
        Me.ComboMemo.Name = "ComboMemo"
        Me.ComboMemo.Size = New System.Drawing.Size(375, 21)
        Me.ComboMemo.TabIndex = 13
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(24, 260)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox1.TabIndex = 14
        Me.CheckBox1.Text = "Imprimer la signature"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(200, 246)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(150, 45)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 15
        '
        'Charger
        '
        Me.Charger.Location = New System.Drawing.Point(360, 257)
        Me.Charger.Name = "Charger"
        Me.Charger.Size = New System.Drawing.Size(85, 23)
        Me.Charger.TabIndex = 16
        Me.Charger.Text = "Charger..."
        Me.Charger.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(20, 300)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox8.TabIndex = 17
        Me.PictureBox8.Visible = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(60, 300)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox9.TabIndex = 18
        Me.PictureBox9.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(100, 300)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox10.TabIndex = 19
        Me.PictureBox10.Visible = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(140, 300)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox11.TabIndex = 20
        Me.PictureBox11.Visible = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(180, 300)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox12.TabIndex = 21
        Me.PictureBox12.Visible = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(220, 300)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox13.TabIndex = 22
        Me.PictureBox13.Visible = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(260, 300)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox14.TabIndex = 23
        Me.PictureBox14.Visible = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(300, 300)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox15.TabIndex = 24
        Me.PictureBox15.Visible = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Location = New System.Drawing.Point(340, 300)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox16.TabIndex = 25
        Me.PictureBox16.Visible = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Location = New System.Drawing.Point(380, 300)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox17.TabIndex = 26
        Me.PictureBox17.Visible = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Location = New System.Drawing.Point(420, 300)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox18.TabIndex = 27
        Me.PictureBox18.Visible = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Location = New System.Drawing.Point(460, 300)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox19.TabIndex = 28
        Me.PictureBox19.Visible = False
        '
        'PictureBox21
        '
        Me.PictureBox21.Location = New System.Drawing.Point(500, 300)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox21.TabIndex = 29
        Me.PictureBox21.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(360, 246)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(150, 45)
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(12, 45)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(530, 260)
        Me.PictureBox3.TabIndex = 31
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButtonHoriz)
        Me.GroupBox8.Controls.Add(Me.RadioButtonVert)
        Me.GroupBox8.Controls.Add(Me.PictureBoxHoriz)
        Me.GroupBox8.Controls.Add(Me.PictureBoxVert)
        Me.GroupBox8.Location = New System.Drawing.Point(560, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(215, 160)
        Me.GroupBox8.TabIndex = 32
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Orientation de l'impression"
        '
        'RadioButtonHoriz
        '
        Me.RadioButtonHoriz.AutoSize = True
        Me.RadioButtonHoriz.Location = New System.Drawing.Point(12, 20)
        Me.RadioButtonHoriz.Name = "RadioButtonHoriz"
        Me.RadioButtonHoriz.Size = New System.Drawing.Size(80, 17)
        Me.RadioButtonHoriz.TabIndex = 0
        Me.RadioButtonHoriz.TabStop = True
        Me.RadioButtonHoriz.Text = "Horizontale"
        Me.RadioButtonHoriz.UseVisualStyleBackColor = True
        '
        'RadioButtonVert
        '
        Me.RadioButtonVert.AutoSize = True
        Me.RadioButtonVert.Location = New System.Drawing.Point(115, 20)
        Me.RadioButtonVert.Name = "RadioButtonVert"
        Me.RadioButtonVert.Size = New System.Drawing.Size(67, 17)
        Me.RadioButtonVert.TabIndex = 1
        Me.RadioButtonVert.TabStop = True
        Me.RadioButtonVert.Text = "Verticale"
        Me.RadioButtonVert.UseVisualStyleBackColor = True
        '
        'PictureBoxHoriz
        '
        Me.PictureBoxHoriz.BackColor = System.Drawing.Color.White
        Me.PictureBoxHoriz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxHoriz.Location = New System.Drawing.Point(42, 62)
        Me.PictureBoxHoriz.Name = "PictureBoxHoriz"
        Me.PictureBoxHoriz.Size = New System.Drawing.Size(130, 60)
        Me.PictureBoxHoriz.TabIndex = 2
        '
        'PictureBoxVert
        '
        Me.PictureBoxVert.BackColor = System.Drawing.Color.White
        Me.PictureBoxVert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxVert.Location = New System.Drawing.Point(77, 45)
        Me.PictureBoxVert.Name = "PictureBoxVert"
        Me.PictureBoxVert.Size = New System.Drawing.Size(60, 105)
        Me.PictureBoxVert.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(560, 180)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(215, 30)
        Me.Button1.TabIndex = 33
        Me.Button1.Text = "Aperçu avant impression"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(560, 215)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(215, 30)
        Me.Button4.TabIndex = 34
        Me.Button4.Text = "Imprimer"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(560, 250)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(215, 30)
        Me.Button5.TabIndex = 35
        Me.Button5.Text = "Mise en page"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(560, 285)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(215, 30)
        Me.Button6.TabIndex = 36
        Me.Button6.Text = "Réglages du chèque"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'PictureBox23
        '
        Me.PictureBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox23.Location = New System.Drawing.Point(560, 330)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox23.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.PictureBox23, "Impression en masse")
        '
        'PictureBox20
        '
        Me.PictureBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox20.Location = New System.Drawing.Point(618, 330)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox20.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.PictureBox20, "Historique des chèques imprimés")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.LBNumCompte)
        Me.GroupBox1.Controls.Add(Me.CBNumCompte)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.LBNomTitulaire)
        Me.GroupBox1.Controls.Add(Me.CBNomTitulaire)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.LBDate)
        Me.GroupBox1.Controls.Add(Me.TBDate)
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.LBCommentaire1)
        Me.GroupBox1.Controls.Add(Me.TBComment1)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.LBCommentaire2)
        Me.GroupBox1.Controls.Add(Me.TBComment2)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 225)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lignes imprimées au dos"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(10, 25)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'LBNumCompte
        '
        Me.LBNumCompte.Location = New System.Drawing.Point(30, 22)
        Me.LBNumCompte.Name = "LBNumCompte"
        Me.LBNumCompte.Size = New System.Drawing.Size(120, 20)
        Me.LBNumCompte.TabIndex = 1
        Me.LBNumCompte.Text = "Numéro de compte :"
        '
        'CBNumCompte
        '
        Me.CBNumCompte.FormattingEnabled = True
        Me.CBNumCompte.Location = New System.Drawing.Point(155, 22)
        Me.CBNumCompte.Name = "CBNumCompte"
        Me.CBNumCompte.Size = New System.Drawing.Size(195, 21)
        Me.CBNumCompte.TabIndex = 2
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(10, 55)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'LBNomTitulaire
        '
        Me.LBNomTitulaire.Location = New System.Drawing.Point(30, 52)
        Me.LBNomTitulaire.Name = "LBNomTitulaire"
        Me.LBNomTitulaire.Size = New System.Drawing.Size(120, 20)
        Me.LBNomTitulaire.TabIndex = 4
        Me.LBNomTitulaire.Text = "Titulaire :"
        '
        'CBNomTitulaire
        '
        Me.CBNomTitulaire.FormattingEnabled = True
        Me.CBNomTitulaire.Location = New System.Drawing.Point(155, 52)
        Me.CBNomTitulaire.Name = "CBNomTitulaire"
        Me.CBNomTitulaire.Size = New System.Drawing.Size(195, 21)
        Me.CBNomTitulaire.TabIndex = 5
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(10, 85)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 6
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'LBDate
        '
        Me.LBDate.Location = New System.Drawing.Point(30, 82)
        Me.LBDate.Name = "LBDate"
        Me.LBDate.Size = New System.Drawing.Size(120, 20)
        Me.LBDate.TabIndex = 7
        Me.LBDate.Text = "Date :"
        '
        'TBDate
        '
        Me.TBDate.Location = New System.Drawing.Point(155, 82)
        Me.TBDate.Name = "TBDate"
        Me.TBDate.Size = New System.Drawing.Size(110, 20)
        Me.TBDate.TabIndex = 8
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(270, 81)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(80, 23)
        Me.Button22.TabIndex = 9
        Me.Button22.Text = "Aujourd'hui"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(10, 115)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 10
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'LBCommentaire1
        '
        Me.LBCommentaire1.Location = New System.Drawing.Point(30, 112)
        Me.LBCommentaire1.Name = "LBCommentaire1"
        Me.LBCommentaire1.Size = New System.Drawing.Size(120, 20)
        Me.LBCommentaire1.TabIndex = 11
        Me.LBCommentaire1.Text = "Commentaire 1 :"
        '
        'TBComment1
        '
        Me.TBComment1.Location = New System.Drawing.Point(155, 112)
        Me.TBComment1.Name = "TBComment1"
        Me.TBComment1.Size = New System.Drawing.Size(195, 20)
        Me.TBComment1.TabIndex = 12
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(10, 145)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 13
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'LBCommentaire2
        '
        Me.LBCommentaire2.Location = New System.Drawing.Point(30, 142)
        Me.LBCommentaire2.Name = "LBCommentaire2"
        Me.LBCommentaire2.Size = New System.Drawing.Size(120, 20)
        Me.LBCommentaire2.TabIndex = 14
        Me.LBCommentaire2.Text = "Commentaire 2 :"
        '
        'TBComment2
        '
        Me.TBComment2.Location = New System.Drawing.Point(155, 142)
        Me.TBComment2.Name = "TBComment2"
        Me.TBComment2.Size = New System.Drawing.Size(195, 20)
        Me.TBComment2.TabIndex = 15
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(10, 182)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(75, 17)
        Me.CheckBox7.TabIndex = 16
        Me.CheckBox7.Text = "Signature"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(90, 178)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 23)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Charger..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(185, 168)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(150, 45)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 246)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Nombre de copies :"
        '
        'CBNbCopies
        '
        Me.CBNbCopies.Location = New System.Drawing.Point(130, 243)
        Me.CBNbCopies.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CBNbCopies.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CBNbCopies.Name = "CBNbCopies"
        Me.CBNbCopies.Size = New System.Drawing.Size(60, 20)
        Me.CBNbCopies.TabIndex = 2
        Me.CBNbCopies.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(6, 280)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(175, 30)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "Aperçu avant impression"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(191, 280)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(175, 30)
        Me.Button10.TabIndex = 4
        Me.Button10.Text = "Imprimer"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(6, 318)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(175, 30)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = "Réglages du dos"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'PictureBox4b
        '
        Me.PictureBox4b.Location = New System.Drawing.Point(191, 318)
        Me.PictureBox4b.Name = "PictureBox4b"
        Me.PictureBox4b.Size = New System.Drawing.Size(150, 45)
        Me.PictureBox4b.TabIndex = 6
        Me.PictureBox4b.Visible = False
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(372, 6)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(412, 440)
        Me.PrintPreviewControl1.Zoom = 0.6R
        '
        'Aperçu
        '
        Me.Aperçu.Location = New System.Drawing.Point(372, 452)
        Me.Aperçu.Name = "Aperçu"
        Me.Aperçu.Size = New System.Drawing.Size(134, 25)
        Me.Aperçu.TabIndex = 8
        Me.Aperçu.Text = "Aperçu du dos"
        Me.Aperçu.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(511, 452)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(134, 25)
        Me.Button11.TabIndex = 9
        Me.Button11.Text = "Aperçu du recto"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(650, 452)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(134, 25)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Recto (paysage)"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Format de l'enveloppe :"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"DL (220 x 110 mm)", "C5 (229 x 162 mm)"})
        Me.ComboBox3.Location = New System.Drawing.Point(140, 9)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(226, 21)
        Me.ComboBox3.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.CheckBox10)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox10a)
        Me.GroupBox2.Controls.Add(Me.Label7b)
        Me.GroupBox2.Controls.Add(Me.ComboBox2a)
        Me.GroupBox2.Controls.Add(Me.CheckBox10b)
        Me.GroupBox2.Controls.Add(Me.Label7c)
        Me.GroupBox2.Controls.Add(Me.ComboBox2b)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 38)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 132)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Expéditeur"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(10, 23)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 0
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(30, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Ligne 1"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(80, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(10, 50)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 3
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(30, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Ligne 2"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(80, 47)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox2.TabIndex = 5
        '
        'CheckBox10a
        '
        Me.CheckBox10a.AutoSize = True
        Me.CheckBox10a.Location = New System.Drawing.Point(10, 77)
        Me.CheckBox10a.Name = "CheckBox10a"
        Me.CheckBox10a.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10a.TabIndex = 6
        Me.CheckBox10a.UseVisualStyleBackColor = True
        '
        'Label7b
        '
        Me.Label7b.AutoSize = True
        Me.Label7b.Location = New System.Drawing.Point(30, 78)
        Me.Label7b.Name = "Label7b"
        Me.Label7b.Size = New System.Drawing.Size(43, 13)
        Me.Label7b.TabIndex = 7
        Me.Label7b.Text = "Ligne 3"
        '
        'ComboBox2a
        '
        Me.ComboBox2a.FormattingEnabled = True
        Me.ComboBox2a.Location = New System.Drawing.Point(80, 74)
        Me.ComboBox2a.Name = "ComboBox2a"
        Me.ComboBox2a.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox2a.TabIndex = 8
        '
        'CheckBox10b
        '
        Me.CheckBox10b.AutoSize = True
        Me.CheckBox10b.Location = New System.Drawing.Point(10, 104)
        Me.CheckBox10b.Name = "CheckBox10b"
        Me.CheckBox10b.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10b.TabIndex = 9
        Me.CheckBox10b.UseVisualStyleBackColor = True
        '
        'Label7c
        '
        Me.Label7c.AutoSize = True
        Me.Label7c.Location = New System.Drawing.Point(30, 105)
        Me.Label7c.Name = "Label7c"
        Me.Label7c.Size = New System.Drawing.Size(43, 13)
        Me.Label7c.TabIndex = 10
        Me.Label7c.Text = "Ligne 4"
        '
        'ComboBox2b
        '
        Me.ComboBox2b.FormattingEnabled = True
        Me.ComboBox2b.Location = New System.Drawing.Point(80, 101)
        Me.ComboBox2b.Name = "ComboBox2b"
        Me.ComboBox2b.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox2b.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox11)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.ComboDest1)
        Me.GroupBox3.Controls.Add(Me.CheckBox12)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.ComboDest2)
        Me.GroupBox3.Controls.Add(Me.CheckBox13)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.ComboDest3)
        Me.GroupBox3.Controls.Add(Me.CheckBox14)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.ComboDest4)
        Me.GroupBox3.Controls.Add(Me.CheckBox15)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.ComboDest5)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 176)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(360, 159)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Destinataire"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(10, 23)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 0
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(30, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Ligne 1"
        '
        'ComboDest1
        '
        Me.ComboDest1.FormattingEnabled = True
        Me.ComboDest1.Location = New System.Drawing.Point(80, 20)
        Me.ComboDest1.Name = "ComboDest1"
        Me.ComboDest1.Size = New System.Drawing.Size(270, 21)
        Me.ComboDest1.TabIndex = 2
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(10, 50)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 3
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(30, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Ligne 2"
        '
        'ComboDest2
        '
        Me.ComboDest2.FormattingEnabled = True
        Me.ComboDest2.Location = New System.Drawing.Point(80, 47)
        Me.ComboDest2.Name = "ComboDest2"
        Me.ComboDest2.Size = New System.Drawing.Size(270, 21)
        Me.ComboDest2.TabIndex = 5
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(10, 77)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox13.TabIndex = 6
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(30, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Ligne 3"
        '
        'ComboDest3
        '
        Me.ComboDest3.FormattingEnabled = True
        Me.ComboDest3.Location = New System.Drawing.Point(80, 74)
        Me.ComboDest3.Name = "ComboDest3"
        Me.ComboDest3.Size = New System.Drawing.Size(270, 21)
        Me.ComboDest3.TabIndex = 8
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(10, 104)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox14.TabIndex = 9
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(30, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Ligne 4"
        '
        'ComboDest4
        '
        Me.ComboDest4.FormattingEnabled = True
        Me.ComboDest4.Location = New System.Drawing.Point(80, 101)
        Me.ComboDest4.Name = "ComboDest4"
        Me.ComboDest4.Size = New System.Drawing.Size(270, 21)
        Me.ComboDest4.TabIndex = 11
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(10, 131)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox15.TabIndex = 12
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(30, 132)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Ligne 5"
        '
        'ComboDest5
        '
        Me.ComboDest5.FormattingEnabled = True
        Me.ComboDest5.Location = New System.Drawing.Point(80, 128)
        Me.ComboDest5.Name = "ComboDest5"
        Me.ComboDest5.Size = New System.Drawing.Size(270, 21)
        Me.ComboDest5.TabIndex = 14
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(12, 359)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox8.TabIndex = 4
        Me.CheckBox8.Text = "Logo"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(75, 355)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(85, 23)
        Me.Button17.TabIndex = 5
        Me.Button17.Text = "Charger..."
        Me.Button17.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.White
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(175, 343)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(150, 45)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 6
        '
        'PictureBox5b
        '
        Me.PictureBox5b.Location = New System.Drawing.Point(175, 343)
        Me.PictureBox5b.Name = "PictureBox5b"
        Me.PictureBox5b.Size = New System.Drawing.Size(150, 45)
        Me.PictureBox5b.TabIndex = 7
        Me.PictureBox5b.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 403)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Nombre de copies :"
        '
        'CBNbCopies2
        '
        Me.CBNbCopies2.Location = New System.Drawing.Point(130, 400)
        Me.CBNbCopies2.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CBNbCopies2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CBNbCopies2.Name = "CBNbCopies2"
        Me.CBNbCopies2.Size = New System.Drawing.Size(60, 20)
        Me.CBNbCopies2.TabIndex = 9
        Me.CBNbCopies2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(6, 435)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(175, 30)
        Me.Button15.TabIndex = 10
        Me.Button15.Text = "Aperçu avant impression"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(191, 435)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(175, 30)
        Me.Button16.TabIndex = 11
        Me.Button16.Text = "Imprimer"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(191, 397)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(175, 30)
        Me.Button13.TabIndex = 12
        Me.Button13.Text = "Réglages de l'enveloppe"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(372, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(115, 13)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "Aperçu de l'enveloppe"
        '
        'PrintPreviewControl2
        '
        Me.PrintPreviewControl2.AutoZoom = False
        Me.PrintPreviewControl2.Location = New System.Drawing.Point(372, 30)
        Me.PrintPreviewControl2.Name = "PrintPreviewControl2"
        Me.PrintPreviewControl2.Size = New System.Drawing.Size(412, 416)
        Me.PrintPreviewControl2.Zoom = 0.47R
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(372, 452)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(134, 25)
        Me.Button14.TabIndex = 15
        Me.Button14.Text = "Actualiser l'aperçu"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(12, 15)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox16.TabIndex = 0
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(32, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Champ 1"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(90, 12)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(300, 20)
        Me.TextBox6.TabIndex = 2
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(12, 42)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox17.TabIndex = 3
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(32, 43)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Champ 2"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(90, 39)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(300, 20)
        Me.TextBox7.TabIndex = 5
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(12, 69)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox18.TabIndex = 6
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(32, 70)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Champ 3"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(90, 66)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(300, 20)
        Me.TextBox8.TabIndex = 8
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(12, 96)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox19.TabIndex = 9
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(32, 97)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Champ 4"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(90, 93)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(300, 20)
        Me.TextBox9.TabIndex = 11
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(12, 123)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox20.TabIndex = 12
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(32, 124)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 13)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Champ 5"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(90, 120)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(300, 20)
        Me.TextBox10.TabIndex = 14
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(12, 150)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox21.TabIndex = 15
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(32, 151)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 13)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Champ 6"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(90, 147)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(300, 20)
        Me.TextBox11.TabIndex = 17
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(12, 177)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox22.TabIndex = 18
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(32, 178)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 13)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "Champ 7"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(90, 174)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(300, 20)
        Me.TextBox12.TabIndex = 20
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(12, 204)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox23.TabIndex = 21
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(32, 205)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 13)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Champ 8"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(90, 201)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(300, 20)
        Me.TextBox13.TabIndex = 23
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(12, 231)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox24.TabIndex = 24
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(32, 232)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 13)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "Champ 9"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(90, 228)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(300, 20)
        Me.TextBox14.TabIndex = 26
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(12, 258)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox25.TabIndex = 27
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(32, 259)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 13)
        Me.Label23.TabIndex = 28
        Me.Label23.Text = "Champ 10"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(90, 255)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(300, 20)
        Me.TextBox15.TabIndex = 29
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(12, 301)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox26.TabIndex = 30
        Me.CheckBox26.Text = "Logo 1"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(80, 297)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(85, 23)
        Me.Button12.TabIndex = 31
        Me.Button12.Text = "Charger..."
        Me.Button12.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.White
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Location = New System.Drawing.Point(175, 285)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(150, 45)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 32
        '
        'PictureBox6b
        '
        Me.PictureBox6b.Location = New System.Drawing.Point(175, 285)
        Me.PictureBox6b.Name = "PictureBox6b"
        Me.PictureBox6b.Size = New System.Drawing.Size(150, 45)
        Me.PictureBox6b.TabIndex = 33
        Me.PictureBox6b.Visible = False
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(12, 356)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox27.TabIndex = 34
        Me.CheckBox27.Text = "Logo 2"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(80, 352)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(85, 23)
        Me.Button18.TabIndex = 35
        Me.Button18.Text = "Charger..."
        Me.Button18.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.White
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(175, 340)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(150, 45)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 36
        '
        'PictureBox7b
        '
        Me.PictureBox7b.Location = New System.Drawing.Point(175, 340)
        Me.PictureBox7b.Name = "PictureBox7b"
        Me.PictureBox7b.Size = New System.Drawing.Size(150, 45)
        Me.PictureBox7b.TabIndex = 37
        Me.PictureBox7b.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(420, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(125, 13)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "Hauteur du cadre (mm) :"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(590, 12)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDown1.TabIndex = 39
        Me.NumericUpDown1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(420, 45)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(125, 13)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "Largeur du cadre (mm) :"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(590, 42)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDown2.TabIndex = 41
        Me.NumericUpDown2.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(420, 75)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(98, 13)
        Me.Label27.TabIndex = 42
        Me.Label27.Text = "Nombre de copies :"
        '
        'CBNbCopies3
        '
        Me.CBNbCopies3.Location = New System.Drawing.Point(590, 72)
        Me.CBNbCopies3.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CBNbCopies3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CBNbCopies3.Name = "CBNbCopies3"
        Me.CBNbCopies3.Size = New System.Drawing.Size(70, 20)
        Me.CBNbCopies3.TabIndex = 43
        Me.CBNbCopies3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(420, 112)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(240, 30)
        Me.Button19.TabIndex = 44
        Me.Button19.Text = "Aperçu avant impression"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(420, 148)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(240, 30)
        Me.Button21.TabIndex = 45
        Me.Button21.Text = "Imprimer"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(420, 184)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(240, 30)
        Me.Button20.TabIndex = 46
        Me.Button20.Text = "Réglages de l'impression personnalisée"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocumentPaysage
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocumentPaysage
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 540)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chèque Express Canada"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBoxHoriz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxVert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBNbCopies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4b, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBNbCopies2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBNbCopies3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Aperçu As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents PrintEnveloppePaysage As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintEnveloppePortrait As System.Drawing.Printing.PrintDocument
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
End Class
