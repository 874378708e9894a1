Partial Class reglages
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ComboBanque = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SommeLet1Longueur = New System.Windows.Forms.NumericUpDown()
        Me.SommeLet1Haut = New System.Windows.Forms.NumericUpDown()
        Me.SommeLet1Gauche = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.SommeChiffresHaut = New System.Windows.Forms.NumericUpDown()
        Me.SommeChiffresGauche = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DestinataireHaut = New System.Windows.Forms.NumericUpDown()
        Me.DestinataireGauche = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LieuHaut = New System.Windows.Forms.NumericUpDown()
        Me.LieuGauche = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.DateHaut = New System.Windows.Forms.NumericUpDown()
        Me.DateGauche = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.SignatureEch = New System.Windows.Forms.NumericUpDown()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.SignatureHaut = New System.Windows.Forms.NumericUpDown()
        Me.SignatureGauche = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.HauteurCheque = New System.Windows.Forms.NumericUpDown()
        Me.LongueurCheque = New System.Windows.Forms.NumericUpDown()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.label148 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.CheckBoxImpressionLettreCheque = New System.Windows.Forms.CheckBox()
        Me.NumericUpDecalH = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDecalV = New System.Windows.Forms.NumericUpDown()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.NumeroCompteGauche = New System.Windows.Forms.NumericUpDown()
        Me.NumeroCompteHaut = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TitulaireHaut = New System.Windows.Forms.NumericUpDown()
        Me.TitulaireGauche = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.SignatureDosHaut = New System.Windows.Forms.NumericUpDown()
        Me.SignatureDosGauche = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Comment1Haut = New System.Windows.Forms.NumericUpDown()
        Me.Comment1Gauche = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.DateDosHaut = New System.Windows.Forms.NumericUpDown()
        Me.DateDosGauche = New System.Windows.Forms.NumericUpDown()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Comment2Haut = New System.Windows.Forms.NumericUpDown()
        Me.Comment2Gauche = New System.Windows.Forms.NumericUpDown()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.CheckLaserEnveloppes = New System.Windows.Forms.CheckBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.EnvVert = New System.Windows.Forms.RadioButton()
        Me.EnvHoriz = New System.Windows.Forms.RadioButton()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.logoEch = New System.Windows.Forms.NumericUpDown()
        Me.Logoh = New System.Windows.Forms.NumericUpDown()
        Me.Logog = New System.Windows.Forms.NumericUpDown()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.ExpEsp = New System.Windows.Forms.NumericUpDown()
        Me.Exp1g = New System.Windows.Forms.NumericUpDown()
        Me.Exp1h = New System.Windows.Forms.NumericUpDown()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.DestEsp = New System.Windows.Forms.NumericUpDown()
        Me.Dest1h = New System.Windows.Forms.NumericUpDown()
        Me.Dest1g = New System.Windows.Forms.NumericUpDown()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.CheckLaserImprPersos = New System.Windows.Forms.CheckBox()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownEspacements = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboFormatDate = New System.Windows.Forms.ComboBox()
        Me.LabelExemple = New System.Windows.Forms.Label()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.TextcarLim = New System.Windows.Forms.TextBox()
        Me.TextSymboleMonaie = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckLaser = New System.Windows.Forms.CheckBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.cboPrinter = New System.Windows.Forms.ComboBox()
        Me.ComboPrintResolution = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TextMonnaiePluriel = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextMonnaieSing = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SommeLet1Longueur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SommeLet1Haut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SommeLet1Gauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.SommeChiffresHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SommeChiffresGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DestinataireHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DestinataireGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.LieuHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LieuGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.DateHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.SignatureEch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignatureHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignatureGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        CType(Me.HauteurCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LongueurCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox36.SuspendLayout()
        CType(Me.NumericUpDecalH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDecalV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.NumeroCompteGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumeroCompteHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.TitulaireHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitulaireGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.SignatureDosHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignatureDosGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.Comment1Haut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Comment1Gauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        CType(Me.DateDosHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateDosGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        CType(Me.Comment2Haut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Comment2Gauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        CType(Me.logoEch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logoh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox17.SuspendLayout()
        CType(Me.ExpEsp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Exp1g, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Exp1h, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        CType(Me.DestEsp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dest1h, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dest1g, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox31.SuspendLayout()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox30.SuspendLayout()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox29.SuspendLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox27.SuspendLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox26.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox25.SuspendLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox23.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox22.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox20.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownEspacements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox35.SuspendLayout()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBanque
        '
        Me.ComboBanque.AccessibleDescription = "Format du chèque"
        Me.ComboBanque.AccessibleName = "Format du chèque"
        Me.ComboBanque.BackColor = System.Drawing.Color.White
        Me.ComboBanque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBanque.FormattingEnabled = True
        Me.ComboBanque.Items.AddRange(New Object() {"Format standard", "Grand format", "Format adaptable"})
        Me.ComboBanque.Location = New System.Drawing.Point(238, 25)
        Me.ComboBanque.Name = "ComboBanque"
        Me.ComboBanque.Size = New System.Drawing.Size(221, 24)
        Me.ComboBanque.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.SommeLet1Longueur)
        Me.GroupBox1.Controls.Add(Me.SommeLet1Haut)
        Me.GroupBox1.Controls.Add(Me.SommeLet1Gauche)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(11, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(221, 197)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Somme en Lettres"
        '
        'SommeLet1Longueur
        '
        Me.SommeLet1Longueur.AccessibleDescription = "Longueur du champ somme en lettres ""Somme en lettres"" (mm)"
        Me.SommeLet1Longueur.AccessibleName = "Longueur du champ somme en lettres ""Somme en lettres"" (mm)"
        Me.SommeLet1Longueur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SommeLet1Longueur.Location = New System.Drawing.Point(19, 157)
        Me.SommeLet1Longueur.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.SommeLet1Longueur.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.SommeLet1Longueur.Name = "SommeLet1Longueur"
        Me.SommeLet1Longueur.Size = New System.Drawing.Size(63, 21)
        Me.SommeLet1Longueur.TabIndex = 6
        Me.SommeLet1Longueur.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'SommeLet1Haut
        '
        Me.SommeLet1Haut.AccessibleDescription = "Distance entre le bord haut et le champ  ""Somme en lettres"""
        Me.SommeLet1Haut.AccessibleName = "Distance entre le bord haut et le champ  ""Somme en lettres"""
        Me.SommeLet1Haut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SommeLet1Haut.Location = New System.Drawing.Point(19, 99)
        Me.SommeLet1Haut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.SommeLet1Haut.Name = "SommeLet1Haut"
        Me.SommeLet1Haut.Size = New System.Drawing.Size(63, 21)
        Me.SommeLet1Haut.TabIndex = 2
        Me.SommeLet1Haut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SommeLet1Gauche
        '
        Me.SommeLet1Gauche.AccessibleDescription = "Distance entre le bord gauche et le champ "" Somme en lettres"" en millimètres"
        Me.SommeLet1Gauche.AccessibleName = "Distance entre le bord gauche et le champ "" Somme en lettres"" en millimètres"
        Me.SommeLet1Gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SommeLet1Gauche.Location = New System.Drawing.Point(19, 44)
        Me.SommeLet1Gauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.SommeLet1Gauche.Name = "SommeLet1Gauche"
        Me.SommeLet1Gauche.Size = New System.Drawing.Size(63, 21)
        Me.SommeLet1Gauche.TabIndex = 0
        Me.SommeLet1Gauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(100, 159)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "mm"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 137)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 15)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Longueur"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(100, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(100, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "mm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Distance du bord haut"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Distance du bord gauche"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SommeChiffresHaut)
        Me.GroupBox3.Controls.Add(Me.SommeChiffresGauche)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(465, 83)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(193, 141)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Somme en chiffres"
        '
        'SommeChiffresHaut
        '
        Me.SommeChiffresHaut.AccessibleDescription = "Distance bord haut somme en chiffre"
        Me.SommeChiffresHaut.AccessibleName = "Distance bord haut somme en chiffre"
        Me.SommeChiffresHaut.Location = New System.Drawing.Point(19, 99)
        Me.SommeChiffresHaut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.SommeChiffresHaut.Name = "SommeChiffresHaut"
        Me.SommeChiffresHaut.Size = New System.Drawing.Size(63, 21)
        Me.SommeChiffresHaut.TabIndex = 2
        Me.SommeChiffresHaut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SommeChiffresGauche
        '
        Me.SommeChiffresGauche.AccessibleDescription = "Distance bord gauche somme en chiffre"
        Me.SommeChiffresGauche.AccessibleName = "Distance bord gauche somme en chiffre"
        Me.SommeChiffresGauche.Location = New System.Drawing.Point(19, 44)
        Me.SommeChiffresGauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.SommeChiffresGauche.Name = "SommeChiffresGauche"
        Me.SommeChiffresGauche.Size = New System.Drawing.Size(63, 21)
        Me.SommeChiffresGauche.TabIndex = 0
        Me.SommeChiffresGauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(100, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 15)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "mm"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(100, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 15)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "mm"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(127, 15)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Distance du bord haut"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(144, 15)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Distance du bord gauche"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DestinataireHaut)
        Me.GroupBox4.Controls.Add(Me.DestinataireGauche)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(11, 234)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(221, 141)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Destinataire (à l'ordre de)"
        '
        'DestinataireHaut
        '
        Me.DestinataireHaut.AccessibleDescription = "Distance bord haut destinataire"
        Me.DestinataireHaut.AccessibleName = "Distance bord haut destinataire"
        Me.DestinataireHaut.Location = New System.Drawing.Point(17, 99)
        Me.DestinataireHaut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.DestinataireHaut.Name = "DestinataireHaut"
        Me.DestinataireHaut.Size = New System.Drawing.Size(63, 21)
        Me.DestinataireHaut.TabIndex = 2
        Me.DestinataireHaut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DestinataireGauche
        '
        Me.DestinataireGauche.AccessibleDescription = "Distance bord gauche destinataire"
        Me.DestinataireGauche.AccessibleName = "Distance bord gauche destinataire"
        Me.DestinataireGauche.Location = New System.Drawing.Point(17, 44)
        Me.DestinataireGauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.DestinataireGauche.Name = "DestinataireGauche"
        Me.DestinataireGauche.Size = New System.Drawing.Size(63, 21)
        Me.DestinataireGauche.TabIndex = 0
        Me.DestinataireGauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(99, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 15)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "mm"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(99, 102)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 15)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "mm"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(127, 15)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Distance du bord haut"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(144, 15)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Distance du bord gauche"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LieuHaut)
        Me.GroupBox5.Controls.Add(Me.LieuGauche)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(238, 234)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(221, 141)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Mémo"
        '
        'LieuHaut
        '
        Me.LieuHaut.AccessibleDescription = "Distance bord haut Mémo"
        Me.LieuHaut.AccessibleName = "Distance bord haut Mémo"
        Me.LieuHaut.Location = New System.Drawing.Point(24, 99)
        Me.LieuHaut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.LieuHaut.Name = "LieuHaut"
        Me.LieuHaut.Size = New System.Drawing.Size(63, 21)
        Me.LieuHaut.TabIndex = 2
        Me.LieuHaut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LieuGauche
        '
        Me.LieuGauche.AccessibleDescription = "Distance bord gauche Mémo"
        Me.LieuGauche.AccessibleName = "Distance bord gauche Mémo"
        Me.LieuGauche.Location = New System.Drawing.Point(24, 45)
        Me.LieuGauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.LieuGauche.Name = "LieuGauche"
        Me.LieuGauche.Size = New System.Drawing.Size(63, 21)
        Me.LieuGauche.TabIndex = 0
        Me.LieuGauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(106, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 15)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "mm"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(106, 102)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 15)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "mm"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(9, 80)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(127, 15)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Distance du bord haut"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(9, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(144, 15)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Distance du bord gauche"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.DateHaut)
        Me.GroupBox6.Controls.Add(Me.DateGauche)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(465, 234)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(193, 141)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Date"
        '
        'DateHaut
        '
        Me.DateHaut.AccessibleDescription = "Distance bord haut date"
        Me.DateHaut.AccessibleName = "Distance bord haut date"
        Me.DateHaut.Location = New System.Drawing.Point(21, 99)
        Me.DateHaut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.DateHaut.Name = "DateHaut"
        Me.DateHaut.Size = New System.Drawing.Size(63, 21)
        Me.DateHaut.TabIndex = 2
        Me.DateHaut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DateGauche
        '
        Me.DateGauche.AccessibleDescription = "Distance bord gauche date"
        Me.DateGauche.AccessibleName = "Distance bord gauche date"
        Me.DateGauche.Location = New System.Drawing.Point(21, 44)
        Me.DateGauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.DateGauche.Name = "DateGauche"
        Me.DateGauche.Size = New System.Drawing.Size(63, 21)
        Me.DateGauche.TabIndex = 0
        Me.DateGauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(103, 46)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 15)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "mm"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(103, 102)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 15)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "mm"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 80)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(127, 15)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Distance du bord haut"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(9, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(144, 15)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Distance du bord gauche"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label137)
        Me.GroupBox7.Controls.Add(Me.SignatureEch)
        Me.GroupBox7.Controls.Add(Me.Label136)
        Me.GroupBox7.Controls.Add(Me.SignatureHaut)
        Me.GroupBox7.Controls.Add(Me.SignatureGauche)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(11, 385)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(282, 141)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Signature"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(166, 66)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(15, 15)
        Me.Label137.TabIndex = 10
        Me.Label137.Text = "X"
        '
        'SignatureEch
        '
        Me.SignatureEch.AccessibleDescription = "Echelle signature"
        Me.SignatureEch.AccessibleName = "Echelle signature"
        Me.SignatureEch.DecimalPlaces = 2
        Me.SignatureEch.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.SignatureEch.Location = New System.Drawing.Point(183, 64)
        Me.SignatureEch.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.SignatureEch.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.SignatureEch.Name = "SignatureEch"
        Me.SignatureEch.Size = New System.Drawing.Size(63, 21)
        Me.SignatureEch.TabIndex = 8
        Me.SignatureEch.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label136.Location = New System.Drawing.Point(165, 46)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(91, 15)
        Me.Label136.TabIndex = 9
        Me.Label136.Text = "Taille signature"
        '
        'SignatureHaut
        '
        Me.SignatureHaut.AccessibleDescription = "Distance bord haut signature"
        Me.SignatureHaut.AccessibleName = "Distance bord haut signature"
        Me.SignatureHaut.Location = New System.Drawing.Point(19, 99)
        Me.SignatureHaut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.SignatureHaut.Name = "SignatureHaut"
        Me.SignatureHaut.Size = New System.Drawing.Size(63, 21)
        Me.SignatureHaut.TabIndex = 2
        Me.SignatureHaut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SignatureGauche
        '
        Me.SignatureGauche.AccessibleDescription = "Distance bord gauche signature"
        Me.SignatureGauche.AccessibleName = "Distance bord gauche signature"
        Me.SignatureGauche.Location = New System.Drawing.Point(19, 44)
        Me.SignatureGauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.SignatureGauche.Name = "SignatureGauche"
        Me.SignatureGauche.Size = New System.Drawing.Size(63, 21)
        Me.SignatureGauche.TabIndex = 0
        Me.SignatureGauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(100, 46)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 15)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "mm"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(100, 102)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 15)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "mm"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 80)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(127, 15)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Distance du bord haut"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(7, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(144, 15)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Distance du bord gauche"
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = "Rétablir les valeurs par défaut"
        Me.Button1.AccessibleName = "Rétablir les valeurs par défaut"
        Me.Button1.Location = New System.Drawing.Point(310, 484)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(222, 39)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "&Rétablir les valeurs par défaut"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = "Valider les changements"
        Me.Button2.AccessibleName = "Valider les changements"
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(539, 484)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(119, 40)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "&Ok"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleName = "Valider les changements"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TabControl1.Location = New System.Drawing.Point(3, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(675, 561)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleName = "Réglages Chèque"
        Me.TabPage1.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TabPage1.Controls.Add(Me.Button20)
        Me.TabPage1.Controls.Add(Me.Button19)
        Me.TabPage1.Controls.Add(Me.GroupBox37)
        Me.TabPage1.Controls.Add(Me.GroupBox36)
        Me.TabPage1.Controls.Add(Me.ComboBanque)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.Label130)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(667, 532)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Chèque"
        '
        'Button20
        '
        Me.Button20.AccessibleDescription = "Importer les réglages"
        Me.Button20.AccessibleName = "Importer les réglages"
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(511, 39)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(147, 23)
        Me.Button20.TabIndex = 1
        Me.Button20.Text = "Importer réglages <<"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.AccessibleDescription = "Exporter les réglages"
        Me.Button19.AccessibleName = "Exporter les réglages"
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(511, 11)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(147, 23)
        Me.Button19.TabIndex = 1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
