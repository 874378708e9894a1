Partial Class reglages
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Button19
        '
        Me.Button19.Text = "Exporter réglages >>"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.HauteurCheque)
        Me.GroupBox37.Controls.Add(Me.LongueurCheque)
        Me.GroupBox37.Controls.Add(Me.Label144)
        Me.GroupBox37.Controls.Add(Me.Label145)
        Me.GroupBox37.Controls.Add(Me.label148)
        Me.GroupBox37.Controls.Add(Me.Label147)
        Me.GroupBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox37.Location = New System.Drawing.Point(238, 83)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(221, 141)
        Me.GroupBox37.TabIndex = 2
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Dimensions du chèque"
        '
        'HauteurCheque
        '
        Me.HauteurCheque.AccessibleDescription = "Hauteur du chèque"
        Me.HauteurCheque.AccessibleName = "Hauteur du chèque"
        Me.HauteurCheque.Location = New System.Drawing.Point(17, 99)
        Me.HauteurCheque.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.HauteurCheque.Name = "HauteurCheque"
        Me.HauteurCheque.Size = New System.Drawing.Size(63, 21)
        Me.HauteurCheque.TabIndex = 2
        Me.HauteurCheque.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LongueurCheque
        '
        Me.LongueurCheque.AccessibleDescription = "Longueur du chèque"
        Me.LongueurCheque.AccessibleName = "Longueur du chèque"
        Me.LongueurCheque.Location = New System.Drawing.Point(17, 44)
        Me.LongueurCheque.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.LongueurCheque.Name = "LongueurCheque"
        Me.LongueurCheque.Size = New System.Drawing.Size(63, 21)
        Me.LongueurCheque.TabIndex = 0
        Me.LongueurCheque.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(99, 46)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(29, 15)
        Me.Label144.TabIndex = 4
        Me.Label144.Text = "mm"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(99, 102)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(29, 15)
        Me.Label145.TabIndex = 5
        Me.Label145.Text = "mm"
        '
        'label148
        '
        Me.label148.AutoSize = True
        Me.label148.Location = New System.Drawing.Point(4, 80)
        Me.label148.Name = "label148"
        Me.label148.Size = New System.Drawing.Size(51, 15)
        Me.label148.TabIndex = 3
        Me.label148.Text = "Hauteur"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(4, 23)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(60, 15)
        Me.Label147.TabIndex = 1
        Me.Label147.Text = "Longueur"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label142)
        Me.GroupBox36.Controls.Add(Me.CheckBoxImpressionLettreCheque)
        Me.GroupBox36.Controls.Add(Me.NumericUpDecalH)
        Me.GroupBox36.Controls.Add(Me.NumericUpDecalV)
        Me.GroupBox36.Controls.Add(Me.Label138)
        Me.GroupBox36.Controls.Add(Me.Label139)
        Me.GroupBox36.Controls.Add(Me.Label140)
        Me.GroupBox36.Controls.Add(Me.Label141)
        Me.GroupBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox36.Location = New System.Drawing.Point(310, 385)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(348, 95)
        Me.GroupBox36.TabIndex = 9
        Me.GroupBox36.TabStop = False
        '
        'Label142
        '
        Me.Label142.AccessibleDescription = "Position du chèque sur la lettre"
        Me.Label142.AccessibleName = "Position du chèque sur la lettre"
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(13, 21)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(181, 15)
        Me.Label142.TabIndex = 98
        Me.Label142.Text = "Position du chèque sur la lettre :"
        '
        'CheckBoxImpressionLettreCheque
        '
        Me.CheckBoxImpressionLettreCheque.AccessibleDescription = "Impression de lettre-chèque"
        Me.CheckBoxImpressionLettreCheque.AccessibleName = "Impression de lettre-chèque"
        Me.CheckBoxImpressionLettreCheque.AutoSize = True
        Me.CheckBoxImpressionLettreCheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxImpressionLettreCheque.ForeColor = System.Drawing.Color.Brown
        Me.CheckBoxImpressionLettreCheque.Location = New System.Drawing.Point(0, 0)
        Me.CheckBoxImpressionLettreCheque.Name = "CheckBoxImpressionLettreCheque"
        Me.CheckBoxImpressionLettreCheque.Size = New System.Drawing.Size(197, 19)
        Me.CheckBoxImpressionLettreCheque.TabIndex = 8
        Me.CheckBoxImpressionLettreCheque.Text = "Impression de Lettres-Chèques"
        Me.CheckBoxImpressionLettreCheque.UseVisualStyleBackColor = True
        '
        'NumericUpDecalH
        '
        Me.NumericUpDecalH.AccessibleDescription = "Distance au bord droit chèque de la lettre-chèque"
        Me.NumericUpDecalH.AccessibleName = "Distance au bord droit  chèque de la lettre-chèque"
        Me.NumericUpDecalH.Location = New System.Drawing.Point(176, 65)
        Me.NumericUpDecalH.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.NumericUpDecalH.Name = "NumericUpDecalH"
        Me.NumericUpDecalH.Size = New System.Drawing.Size(63, 21)
        Me.NumericUpDecalH.TabIndex = 11
        Me.NumericUpDecalH.Value = New Decimal(New Integer() {35, 0, 0, 0})
        '
        'NumericUpDecalV
        '
        Me.NumericUpDecalV.AccessibleDescription = "Distance au bord haut chèque de la lettre-chèque"
        Me.NumericUpDecalV.AccessibleName = "Distance au bord haut chèque de la lettre-chèque"
        Me.NumericUpDecalV.Location = New System.Drawing.Point(25, 65)
        Me.NumericUpDecalV.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDecalV.Name = "NumericUpDecalV"
        Me.NumericUpDecalV.Size = New System.Drawing.Size(63, 21)
        Me.NumericUpDecalV.TabIndex = 10
        Me.NumericUpDecalV.Value = New Decimal(New Integer() {216, 0, 0, 0})
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(94, 67)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(29, 15)
        Me.Label138.TabIndex = 4
        Me.Label138.Text = "mm"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(245, 71)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(29, 15)
        Me.Label139.TabIndex = 5
        Me.Label139.Text = "mm"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(169, 44)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(98, 15)
        Me.Label140.TabIndex = 3
        Me.Label140.Text = "Horizontalement"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(13, 44)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(82, 15)
        Me.Label141.TabIndex = 1
        Me.Label141.Text = "Verticalement"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(238, 4)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(50, 16)
        Me.Label130.TabIndex = 10
        Me.Label130.Text = "Format"
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleName = "Réglages Dos de chèque"
        Me.TabPage2.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.GroupBox15)
        Me.TabPage2.Controls.Add(Me.GroupBox16)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(667, 532)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dos du chèque"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton2)
        Me.GroupBox8.Controls.Add(Me.RadioButton1)
        Me.GroupBox8.Location = New System.Drawing.Point(138, 360)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(348, 100)
        Me.GroupBox8.TabIndex = 9
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Orientation du chèque dans l'imprimante"
        '
        'RadioButton2
        '
        Me.RadioButton2.AccessibleName = "Orientation verticale"
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(22, 60)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(79, 20)
        Me.RadioButton2.TabIndex = 58
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Verticale"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AccessibleName = "Orientation horizontale"
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(22, 25)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(94, 20)
        Me.RadioButton1.TabIndex = 57
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Horizontale"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.AccessibleName = "Valider les changements"
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(328, 490)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(307, 36)
        Me.Button6.TabIndex = 11
        Me.Button6.Text = "&Ok"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.NumeroCompteGauche)
        Me.GroupBox11.Controls.Add(Me.NumeroCompteHaut)
        Me.GroupBox11.Controls.Add(Me.Label40)
        Me.GroupBox11.Controls.Add(Me.Label41)
        Me.GroupBox11.Controls.Add(Me.Label42)
        Me.GroupBox11.Controls.Add(Me.Label43)
        Me.GroupBox11.Location = New System.Drawing.Point(14, 27)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(202, 141)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Numéro de compte"
        '
        'NumeroCompteGauche
        '
        Me.NumeroCompteGauche.AccessibleName = "Distance entre bord gauche et champ ""numéro de compte"" en millimètres"
        Me.NumeroCompteGauche.Location = New System.Drawing.Point(17, 40)
        Me.NumeroCompteGauche.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.NumeroCompteGauche.Name = "NumeroCompteGauche"
        Me.NumeroCompteGauche.Size = New System.Drawing.Size(63, 22)
        Me.NumeroCompteGauche.TabIndex = 2
        Me.NumeroCompteGauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumeroCompteHaut
        '
        Me.NumeroCompteHaut.AccessibleName = "Distance entre le bord haut et le champ ""numéro de compte"""
        Me.NumeroCompteHaut.Location = New System.Drawing.Point(19, 99)
        Me.NumeroCompteHaut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.NumeroCompteHaut.Name = "NumeroCompteHaut"
        Me.NumeroCompteHaut.Size = New System.Drawing.Size(63, 22)
        Me.NumeroCompteHaut.TabIndex = 3
        Me.NumeroCompteHaut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(100, 46)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(30, 16)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "mm"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(100, 102)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(30, 16)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "mm"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 80)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(138, 16)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "Distance du bord haut"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 20)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(158, 16)
        Me.Label43.TabIndex = 1
        Me.Label43.Text = "Distance du bord gauche"
        '
        'Button7
        '
        Me.Button7.AccessibleName = "Rétablir les valeurs par défaut"
        Me.Button7.Location = New System.Drawing.Point(28, 490)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(287, 36)
        Me.Button7.TabIndex = 10
        Me.Button7.Text = "&Rétablir les valeurs par défaut"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TitulaireHaut)
        Me.GroupBox12.Controls.Add(Me.TitulaireGauche)
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.GroupBox12.Controls.Add(Me.Label47)
        Me.GroupBox12.Location = New System.Drawing.Point(222, 27)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(207, 141)
        Me.GroupBox12.TabIndex = 4
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Titulaire"
        '
        'TitulaireHaut
        '
        Me.TitulaireHaut.AccessibleName = "Distance entre bord haut et champ ""titulaire"""
        Me.TitulaireHaut.Location = New System.Drawing.Point(23, 99)
        Me.TitulaireHaut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.TitulaireHaut.Name = "TitulaireHaut"
        Me.TitulaireHaut.Size = New System.Drawing.Size(63, 22)
        Me.TitulaireHaut.TabIndex = 2
        Me.TitulaireHaut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TitulaireGauche
        '
        Me.TitulaireGauche.AccessibleName = "Distance entre bord gauche et champ ""titulaire"""
        Me.TitulaireGauche.Location = New System.Drawing.Point(23, 45)
        Me.TitulaireGauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.TitulaireGauche.Name = "TitulaireGauche"
        Me.TitulaireGauche.Size = New System.Drawing.Size(63, 22)
        Me.TitulaireGauche.TabIndex = 0
        Me.TitulaireGauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(105, 47)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(30, 16)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "mm"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(105, 102)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(30, 16)
        Me.Label45.TabIndex = 5
        Me.Label45.Text = "mm"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(9, 80)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(138, 16)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "Distance du bord haut"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(9, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(158, 16)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Distance du bord gauche"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.SignatureDosHaut)
        Me.GroupBox13.Controls.Add(Me.SignatureDosGauche)
        Me.GroupBox13.Controls.Add(Me.Label48)
        Me.GroupBox13.Controls.Add(Me.Label49)
        Me.GroupBox13.Controls.Add(Me.Label50)
        Me.GroupBox13.Controls.Add(Me.Label51)
        Me.GroupBox13.Location = New System.Drawing.Point(435, 188)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(210, 141)
        Me.GroupBox13.TabIndex = 8
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Signature"
        '
        'SignatureDosHaut
        '
        Me.SignatureDosHaut.AccessibleName = "Distance entre bord haut et la signature"
        Me.SignatureDosHaut.Location = New System.Drawing.Point(19, 99)
        Me.SignatureDosHaut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.SignatureDosHaut.Name = "SignatureDosHaut"
        Me.SignatureDosHaut.Size = New System.Drawing.Size(63, 22)
        Me.SignatureDosHaut.TabIndex = 2
        Me.SignatureDosHaut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SignatureDosGauche
        '
        Me.SignatureDosGauche.AccessibleName = "Distance entre bord gauche et la signature"
        Me.SignatureDosGauche.Location = New System.Drawing.Point(19, 44)
        Me.SignatureDosGauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.SignatureDosGauche.Name = "SignatureDosGauche"
        Me.SignatureDosGauche.Size = New System.Drawing.Size(63, 22)
        Me.SignatureDosGauche.TabIndex = 0
        Me.SignatureDosGauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(100, 46)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(30, 16)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = "mm"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(100, 102)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(30, 16)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "mm"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(4, 80)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(138, 16)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "Distance du bord haut"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(4, 23)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(158, 16)
        Me.Label51.TabIndex = 1
        Me.Label51.Text = "Distance du bord gauche"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Comment1Haut)
        Me.GroupBox14.Controls.Add(Me.Comment1Gauche)
        Me.GroupBox14.Controls.Add(Me.Label52)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Controls.Add(Me.Label54)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.Location = New System.Drawing.Point(14, 188)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(205, 141)
        Me.GroupBox14.TabIndex = 6
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Commentaire 1"
        '
        'Comment1Haut
        '
        Me.Comment1Haut.AccessibleName = "Distance entre bord haut et champ ""commentaire 1"""
        Me.Comment1Haut.Location = New System.Drawing.Point(17, 99)
        Me.Comment1Haut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.Comment1Haut.Name = "Comment1Haut"
        Me.Comment1Haut.Size = New System.Drawing.Size(63, 22)
        Me.Comment1Haut.TabIndex = 2
        Me.Comment1Haut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Comment1Gauche
        '
        Me.Comment1Gauche.AccessibleName = "Distance entre bord gauche et champ ""commentaire 1"""
        Me.Comment1Gauche.Location = New System.Drawing.Point(17, 44)
        Me.Comment1Gauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.Comment1Gauche.Name = "Comment1Gauche"
        Me.Comment1Gauche.Size = New System.Drawing.Size(63, 22)
        Me.Comment1Gauche.TabIndex = 0
        Me.Comment1Gauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(99, 46)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(30, 16)
        Me.Label52.TabIndex = 4
        Me.Label52.Text = "mm"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(99, 102)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(30, 16)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "mm"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(3, 80)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(138, 16)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "Distance du bord haut"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(3, 23)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(158, 16)
        Me.Label55.TabIndex = 1
        Me.Label55.Text = "Distance du bord gauche"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.DateDosHaut)
        Me.GroupBox15.Controls.Add(Me.DateDosGauche)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Controls.Add(Me.Label57)
        Me.GroupBox15.Controls.Add(Me.Label58)
        Me.GroupBox15.Controls.Add(Me.Label59)
        Me.GroupBox15.Location = New System.Drawing.Point(435, 27)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(210, 141)
        Me.GroupBox15.TabIndex = 5
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Date"
        '
        'DateDosHaut
        '
        Me.DateDosHaut.AccessibleName = "Distance entre haut gauche et champ ""date"""
        Me.DateDosHaut.Location = New System.Drawing.Point(21, 99)
        Me.DateDosHaut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.DateDosHaut.Name = "DateDosHaut"
        Me.DateDosHaut.Size = New System.Drawing.Size(63, 22)
        Me.DateDosHaut.TabIndex = 2
        Me.DateDosHaut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DateDosGauche
        '
        Me.DateDosGauche.AccessibleName = "Distance entre bord gauche et champ ""date"""
        Me.DateDosGauche.Location = New System.Drawing.Point(21, 44)
        Me.DateDosGauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.DateDosGauche.Name = "DateDosGauche"
        Me.DateDosGauche.Size = New System.Drawing.Size(63, 22)
        Me.DateDosGauche.TabIndex = 0
        Me.DateDosGauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(103, 46)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(30, 16)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "mm"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(103, 102)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(30, 16)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "mm"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 80)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(138, 16)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "Distance du bord haut"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 23)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(158, 16)
        Me.Label59.TabIndex = 1
        Me.Label59.Text = "Distance du bord gauche"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Comment2Haut)
        Me.GroupBox16.Controls.Add(Me.Comment2Gauche)
        Me.GroupBox16.Controls.Add(Me.Label60)
        Me.GroupBox16.Controls.Add(Me.Label61)
        Me.GroupBox16.Controls.Add(Me.Label62)
        Me.GroupBox16.Controls.Add(Me.Label63)
        Me.GroupBox16.Location = New System.Drawing.Point(222, 188)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(207, 141)
        Me.GroupBox16.TabIndex = 7
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Commentaire 2"
        '
        'Comment2Haut
        '
        Me.Comment2Haut.AccessibleName = "Distance entre bord haut et champ ""commentaire 2"""
        Me.Comment2Haut.Location = New System.Drawing.Point(24, 99)
        Me.Comment2Haut.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.Comment2Haut.Name = "Comment2Haut"
        Me.Comment2Haut.Size = New System.Drawing.Size(63, 22)
        Me.Comment2Haut.TabIndex = 2
        Me.Comment2Haut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Comment2Gauche
        '
        Me.Comment2Gauche.AccessibleName = "Distance entre bord gauche et champ ""commentaire 2"""
        Me.Comment2Gauche.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Comment2Gauche.Location = New System.Drawing.Point(24, 45)
        Me.Comment2Gauche.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.Comment2Gauche.Name = "Comment2Gauche"
        Me.Comment2Gauche.Size = New System.Drawing.Size(63, 22)
        Me.Comment2Gauche.TabIndex = 0
        Me.Comment2Gauche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(106, 47)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(30, 16)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "mm"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(106, 102)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(30, 16)
        Me.Label61.TabIndex = 5
        Me.Label61.Text = "mm"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(10, 80)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(138, 16)
        Me.Label62.TabIndex = 3
        Me.Label62.Text = "Distance du bord haut"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(10, 23)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(158, 16)
        Me.Label63.TabIndex = 1
        Me.Label63.Text = "Distance du bord gauche"
        '
        'TabPage3
        '
        Me.TabPage3.AccessibleName = "Réglages enveloppe"
        Me.TabPage3.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TabPage3.Controls.Add(Me.CheckLaserEnveloppes)
        Me.TabPage3.Controls.Add(Me.GroupBox18)
        Me.TabPage3.Controls.Add(Me.GroupBox24)
        Me.TabPage3.Controls.Add(Me.Button8)
        Me.TabPage3.Controls.Add(Me.GroupBox17)
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Controls.Add(Me.GroupBox21)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(667, 532)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Enveloppe"
        '
        'CheckLaserEnveloppes
        '
        Me.CheckLaserEnveloppes.AccessibleDescription = "Imprimante laser à chargement central pour les enveloppes"
        Me.CheckLaserEnveloppes.AccessibleName = "Imprimante laser à chargement central pour les enveloppes"
        Me.CheckLaserEnveloppes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckLaserEnveloppes.ForeColor = System.Drawing.Color.Brown
        Me.CheckLaserEnveloppes.Location = New System.Drawing.Point(339, 423)
        Me.CheckLaserEnveloppes.Name = "CheckLaserEnveloppes"
        Me.CheckLaserEnveloppes.Size = New System.Drawing.Size(287, 39)
        Me.CheckLaserEnveloppes.TabIndex = 97
        Me.CheckLaserEnveloppes.Text = "Appliquer le décalage ""Imprimante laser à chargement central"" pour les enveloppe" & _
    "s"
        Me.CheckLaserEnveloppes.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.EnvVert)
        Me.GroupBox18.Controls.Add(Me.EnvHoriz)
        Me.GroupBox18.Location = New System.Drawing.Point(339, 249)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(287, 154)
        Me.GroupBox18.TabIndex = 5
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Orientation dans l'imprimante"
        '
        'EnvVert
        '
        Me.EnvVert.AccessibleName = "Orientation verticale"
        Me.EnvVert.AutoSize = True
        Me.EnvVert.Location = New System.Drawing.Point(24, 77)
        Me.EnvVert.Name = "EnvVert"
        Me.EnvVert.Size = New System.Drawing.Size(79, 20)
        Me.EnvVert.TabIndex = 58
        Me.EnvVert.TabStop = True
        Me.EnvVert.Text = "Verticale"
        Me.EnvVert.UseVisualStyleBackColor = True
        '
        'EnvHoriz
        '
        Me.EnvHoriz.AccessibleName = "Orientation horizontale"
        Me.EnvHoriz.AutoSize = True
        Me.EnvHoriz.Location = New System.Drawing.Point(24, 42)
        Me.EnvHoriz.Name = "EnvHoriz"
        Me.EnvHoriz.Size = New System.Drawing.Size(94, 20)
        Me.EnvHoriz.TabIndex = 57
        Me.EnvHoriz.TabStop = True
        Me.EnvHoriz.Text = "Horizontale"
        Me.EnvHoriz.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.logoEch)
        Me.GroupBox24.Controls.Add(Me.Logoh)
        Me.GroupBox24.Controls.Add(Me.Logog)
        Me.GroupBox24.Controls.Add(Me.Label95)
        Me.GroupBox24.Controls.Add(Me.Label90)
        Me.GroupBox24.Controls.Add(Me.Label91)
        Me.GroupBox24.Controls.Add(Me.Label92)
        Me.GroupBox24.Controls.Add(Me.Label93)
        Me.GroupBox24.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox24.Location = New System.Drawing.Point(339, 31)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(287, 198)
        Me.GroupBox24.TabIndex = 3
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Logo"
        '
        'logoEch
        '
        Me.logoEch.AccessibleName = "Echelle logo"
        Me.logoEch.DecimalPlaces = 2
        Me.logoEch.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.logoEch.Location = New System.Drawing.Point(26, 157)
        Me.logoEch.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.logoEch.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.logoEch.Name = "logoEch"
        Me.logoEch.Size = New System.Drawing.Size(63, 22)
        Me.logoEch.TabIndex = 6
        Me.logoEch.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Logoh
        '
        Me.Logoh.AccessibleName = "Distance entre bord haut et logo"
        Me.Logoh.Location = New System.Drawing.Point(24, 99)
        Me.Logoh.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.Logoh.Name = "Logoh"
        Me.Logoh.Size = New System.Drawing.Size(63, 22)
        Me.Logoh.TabIndex = 2
        Me.Logoh.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Logog
        '
        Me.Logog.AccessibleName = "Distance entre bord gauche et logo"
        Me.Logog.Location = New System.Drawing.Point(24, 45)
        Me.Logog.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.Logog.Name = "Logog"
        Me.Logog.Size = New System.Drawing.Size(63, 22)
        Me.Logog.TabIndex = 0
        Me.Logog.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(21, 137)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(83, 16)
        Me.Label95.TabIndex = 7
        Me.Label95.Text = "Echelle logo"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.Location = New System.Drawing.Point(106, 47)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(30, 16)
        Me.Label90.TabIndex = 4
        Me.Label90.Text = "mm"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Location = New System.Drawing.Point(106, 102)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(30, 16)
        Me.Label91.TabIndex = 5
        Me.Label91.Text = "mm"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Location = New System.Drawing.Point(21, 80)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(138, 16)
        Me.Label92.TabIndex = 3
        Me.Label92.Text = "Distance du bord haut"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Location = New System.Drawing.Point(21, 23)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(158, 16)
        Me.Label93.TabIndex = 1
        Me.Label93.Text = "Distance du bord gauche"
        '
        'Button8
        '
        Me.Button8.AccessibleName = "Valider les changements"
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(339, 490)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(299, 36)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "&Ok"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.ExpEsp)
        Me.GroupBox17.Controls.Add(Me.Exp1g)
        Me.GroupBox17.Controls.Add(Me.Exp1h)
        Me.GroupBox17.Controls.Add(Me.Label96)
        Me.GroupBox17.Controls.Add(Me.Label94)
        Me.GroupBox17.Controls.Add(Me.Label38)
        Me.GroupBox17.Controls.Add(Me.Label39)
        Me.GroupBox17.Controls.Add(Me.Label64)
        Me.GroupBox17.Controls.Add(Me.Label65)
        Me.GroupBox17.Location = New System.Drawing.Point(46, 31)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(253, 198)
        Me.GroupBox17.TabIndex = 2
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Bloc Expéditeur"
        '
        'ExpEsp
        '
        Me.ExpEsp.AccessibleName = "Espacement entre les lignes du bloc expéditeur"
        Me.ExpEsp.Location = New System.Drawing.Point(19, 157)
        Me.ExpEsp.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.ExpEsp.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ExpEsp.Name = "ExpEsp"
        Me.ExpEsp.Size = New System.Drawing.Size(63, 22)
        Me.ExpEsp.TabIndex = 3
        Me.ExpEsp.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Exp1g
        '
        Me.Exp1g.AccessibleName = "Distance entre bord gauche et bloc expéditeur en millimètres"
        Me.Exp1g.Location = New System.Drawing.Point(17, 40)
        Me.Exp1g.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.Exp1g.Name = "Exp1g"
        Me.Exp1g.Size = New System.Drawing.Size(63, 22)
        Me.Exp1g.TabIndex = 1
        Me.Exp1g.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Exp1h
        '
        Me.Exp1h.AccessibleName = "Distance entre bord haut et bloc expéditeur"
        Me.Exp1h.Location = New System.Drawing.Point(19, 99)
        Me.Exp1h.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.Exp1h.Name = "Exp1h"
        Me.Exp1h.Size = New System.Drawing.Size(63, 22)
        Me.Exp1h.TabIndex = 2
        Me.Exp1h.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(15, 137)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(177, 16)
        Me.Label96.TabIndex = 9
        Me.Label96.Text = "Espacement entre les lignes"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(100, 159)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(30, 16)
        Me.Label94.TabIndex = 8
        Me.Label94.Text = "mm"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(100, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(30, 16)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "mm"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(100, 102)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(30, 16)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "mm"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(15, 80)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(138, 16)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = "Distance du bord haut"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(15, 20)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(158, 16)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "Distance du bord gauche"
        '
        'Button9
        '
        Me.Button9.AccessibleName = "Rétablir les valeurs par défaut"
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Button9.Location = New System.Drawing.Point(29, 490)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(286, 36)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = "&Rétablir les valeurs par défaut"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.DestEsp)
        Me.GroupBox21.Controls.Add(Me.Dest1h)
        Me.GroupBox21.Controls.Add(Me.Dest1g)
        Me.GroupBox21.Controls.Add(Me.Label66)
        Me.GroupBox21.Controls.Add(Me.Label67)
        Me.GroupBox21.Controls.Add(Me.Label78)
        Me.GroupBox21.Controls.Add(Me.Label79)
        Me.GroupBox21.Controls.Add(Me.Label80)
        Me.GroupBox21.Controls.Add(Me.Label81)
        Me.GroupBox21.ForeColor = System.Drawing.Color.Red
        Me.GroupBox21.Location = New System.Drawing.Point(42, 249)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(257, 204)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Bloc destinataire"
        '
        'DestEsp
        '
        Me.DestEsp.AccessibleName = "Espacement entre les lignes du bloc destinataire"
        Me.DestEsp.Location = New System.Drawing.Point(20, 158)
        Me.DestEsp.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.DestEsp.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.DestEsp.Name = "DestEsp"
        Me.DestEsp.Size = New System.Drawing.Size(63, 22)
        Me.DestEsp.TabIndex = 10
        Me.DestEsp.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Dest1h
        '
        Me.Dest1h.AccessibleName = "Distance entre bord haut et bloc destinataire"
        Me.Dest1h.Location = New System.Drawing.Point(21, 99)
        Me.Dest1h.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.Dest1h.Name = "Dest1h"
        Me.Dest1h.Size = New System.Drawing.Size(63, 22)
        Me.Dest1h.TabIndex = 2
        Me.Dest1h.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Dest1g
        '
        Me.Dest1g.AccessibleName = "Distance entre bord gauche et bloc destinataire"
        Me.Dest1g.Location = New System.Drawing.Point(21, 44)
        Me.Dest1g.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.Dest1g.Name = "Dest1g"
        Me.Dest1g.Size = New System.Drawing.Size(63, 22)
        Me.Dest1g.TabIndex = 0
        Me.Dest1g.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(17, 138)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(177, 16)
        Me.Label66.TabIndex = 12
        Me.Label66.Text = "Espacement entre les lignes"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(103, 160)
        Me.Label67.Name = "Label67"
    End Sub

End Class
