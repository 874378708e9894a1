Partial Class reglages
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(reglages))
        Me.GroupBox19.Controls.Add(Me.Label72)
        Me.GroupBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox19.Location = New System.Drawing.Point(1, 6)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(164, 133)
        Me.GroupBox19.TabIndex = 28
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "champ 1"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.AccessibleName = "Distance entre bord gauche et champ 1 en millimètres"
        Me.NumericUpDown1.Location = New System.Drawing.Point(10, 44)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown1.TabIndex = 1
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.AccessibleName = "Distance entre bord haut et champ 1 "
        Me.NumericUpDown2.Location = New System.Drawing.Point(10, 99)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown2.TabIndex = 2
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(91, 46)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(23, 13)
        Me.Label69.TabIndex = 4
        Me.Label69.Text = "mm"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(91, 102)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(23, 13)
        Me.Label70.TabIndex = 5
        Me.Label70.Text = "mm"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(7, 80)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(112, 13)
        Me.Label71.TabIndex = 3
        Me.Label71.Text = "Distance du bord haut"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(3, 23)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(127, 13)
        Me.Label72.TabIndex = 1
        Me.Label72.Text = "Distance du bord gauche"
        '
        'TabPage4
        '
        Me.TabPage4.AccessibleName = "Configuration générale"
        Me.TabPage4.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox35)
        Me.TabPage4.Controls.Add(Me.GroupBox34)
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Controls.Add(Me.GroupBox33)
        Me.TabPage4.Controls.Add(Me.Button5)
        Me.TabPage4.Controls.Add(Me.Button4)
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(667, 532)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Général"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NumericUpDownEspacements)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.ComboFormatDate)
        Me.GroupBox2.Controls.Add(Me.LabelExemple)
        Me.GroupBox2.Location = New System.Drawing.Point(36, 369)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(282, 106)
        Me.GroupBox2.TabIndex = 74
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Format date"
        '
        'NumericUpDownEspacements
        '
        Me.NumericUpDownEspacements.AccessibleDescription = "Espacement entre les chiffres de la date"
        Me.NumericUpDownEspacements.AccessibleName = "Espacement entre les chiffres de la date"
        Me.NumericUpDownEspacements.Location = New System.Drawing.Point(205, 72)
        Me.NumericUpDownEspacements.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDownEspacements.Name = "NumericUpDownEspacements"
        Me.NumericUpDownEspacements.Size = New System.Drawing.Size(53, 22)
        Me.NumericUpDownEspacements.TabIndex = 72
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(196, 16)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Espacements entre les chiffres :"
        '
        'ComboFormatDate
        '
        Me.ComboFormatDate.AccessibleDescription = "Format de la date"
        Me.ComboFormatDate.AccessibleName = "Format de la date"
        Me.ComboFormatDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboFormatDate.FormattingEnabled = True
        Me.ComboFormatDate.Items.AddRange(New Object() {"AAAA MM JJ", "JJ MM AAAA", "AAAAMMJJ", "JJ/MM/AAAA", "AAAA/MM/JJ", "AA/MM/JJ", "AA MM JJ", "JJ MM AA", "JJ Mois Année", "saisie libre"})
        Me.ComboFormatDate.Location = New System.Drawing.Point(100, 23)
        Me.ComboFormatDate.Name = "ComboFormatDate"
        Me.ComboFormatDate.Size = New System.Drawing.Size(158, 24)
        Me.ComboFormatDate.TabIndex = 71
        '
        'LabelExemple
        '
        Me.LabelExemple.AutoSize = True
        Me.LabelExemple.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelExemple.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelExemple.Location = New System.Drawing.Point(97, 50)
        Me.LabelExemple.Name = "LabelExemple"
        Me.LabelExemple.Size = New System.Drawing.Size(47, 13)
        Me.LabelExemple.TabIndex = 73
        Me.LabelExemple.Text = "Exemple"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.NumericUpDown28)
        Me.GroupBox35.Controls.Add(Me.Button16)
        Me.GroupBox35.Controls.Add(Me.NumericUpDown27)
        Me.GroupBox35.Controls.Add(Me.Label132)
        Me.GroupBox35.Controls.Add(Me.Label133)
        Me.GroupBox35.Controls.Add(Me.Label135)
        Me.GroupBox35.Controls.Add(Me.Label134)
        Me.GroupBox35.Location = New System.Drawing.Point(343, 352)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(285, 123)
        Me.GroupBox35.TabIndex = 6
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Décalage général"
        '
        'NumericUpDown28
        '
        Me.NumericUpDown28.AccessibleName = "Décalage vertical"
        Me.NumericUpDown28.Location = New System.Drawing.Point(148, 66)
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDown28.Minimum = New Decimal(New Integer() {150, 0, 0, -2147483648})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Size = New System.Drawing.Size(63, 22)
        Me.NumericUpDown28.TabIndex = 11
        '
        'Button16
        '
        Me.Button16.AccessibleName = "Rétablir décalage horizontal et vertical de zéro."
        Me.Button16.Location = New System.Drawing.Point(217, 100)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(69, 23)
        Me.Button16.TabIndex = 50
        Me.Button16.Text = "Défaut"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'NumericUpDown27
        '
        Me.NumericUpDown27.AccessibleName = "Décalage horizontal à appliquer à tous les champs, en millimétres (positif ou nég" & _
            "atif)"
        Me.NumericUpDown27.Location = New System.Drawing.Point(148, 31)
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDown27.Minimum = New Decimal(New Integer() {150, 0, 0, -2147483648})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Size = New System.Drawing.Size(63, 22)
        Me.NumericUpDown27.TabIndex = 10
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(217, 33)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(30, 16)
        Me.Label132.TabIndex = 8
        Me.Label132.Text = "mm"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(217, 69)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(30, 16)
        Me.Label133.TabIndex = 9
        Me.Label133.Text = "mm"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(68, 68)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(53, 16)
        Me.Label135.TabIndex = 64
        Me.Label135.Text = "Vertical"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(56, 31)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(68, 16)
        Me.Label134.TabIndex = 63
        Me.Label134.Text = "Horizontal"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Button14)
        Me.GroupBox34.Controls.Add(Me.TextcarLim)
        Me.GroupBox34.Controls.Add(Me.TextSymboleMonaie)
        Me.GroupBox34.Controls.Add(Me.Label33)
        Me.GroupBox34.Controls.Add(Me.Label32)
        Me.GroupBox34.Location = New System.Drawing.Point(345, 219)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(283, 114)
        Me.GroupBox34.TabIndex = 5
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Caractères spéciaux"
        '
        'Button14
        '
        Me.Button14.AccessibleName = "Rétablir symbole monétaire et caractère de limitation par défaut."
        Me.Button14.Location = New System.Drawing.Point(215, 91)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(69, 23)
        Me.Button14.TabIndex = 77
        Me.Button14.Text = "Défaut"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'TextcarLim
        '
        Me.TextcarLim.AccessibleDescription = "Caractère de limitation encadrant les sommes sur les chèque"
        Me.TextcarLim.AccessibleName = "Caractère de limitation encadrant les sommes sur les chèques"
        Me.TextcarLim.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextcarLim.Location = New System.Drawing.Point(218, 62)
        Me.TextcarLim.MaxLength = 1
        Me.TextcarLim.Name = "TextcarLim"
        Me.TextcarLim.Size = New System.Drawing.Size(46, 22)
        Me.TextcarLim.TabIndex = 63
        Me.TextcarLim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextSymboleMonaie
        '
        Me.TextSymboleMonaie.AccessibleName = "Symbole monétaire"
        Me.TextSymboleMonaie.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSymboleMonaie.Location = New System.Drawing.Point(218, 21)
        Me.TextSymboleMonaie.MaxLength = 5
        Me.TextSymboleMonaie.Name = "TextSymboleMonaie"
        Me.TextSymboleMonaie.Size = New System.Drawing.Size(46, 22)
        Me.TextSymboleMonaie.TabIndex = 61
        Me.TextSymboleMonaie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(43, 66)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(148, 16)
        Me.Label33.TabIndex = 62
        Me.Label33.Text = "Caractères de limitation"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(65, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(125, 16)
        Me.Label32.TabIndex = 60
        Me.Label32.Text = "Symbole monétaire"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckLaser)
        Me.GroupBox10.Controls.Add(Me.Button12)
        Me.GroupBox10.Controls.Add(Me.cboPrinter)
        Me.GroupBox10.Controls.Add(Me.ComboPrintResolution)
        Me.GroupBox10.Controls.Add(Me.Label68)
        Me.GroupBox10.Controls.Add(Me.Label31)
        Me.GroupBox10.Location = New System.Drawing.Point(35, 17)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(284, 182)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Impression"
        '
        'CheckLaser
        '
        Me.CheckLaser.AccessibleDescription = "Imprimante laser à chargement central"
        Me.CheckLaser.AccessibleName = "Imprimante laser à chargement central"
        Me.CheckLaser.AutoSize = True
        Me.CheckLaser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckLaser.ForeColor = System.Drawing.Color.Brown
        Me.CheckLaser.Location = New System.Drawing.Point(21, 134)
        Me.CheckLaser.Name = "CheckLaser"
        Me.CheckLaser.Size = New System.Drawing.Size(238, 19)
        Me.CheckLaser.TabIndex = 96
        Me.CheckLaser.Text = "Imprimante laser à chargement central"
        Me.CheckLaser.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.AccessibleName = "rétablir imprimante par défaut et qualité d'impression supérieure"
        Me.Button12.Location = New System.Drawing.Point(216, 159)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(69, 23)
        Me.Button12.TabIndex = 71
        Me.Button12.Text = "Défaut"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'cboPrinter
        '
        Me.cboPrinter.AccessibleName = "Choix de l'imprimante"
        Me.cboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrinter.FormattingEnabled = True
        Me.cboPrinter.Location = New System.Drawing.Point(21, 43)
        Me.cboPrinter.Name = "cboPrinter"
        Me.cboPrinter.Size = New System.Drawing.Size(225, 24)
        Me.cboPrinter.TabIndex = 56
        '
        'ComboPrintResolution
        '
        Me.ComboPrintResolution.AccessibleName = "Choix de la qualité d'impression"
        Me.ComboPrintResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPrintResolution.FormattingEnabled = True
        Me.ComboPrintResolution.Items.AddRange(New Object() {"Supérieure", "Normale", "Brouillon"})
        Me.ComboPrintResolution.Location = New System.Drawing.Point(23, 100)
        Me.ComboPrintResolution.Name = "ComboPrintResolution"
        Me.ComboPrintResolution.Size = New System.Drawing.Size(223, 24)
        Me.ComboPrintResolution.TabIndex = 70
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(20, 81)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(130, 16)
        Me.Label68.TabIndex = 69
        Me.Label68.Text = "Qualité d'impression"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 24)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(146, 16)
        Me.Label31.TabIndex = 59
        Me.Label31.Text = "Choix d'une imprimante"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Button13)
        Me.GroupBox33.Controls.Add(Me.TextBox1)
        Me.GroupBox33.Controls.Add(Me.Label131)
        Me.GroupBox33.Controls.Add(Me.Button3)
        Me.GroupBox33.Location = New System.Drawing.Point(342, 17)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(284, 182)
        Me.GroupBox33.TabIndex = 3
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Police pour l'impression"
        '
        'Button13
        '
        Me.Button13.AccessibleName = "Rétablir police par défaut"
        Me.Button13.Location = New System.Drawing.Point(215, 159)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(69, 23)
        Me.Button13.TabIndex = 75
        Me.Button13.Text = "Défaut"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(19, 111)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(243, 25)
        Me.TextBox1.TabIndex = 73
        Me.TextBox1.Text = "Cent cinquante dollars - $ 150 "
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(16, 90)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(51, 16)
        Me.Label131.TabIndex = 74
        Me.Label131.Text = "Aperçu"
        '
        'Button3
        '
        Me.Button3.AccessibleName = "Choix de la police"
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(19, 30)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(243, 35)
        Me.Button3.TabIndex = 72
        Me.Button3.Text = "Choisir ..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.AccessibleName = "Valider les changements"
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(345, 488)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(284, 36)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "&Ok"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.AccessibleName = "Rétablir les valeurs par défaut"
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Button4.Location = New System.Drawing.Point(36, 488)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(282, 36)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "&Rétablir les valeurs par défaut"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Button15)
        Me.GroupBox9.Controls.Add(Me.TextMonnaiePluriel)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.TextMonnaieSing)
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Location = New System.Drawing.Point(36, 205)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(284, 148)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Format monétaire"
        '
        'Button15
        '
        Me.Button15.AccessibleName = "Rétablir le format monétaire par défaut"
        Me.Button15.Location = New System.Drawing.Point(214, 124)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(69, 23)
        Me.Button15.TabIndex = 77
        Me.Button15.Text = "Défaut"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'TextMonnaiePluriel
        '
        Me.TextMonnaiePluriel.AccessibleName = "Monnaie, au pluriel"
        Me.TextMonnaiePluriel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMonnaiePluriel.Location = New System.Drawing.Point(151, 80)
        Me.TextMonnaiePluriel.MaxLength = 15
        Me.TextMonnaiePluriel.Name = "TextMonnaiePluriel"
        Me.TextMonnaiePluriel.Size = New System.Drawing.Size(107, 22)
        Me.TextMonnaiePluriel.TabIndex = 67
        Me.TextMonnaiePluriel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(12, 86)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(99, 16)
        Me.Label37.TabIndex = 66
        Me.Label37.Text = "Monnaie pluriel"
        '
        'TextMonnaieSing
        '
        Me.TextMonnaieSing.AccessibleName = "Monnaie, au singulier, (utilisé pour remplir les chèques)  "
        Me.TextMonnaieSing.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMonnaieSing.Location = New System.Drawing.Point(151, 30)
        Me.TextMonnaieSing.MaxLength = 15
        Me.TextMonnaieSing.Name = "TextMonnaieSing"
        Me.TextMonnaieSing.Size = New System.Drawing.Size(107, 22)
        Me.TextMonnaieSing.TabIndex = 63
        Me.TextMonnaieSing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 36)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(113, 16)
        Me.Label34.TabIndex = 62
        Me.Label34.Text = "Monnaie singulier"
        '
        'reglages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(681, 561)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "reglages"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "reglages"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.SommeLet1Longueur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SommeLet1Haut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SommeLet1Gauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.SommeChiffresHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SommeChiffresGauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.DestinataireHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DestinataireGauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.LieuHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LieuGauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.DateHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateGauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.SignatureEch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignatureHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignatureGauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        CType(Me.HauteurCheque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LongueurCheque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        CType(Me.NumericUpDecalH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDecalV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.NumeroCompteGauche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroCompteHaut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.TitulaireHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitulaireGauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.SignatureDosHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignatureDosGauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.Comment1Haut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Comment1Gauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.DateDosHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateDosGauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.Comment2Haut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Comment2Gauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.logoEch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logoh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.ExpEsp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Exp1g, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Exp1h, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.DestEsp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dest1h, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dest1g, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDownEspacements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
