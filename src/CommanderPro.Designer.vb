<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommanderPro
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CommanderPro))
        Me.LabelTotalTTC = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RadioButtonEt = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.LabelLienAlternatif = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonTL = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCD = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelTotalTTC
        '
        Me.LabelTotalTTC.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalTTC.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTotalTTC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalTTC.ForeColor = System.Drawing.Color.Green
        Me.LabelTotalTTC.Location = New System.Drawing.Point(204, 372)
        Me.LabelTotalTTC.Name = "LabelTotalTTC"
        Me.LabelTotalTTC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTotalTTC.Size = New System.Drawing.Size(193, 21)
        Me.LabelTotalTTC.TabIndex = 16
        Me.LabelTotalTTC.Text = "Total TTC  : 29,90 $"
        Me.LabelTotalTTC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RadioButton1
        '
        Me.RadioButton1.AccessibleDescription = "Licence 1 PC : 29.90 dollars"
        Me.RadioButton1.AccessibleName = "Licence 1 PC : 29.90 dollars"
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.RadioButton1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RadioButton1.Location = New System.Drawing.Point(28, 26)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(186, 18)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "1 PC   ----------->  29,90 $"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AccessibleDescription = "Licence 2 PC : 39.90 dollars"
        Me.RadioButton2.AccessibleName = "Licence 2 PC : 39.90 dollars"
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.RadioButton2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RadioButton2.Location = New System.Drawing.Point(28, 56)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(187, 18)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "2 PC   ------------> 39,90 $"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AccessibleDescription = "Licence 3 PC : 49.90 dollars"
        Me.RadioButton3.AccessibleName = "Licence 3 PC : 49.90 dollars"
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.RadioButton3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RadioButton3.Location = New System.Drawing.Point(28, 85)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(187, 18)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.Text = "3 PC   ------------> 49,90 $"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AccessibleDescription = "Licence 4 PC : 59,90 dollars"
        Me.RadioButton4.AccessibleName = "Licence 4 PC : 59,90 dollars"
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.RadioButton4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RadioButton4.Location = New System.Drawing.Point(28, 114)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(187, 18)
        Me.RadioButton4.TabIndex = 4
        Me.RadioButton4.Text = "4 PC   ------------> 59,90 $"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AccessibleDescription = "Licence 5 PC : 69,90 dollars"
        Me.RadioButton5.AccessibleName = "Licence 5 PC : 69,90 dollars"
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.RadioButton5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RadioButton5.Location = New System.Drawing.Point(28, 143)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(187, 18)
        Me.RadioButton5.TabIndex = 5
        Me.RadioButton5.Text = "5 PC   ------------> 69,90 $"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = "Choisir le nombre de postes"
        Me.GroupBox1.AccessibleName = "Choisir le nombre de postes"
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.RadioButtonEt)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton10)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox1.Location = New System.Drawing.Point(123, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(358, 244)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "1-Choisissez le nombre de postes :"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(42, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(308, 21)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "(Nombre de postes illimité dans l'établissement)"
        '
        'RadioButtonEt
        '
        Me.RadioButtonEt.AccessibleDescription = "Licence établissement : 109 dollars (nombre d'installations illimité au sein d'u" & _
            "n établissement)"
        Me.RadioButtonEt.AccessibleName = "Licence établissement : 109 dollars (nombre d'installations illimité au sein d'u" & _
            "n établissement)"
        Me.RadioButtonEt.AutoSize = True
        Me.RadioButtonEt.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.RadioButtonEt.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RadioButtonEt.Location = New System.Drawing.Point(28, 201)
        Me.RadioButtonEt.Name = "RadioButtonEt"
        Me.RadioButtonEt.Size = New System.Drawing.Size(204, 18)
        Me.RadioButtonEt.TabIndex = 7
        Me.RadioButtonEt.Text = "Licence établissement 109 $"
        Me.RadioButtonEt.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AccessibleDescription = "Licence 10 PC : 89,90 dollars"
        Me.RadioButton10.AccessibleName = "Licence 10 PC : 89,90 dollars"
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.RadioButton10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RadioButton10.Location = New System.Drawing.Point(28, 172)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(186, 18)
        Me.RadioButton10.TabIndex = 6
        Me.RadioButton10.Text = "10 PC  -----------> 89,90 $"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'LabelLienAlternatif
        '
        Me.LabelLienAlternatif.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLienAlternatif.BackColor = System.Drawing.Color.Transparent
        Me.LabelLienAlternatif.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelLienAlternatif.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLienAlternatif.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelLienAlternatif.Location = New System.Drawing.Point(42, 96)
        Me.LabelLienAlternatif.Name = "LabelLienAlternatif"
        Me.LabelLienAlternatif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelLienAlternatif.Size = New System.Drawing.Size(249, 17)
        Me.LabelLienAlternatif.TabIndex = 27
        Me.LabelLienAlternatif.Text = "Cliquez ici si le lien ne se lance pas"
        Me.LabelLienAlternatif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelLienAlternatif.Visible = False
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = "CGV"
        Me.Label2.AccessibleName = "CGV"
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(275, 521)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(44, 20)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "cgv"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = "Commander en ligne"
        Me.GroupBox2.AccessibleName = "Commander en ligne"
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.LabelLienAlternatif)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox2.Location = New System.Drawing.Point(123, 396)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(358, 123)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "3-Commandez en ligne :"
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = "Bouton commander en ligne"
        Me.Button1.AccessibleName = "Bouton commander en ligne"
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.Transparent
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(66, 23)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(228, 68)
        Me.Button1.TabIndex = 10
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = "Choisir le mode d'envoi"
        Me.GroupBox3.AccessibleName = "Choisir le mode d'envoi"
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.RadioButtonTL)
        Me.GroupBox3.Controls.Add(Me.RadioButtonCD)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox3.Location = New System.Drawing.Point(123, 271)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(358, 89)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "2-Choisissez le mode d'envoi :"
        '
        'RadioButtonTL
        '
        Me.RadioButtonTL.AccessibleDescription = "Par email (pas de supplément)"
        Me.RadioButtonTL.AccessibleName = "Par email (pas de supplément)"
        Me.RadioButtonTL.AutoSize = True
        Me.RadioButtonTL.Checked = True
        Me.RadioButtonTL.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.RadioButtonTL.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RadioButtonTL.Location = New System.Drawing.Point(25, 31)
        Me.RadioButtonTL.Name = "RadioButtonTL"
        Me.RadioButtonTL.Size = New System.Drawing.Size(218, 18)
        Me.RadioButtonTL.TabIndex = 8
        Me.RadioButtonTL.TabStop = True
        Me.RadioButtonTL.Text = "Par email (pas de supplément)"
        Me.RadioButtonTL.UseVisualStyleBackColor = True
        '
        'RadioButtonCD
        '
        Me.RadioButtonCD.AccessibleDescription = "Sur CD ROM : + 10 dollars"
        Me.RadioButtonCD.AccessibleName = "Sur CD ROM : + 10 dollars"
        Me.RadioButtonCD.AutoSize = True
        Me.RadioButtonCD.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.RadioButtonCD.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RadioButtonCD.Location = New System.Drawing.Point(25, 61)
        Me.RadioButtonCD.Name = "RadioButtonCD"
        Me.RadioButtonCD.Size = New System.Drawing.Size(155, 18)
        Me.RadioButtonCD.TabIndex = 9
        Me.RadioButtonCD.Text = "Sur CD ROM (+ 10 $)"
        Me.RadioButtonCD.UseVisualStyleBackColor = True
        '
        'CommanderPro
        '
        Me.AccessibleDescription = "Pour commander la version Complète : choisir le nombre de PC à installer, le mod" & _
            "e d'envoi (email ou CD-ROM) puis cliquer sur le bouton Commander"
        Me.AccessibleName = "Pour commander la version Complète : choisir le nombre de PC à installer, le mod" & _
            "e d'envoi (email ou CD-ROM) puis cliquer sur le bouton Commander"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(595, 546)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LabelTotalTTC)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CommanderPro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Commander la version complète"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents LabelTotalTTC As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents LabelLienAlternatif As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonEt As System.Windows.Forms.RadioButton
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonTL As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCD As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
