Partial Class reglages
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label67
        '
        Me.Label67.Size = New System.Drawing.Size(30, 16)
        Me.Label67.TabIndex = 11
        Me.Label67.Text = "mm"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(103, 46)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(30, 16)
        Me.Label78.TabIndex = 4
        Me.Label78.Text = "mm"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(103, 102)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(30, 16)
        Me.Label79.TabIndex = 5
        Me.Label79.Text = "mm"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(17, 80)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(138, 16)
        Me.Label80.TabIndex = 3
        Me.Label80.Text = "Distance du bord haut"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(17, 23)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(158, 16)
        Me.Label81.TabIndex = 1
        Me.Label81.Text = "Distance du bord gauche"
        '
        'TabPage5
        '
        Me.TabPage5.AccessibleDescription = "Réglages impression personnalisée"
        Me.TabPage5.AccessibleName = "Réglages impression personnalisée"
        Me.TabPage5.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TabPage5.Controls.Add(Me.CheckLaserImprPersos)
        Me.TabPage5.Controls.Add(Me.GroupBox32)
        Me.TabPage5.Controls.Add(Me.GroupBox31)
        Me.TabPage5.Controls.Add(Me.Button10)
        Me.TabPage5.Controls.Add(Me.Button11)
        Me.TabPage5.Controls.Add(Me.GroupBox30)
        Me.TabPage5.Controls.Add(Me.GroupBox29)
        Me.TabPage5.Controls.Add(Me.GroupBox28)
        Me.TabPage5.Controls.Add(Me.GroupBox27)
        Me.TabPage5.Controls.Add(Me.GroupBox26)
        Me.TabPage5.Controls.Add(Me.GroupBox25)
        Me.TabPage5.Controls.Add(Me.GroupBox23)
        Me.TabPage5.Controls.Add(Me.GroupBox22)
        Me.TabPage5.Controls.Add(Me.GroupBox20)
        Me.TabPage5.Controls.Add(Me.GroupBox19)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(667, 532)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Imp. Personnalisée"
        '
        'CheckLaserImprPersos
        '
        Me.CheckLaserImprPersos.AccessibleDescription = "Imprimante laser à chargement central pour les enveloppes"
        Me.CheckLaserImprPersos.AccessibleName = "Imprimante laser à chargement central pour les enveloppes"
        Me.CheckLaserImprPersos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckLaserImprPersos.ForeColor = System.Drawing.Color.Brown
        Me.CheckLaserImprPersos.Location = New System.Drawing.Point(28, 435)
        Me.CheckLaserImprPersos.Name = "CheckLaserImprPersos"
        Me.CheckLaserImprPersos.Size = New System.Drawing.Size(287, 39)
        Me.CheckLaserImprPersos.TabIndex = 98
        Me.CheckLaserImprPersos.Text = "Appliquer le décalage ""Imprimante laser à chargement central"""
        Me.CheckLaserImprPersos.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.NumericUpDown24)
        Me.GroupBox32.Controls.Add(Me.NumericUpDown25)
        Me.GroupBox32.Controls.Add(Me.NumericUpDown26)
        Me.GroupBox32.Controls.Add(Me.Label125)
        Me.GroupBox32.Controls.Add(Me.Label126)
        Me.GroupBox32.Controls.Add(Me.Label127)
        Me.GroupBox32.Controls.Add(Me.Label128)
        Me.GroupBox32.Controls.Add(Me.Label129)
        Me.GroupBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox32.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox32.Location = New System.Drawing.Point(502, 289)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(162, 193)
        Me.GroupBox32.TabIndex = 39
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Logo 2"
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.AccessibleName = "Echelle logo 2"
        Me.NumericUpDown24.DecimalPlaces = 2
        Me.NumericUpDown24.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown24.Location = New System.Drawing.Point(10, 157)
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown24.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown24.TabIndex = 6
        Me.NumericUpDown24.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'NumericUpDown25
        '
        Me.NumericUpDown25.AccessibleName = "Distance entre bord haut et logo 2 "
        Me.NumericUpDown25.Location = New System.Drawing.Point(10, 99)
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown25.TabIndex = 2
        Me.NumericUpDown25.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'NumericUpDown26
        '
        Me.NumericUpDown26.AccessibleName = "Distance entre bord gauche et logo 2 "
        Me.NumericUpDown26.Location = New System.Drawing.Point(10, 45)
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown26.TabIndex = 0
        Me.NumericUpDown26.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Red
        Me.Label125.Location = New System.Drawing.Point(8, 137)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(74, 13)
        Me.Label125.TabIndex = 7
        Me.Label125.Text = "Echelle logo 2"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label126.Location = New System.Drawing.Point(91, 47)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(23, 13)
        Me.Label126.TabIndex = 4
        Me.Label126.Text = "mm"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.Location = New System.Drawing.Point(91, 102)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(23, 13)
        Me.Label127.TabIndex = 5
        Me.Label127.Text = "mm"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label128.Location = New System.Drawing.Point(2, 80)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(112, 13)
        Me.Label128.TabIndex = 3
        Me.Label128.Text = "Distance du bord haut"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label129.Location = New System.Drawing.Point(3, 23)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(127, 13)
        Me.Label129.TabIndex = 1
        Me.Label129.Text = "Distance du bord gauche"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.NumericUpDown21)
        Me.GroupBox31.Controls.Add(Me.NumericUpDown22)
        Me.GroupBox31.Controls.Add(Me.NumericUpDown23)
        Me.GroupBox31.Controls.Add(Me.Label120)
        Me.GroupBox31.Controls.Add(Me.Label121)
        Me.GroupBox31.Controls.Add(Me.Label122)
        Me.GroupBox31.Controls.Add(Me.Label123)
        Me.GroupBox31.Controls.Add(Me.Label124)
        Me.GroupBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox31.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox31.Location = New System.Drawing.Point(334, 289)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(164, 193)
        Me.GroupBox31.TabIndex = 38
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Logo 1"
        '
        'NumericUpDown21
        '
        Me.NumericUpDown21.AccessibleName = "Echelle logo 1"
        Me.NumericUpDown21.DecimalPlaces = 2
        Me.NumericUpDown21.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown21.Location = New System.Drawing.Point(10, 157)
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown21.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown21.TabIndex = 6
        Me.NumericUpDown21.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'NumericUpDown22
        '
        Me.NumericUpDown22.AccessibleName = "Distance entre bord haut et logo 1 "
        Me.NumericUpDown22.Location = New System.Drawing.Point(10, 99)
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown22.TabIndex = 2
        Me.NumericUpDown22.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'NumericUpDown23
        '
        Me.NumericUpDown23.AccessibleName = "Distance entre bord gauche et logo 1 "
        Me.NumericUpDown23.Location = New System.Drawing.Point(10, 45)
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown23.TabIndex = 1
        Me.NumericUpDown23.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.ForeColor = System.Drawing.Color.Red
        Me.Label120.Location = New System.Drawing.Point(7, 137)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(74, 13)
        Me.Label120.TabIndex = 7
        Me.Label120.Text = "Echelle logo 1"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label121.Location = New System.Drawing.Point(91, 47)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(23, 13)
        Me.Label121.TabIndex = 4
        Me.Label121.Text = "mm"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label122.Location = New System.Drawing.Point(91, 102)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(23, 13)
        Me.Label122.TabIndex = 5
        Me.Label122.Text = "mm"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label123.Location = New System.Drawing.Point(2, 80)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(112, 13)
        Me.Label123.TabIndex = 3
        Me.Label123.Text = "Distance du bord haut"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label124.Location = New System.Drawing.Point(3, 23)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(127, 13)
        Me.Label124.TabIndex = 1
        Me.Label124.Text = "Distance du bord gauche"
        '
        'Button10
        '
        Me.Button10.AccessibleName = "Valider les changements"
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(346, 490)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(307, 36)
        Me.Button10.TabIndex = 44
        Me.Button10.Text = "&Ok"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.AccessibleName = "Rétablir les valeurs par défaut"
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(28, 490)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(287, 36)
        Me.Button11.TabIndex = 43
        Me.Button11.Text = "&Rétablir les valeurs par défaut"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.NumericUpDown19)
        Me.GroupBox30.Controls.Add(Me.NumericUpDown20)
        Me.GroupBox30.Controls.Add(Me.Label116)
        Me.GroupBox30.Controls.Add(Me.Label117)
        Me.GroupBox30.Controls.Add(Me.Label118)
        Me.GroupBox30.Controls.Add(Me.Label119)
        Me.GroupBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox30.Location = New System.Drawing.Point(168, 289)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(164, 133)
        Me.GroupBox30.TabIndex = 37
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "champ 10"
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.AccessibleName = "Distance entre bord gauche et champ 10 "
        Me.NumericUpDown19.Location = New System.Drawing.Point(10, 44)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown19.TabIndex = 1
        Me.NumericUpDown19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.AccessibleName = "Distance entre bord haut et champ 10 "
        Me.NumericUpDown20.Location = New System.Drawing.Point(10, 99)
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown20.TabIndex = 2
        Me.NumericUpDown20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(91, 46)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(23, 13)
        Me.Label116.TabIndex = 4
        Me.Label116.Text = "mm"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(91, 102)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(23, 13)
        Me.Label117.TabIndex = 5
        Me.Label117.Text = "mm"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(3, 80)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(112, 13)
        Me.Label118.TabIndex = 3
        Me.Label118.Text = "Distance du bord haut"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(2, 23)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(127, 13)
        Me.Label119.TabIndex = 1
        Me.Label119.Text = "Distance du bord gauche"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.NumericUpDown17)
        Me.GroupBox29.Controls.Add(Me.NumericUpDown18)
        Me.GroupBox29.Controls.Add(Me.Label112)
        Me.GroupBox29.Controls.Add(Me.Label113)
        Me.GroupBox29.Controls.Add(Me.Label114)
        Me.GroupBox29.Controls.Add(Me.Label115)
        Me.GroupBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox29.Location = New System.Drawing.Point(0, 289)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(164, 133)
        Me.GroupBox29.TabIndex = 36
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "champ 9"
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.AccessibleName = "Distance entre bord gauche et champ 9"
        Me.NumericUpDown17.Location = New System.Drawing.Point(10, 44)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown17.TabIndex = 1
        Me.NumericUpDown17.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.AccessibleName = "Distance entre bord haut et champ 9"
        Me.NumericUpDown18.Location = New System.Drawing.Point(10, 99)
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown18.TabIndex = 2
        Me.NumericUpDown18.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(91, 46)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(23, 13)
        Me.Label112.TabIndex = 4
        Me.Label112.Text = "mm"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(91, 102)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(23, 13)
        Me.Label113.TabIndex = 5
        Me.Label113.Text = "mm"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(2, 80)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(112, 13)
        Me.Label114.TabIndex = 3
        Me.Label114.Text = "Distance du bord haut"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(1, 23)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(127, 13)
        Me.Label115.TabIndex = 1
        Me.Label115.Text = "Distance du bord gauche"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.NumericUpDown15)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown16)
        Me.GroupBox28.Controls.Add(Me.Label108)
        Me.GroupBox28.Controls.Add(Me.Label109)
        Me.GroupBox28.Controls.Add(Me.Label110)
        Me.GroupBox28.Controls.Add(Me.Label111)
        Me.GroupBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox28.Location = New System.Drawing.Point(502, 147)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(164, 133)
        Me.GroupBox28.TabIndex = 35
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "champ 8"
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.AccessibleName = "Distance entre bord gauche et champ 8 "
        Me.NumericUpDown15.Location = New System.Drawing.Point(10, 44)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown15.TabIndex = 1
        Me.NumericUpDown15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.AccessibleName = "Distance entre bord haut et champ 8 "
        Me.NumericUpDown16.Location = New System.Drawing.Point(10, 99)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown16.TabIndex = 2
        Me.NumericUpDown16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(91, 46)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(23, 13)
        Me.Label108.TabIndex = 4
        Me.Label108.Text = "mm"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(91, 102)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(23, 13)
        Me.Label109.TabIndex = 5
        Me.Label109.Text = "mm"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(3, 80)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(112, 13)
        Me.Label110.TabIndex = 3
        Me.Label110.Text = "Distance du bord haut"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(2, 23)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(127, 13)
        Me.Label111.TabIndex = 1
        Me.Label111.Text = "Distance du bord gauche"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox27.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox27.Controls.Add(Me.Label104)
        Me.GroupBox27.Controls.Add(Me.Label105)
        Me.GroupBox27.Controls.Add(Me.Label106)
        Me.GroupBox27.Controls.Add(Me.Label107)
        Me.GroupBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox27.Location = New System.Drawing.Point(334, 147)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(164, 133)
        Me.GroupBox27.TabIndex = 34
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "champ 7"
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.AccessibleName = "Distance entre bord gauche et champ 7 "
        Me.NumericUpDown13.Location = New System.Drawing.Point(10, 44)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown13.TabIndex = 1
        Me.NumericUpDown13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.AccessibleName = "Distance entre bord haut et champ 7"
        Me.NumericUpDown14.Location = New System.Drawing.Point(10, 99)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown14.TabIndex = 2
        Me.NumericUpDown14.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(91, 46)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(23, 13)
        Me.Label104.TabIndex = 4
        Me.Label104.Text = "mm"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(91, 102)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(23, 13)
        Me.Label105.TabIndex = 5
        Me.Label105.Text = "mm"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(3, 80)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(112, 13)
        Me.Label106.TabIndex = 3
        Me.Label106.Text = "Distance du bord haut"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(3, 23)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(127, 13)
        Me.Label107.TabIndex = 1
        Me.Label107.Text = "Distance du bord gauche"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox26.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox26.Controls.Add(Me.Label100)
        Me.GroupBox26.Controls.Add(Me.Label101)
        Me.GroupBox26.Controls.Add(Me.Label102)
        Me.GroupBox26.Controls.Add(Me.Label103)
        Me.GroupBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox26.Location = New System.Drawing.Point(167, 147)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(164, 133)
        Me.GroupBox26.TabIndex = 33
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "champ 6"
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.AccessibleName = "Distance entre bord gauche et champ 6 "
        Me.NumericUpDown11.Location = New System.Drawing.Point(10, 44)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown11.TabIndex = 1
        Me.NumericUpDown11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.AccessibleName = "Distance entre bord haut et champ 6 "
        Me.NumericUpDown12.Location = New System.Drawing.Point(10, 99)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown12.TabIndex = 2
        Me.NumericUpDown12.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(91, 46)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(23, 13)
        Me.Label100.TabIndex = 4
        Me.Label100.Text = "mm"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(91, 102)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(23, 13)
        Me.Label101.TabIndex = 5
        Me.Label101.Text = "mm"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(5, 80)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(112, 13)
        Me.Label102.TabIndex = 3
        Me.Label102.Text = "Distance du bord haut"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(3, 23)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(127, 13)
        Me.Label103.TabIndex = 1
        Me.Label103.Text = "Distance du bord gauche"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox25.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox25.Controls.Add(Me.Label89)
        Me.GroupBox25.Controls.Add(Me.Label97)
        Me.GroupBox25.Controls.Add(Me.Label98)
        Me.GroupBox25.Controls.Add(Me.Label99)
        Me.GroupBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox25.Location = New System.Drawing.Point(0, 147)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(164, 133)
        Me.GroupBox25.TabIndex = 32
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "champ 5"
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.AccessibleName = "Distance entre bord gauche et champ 5 "
        Me.NumericUpDown9.Location = New System.Drawing.Point(10, 44)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown9.TabIndex = 1
        Me.NumericUpDown9.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.AccessibleName = "Distance entre bord haut et champ 5 "
        Me.NumericUpDown10.Location = New System.Drawing.Point(10, 99)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown10.TabIndex = 2
        Me.NumericUpDown10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(91, 46)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(23, 13)
        Me.Label89.TabIndex = 4
        Me.Label89.Text = "mm"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(91, 102)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(23, 13)
        Me.Label97.TabIndex = 5
        Me.Label97.Text = "mm"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(3, 80)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(112, 13)
        Me.Label98.TabIndex = 3
        Me.Label98.Text = "Distance du bord haut"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(2, 23)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(127, 13)
        Me.Label99.TabIndex = 1
        Me.Label99.Text = "Distance du bord gauche"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox23.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox23.Controls.Add(Me.Label85)
        Me.GroupBox23.Controls.Add(Me.Label86)
        Me.GroupBox23.Controls.Add(Me.Label87)
        Me.GroupBox23.Controls.Add(Me.Label88)
        Me.GroupBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox23.Location = New System.Drawing.Point(501, 6)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(164, 133)
        Me.GroupBox23.TabIndex = 31
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "champ 4"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.AccessibleName = "Distance entre bord gauche et champ 4 "
        Me.NumericUpDown7.Location = New System.Drawing.Point(12, 44)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown7.TabIndex = 1
        Me.NumericUpDown7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.AccessibleName = "Distance entre bord haut et champ 4 "
        Me.NumericUpDown8.Location = New System.Drawing.Point(12, 99)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown8.TabIndex = 2
        Me.NumericUpDown8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(93, 46)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(23, 13)
        Me.Label85.TabIndex = 4
        Me.Label85.Text = "mm"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(93, 102)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(23, 13)
        Me.Label86.TabIndex = 5
        Me.Label86.Text = "mm"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(3, 80)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(112, 13)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "Distance du bord haut"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(2, 23)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(127, 13)
        Me.Label88.TabIndex = 1
        Me.Label88.Text = "Distance du bord gauche"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox22.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox22.Controls.Add(Me.Label77)
        Me.GroupBox22.Controls.Add(Me.Label82)
        Me.GroupBox22.Controls.Add(Me.Label83)
        Me.GroupBox22.Controls.Add(Me.Label84)
        Me.GroupBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox22.Location = New System.Drawing.Point(334, 6)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(164, 133)
        Me.GroupBox22.TabIndex = 30
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "champ 3"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.AccessibleName = "Distance entre bord gauche et champ 3 "
        Me.NumericUpDown5.Location = New System.Drawing.Point(12, 44)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown5.TabIndex = 1
        Me.NumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.AccessibleName = "Distance entre bord haut et champ 3 "
        Me.NumericUpDown6.Location = New System.Drawing.Point(12, 99)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown6.TabIndex = 2
        Me.NumericUpDown6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(93, 46)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(23, 13)
        Me.Label77.TabIndex = 4
        Me.Label77.Text = "mm"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(93, 102)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(23, 13)
        Me.Label82.TabIndex = 5
        Me.Label82.Text = "mm"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(3, 80)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(112, 13)
        Me.Label83.TabIndex = 3
        Me.Label83.Text = "Distance du bord haut"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(2, 23)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(127, 13)
        Me.Label84.TabIndex = 1
        Me.Label84.Text = "Distance du bord gauche"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox20.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox20.Controls.Add(Me.Label73)
        Me.GroupBox20.Controls.Add(Me.Label74)
        Me.GroupBox20.Controls.Add(Me.Label75)
        Me.GroupBox20.Controls.Add(Me.Label76)
        Me.GroupBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox20.Location = New System.Drawing.Point(167, 5)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(164, 133)
        Me.GroupBox20.TabIndex = 29
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "champ 2"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.AccessibleName = "Distance entre bord gauche et champ 2"
        Me.NumericUpDown3.Location = New System.Drawing.Point(12, 44)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown3.TabIndex = 1
        Me.NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.AccessibleName = "Distance entre bord haut et champ 2 "
        Me.NumericUpDown4.Location = New System.Drawing.Point(12, 99)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDown4.TabIndex = 2
        Me.NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(93, 46)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(23, 13)
        Me.Label73.TabIndex = 4
        Me.Label73.Text = "mm"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(93, 102)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(23, 13)
        Me.Label74.TabIndex = 5
        Me.Label74.Text = "mm"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(1, 80)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(112, 13)
        Me.Label75.TabIndex = 3
        Me.Label75.Text = "Distance du bord haut"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(2, 23)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(127, 13)
        Me.Label76.TabIndex = 1
        Me.Label76.Text = "Distance du bord gauche"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox19.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox19.Controls.Add(Me.Label69)
        Me.GroupBox19.Controls.Add(Me.Label70)
        Me.GroupBox19.Controls.Add(Me.Label71)
    End Sub

End Class
