<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Impression_masse
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Impression_masse))
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ComboLieu = New System.Windows.Forms.ComboBox()
        Me.TextDate = New System.Windows.Forms.TextBox()
        Me.LabelDate = New System.Windows.Forms.Label()
        Me.LabelLieu = New System.Windows.Forms.Label()
        Me.Charger = New System.Windows.Forms.Button()
        Me.TxtNomFichier = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PrintDocumentPaysage_masse = New System.Drawing.Printing.PrintDocument()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxVert = New System.Windows.Forms.PictureBox()
        Me.RadioButtonVert = New System.Windows.Forms.RadioButton()
        Me.RadioButtonHoriz = New System.Windows.Forms.RadioButton()
        Me.PictureBoxHoriz = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LabelNb = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.PrintDocumentPortrait_masse = New System.Drawing.Printing.PrintDocument()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBoxVert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxHoriz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.AccessibleName = "Lancer l'impression"
        Me.Button4.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Maroon
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(334, 355)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(358, 35)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "&Imprimer"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'ComboLieu
        '
        Me.ComboLieu.AccessibleDescription = "Memo"
        Me.ComboLieu.AccessibleName = "Memo"
        Me.ComboLieu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboLieu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboLieu.BackColor = System.Drawing.Color.White
        Me.ComboLieu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboLieu.FormattingEnabled = True
        Me.ComboLieu.Location = New System.Drawing.Point(21, 47)
        Me.ComboLieu.MaxLength = 23
        Me.ComboLieu.Name = "ComboLieu"
        Me.ComboLieu.Size = New System.Drawing.Size(201, 24)
        Me.ComboLieu.TabIndex = 3
        '
        'TextDate
        '
        Me.TextDate.AccessibleDescription = "Date"
        Me.TextDate.AccessibleName = "Date"
        Me.TextDate.BackColor = System.Drawing.Color.White
        Me.TextDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextDate.Location = New System.Drawing.Point(21, 110)
        Me.TextDate.Name = "TextDate"
        Me.TextDate.Size = New System.Drawing.Size(201, 22)
        Me.TextDate.TabIndex = 4
        '
        'LabelDate
        '
        Me.LabelDate.AutoSize = True
        Me.LabelDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDate.ForeColor = System.Drawing.Color.SaddleBrown
        Me.LabelDate.Location = New System.Drawing.Point(18, 92)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(37, 15)
        Me.LabelDate.TabIndex = 56
        Me.LabelDate.Text = "Date"
        '
        'LabelLieu
        '
        Me.LabelLieu.AutoSize = True
        Me.LabelLieu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelLieu.ForeColor = System.Drawing.Color.SaddleBrown
        Me.LabelLieu.Location = New System.Drawing.Point(18, 29)
        Me.LabelLieu.Name = "LabelLieu"
        Me.LabelLieu.Size = New System.Drawing.Size(47, 15)
        Me.LabelLieu.TabIndex = 55
        Me.LabelLieu.Text = "Memo"
        '
        'Charger
        '
        Me.Charger.AccessibleName = "Charger un fichier"
        Me.Charger.BackColor = System.Drawing.Color.Gainsboro
        Me.Charger.BackgroundImage = CType(resources.GetObject("Charger.BackgroundImage"), System.Drawing.Image)
        Me.Charger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Charger.ForeColor = System.Drawing.Color.Maroon
        Me.Charger.Location = New System.Drawing.Point(25, 12)
        Me.Charger.Name = "Charger"
        Me.Charger.Size = New System.Drawing.Size(137, 24)
        Me.Charger.TabIndex = 1
        Me.Charger.Text = "Charger fichier ..."
        Me.Charger.UseVisualStyleBackColor = False
        '
        'TxtNomFichier
        '
        Me.TxtNomFichier.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtNomFichier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TxtNomFichier.Location = New System.Drawing.Point(25, 42)
        Me.TxtNomFichier.MaxLength = 2000
        Me.TxtNomFichier.Name = "TxtNomFichier"
        Me.TxtNomFichier.ReadOnly = True
        Me.TxtNomFichier.Size = New System.Drawing.Size(550, 22)
        Me.TxtNomFichier.TabIndex = 3
        Me.TxtNomFichier.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label1.Location = New System.Drawing.Point(33, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(239, 15)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "Nombre de chèques dans le fichier :"
        '
        'PrintDocumentPaysage_masse
        '
        '
        'GroupBox8
        '
        Me.GroupBox8.AccessibleName = "Orientation des chèques dans l'imprimante"
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.PictureBoxVert)
        Me.GroupBox8.Controls.Add(Me.RadioButtonVert)
        Me.GroupBox8.Controls.Add(Me.RadioButtonHoriz)
        Me.GroupBox8.Controls.Add(Me.PictureBoxHoriz)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox8.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox8.Location = New System.Drawing.Point(334, 109)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(358, 197)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Orientation des chèques dans l'imprimante"
        '
        'PictureBoxVert
        '
        Me.PictureBoxVert.Image = CType(resources.GetObject("PictureBoxVert.Image"), System.Drawing.Image)
        Me.PictureBoxVert.Location = New System.Drawing.Point(135, 21)
        Me.PictureBoxVert.Name = "PictureBoxVert"
        Me.PictureBoxVert.Size = New System.Drawing.Size(203, 171)
        Me.PictureBoxVert.TabIndex = 62
        Me.PictureBoxVert.TabStop = False
        '
        'RadioButtonVert
        '
        Me.RadioButtonVert.AccessibleName = "Orientation verticale"
        Me.RadioButtonVert.AutoSize = True
        Me.RadioButtonVert.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVert.Location = New System.Drawing.Point(30, 113)
        Me.RadioButtonVert.Name = "RadioButtonVert"
        Me.RadioButtonVert.Size = New System.Drawing.Size(81, 19)
        Me.RadioButtonVert.TabIndex = 7
        Me.RadioButtonVert.TabStop = True
        Me.RadioButtonVert.Text = "Verticale"
        Me.RadioButtonVert.UseVisualStyleBackColor = True
        '
        'RadioButtonHoriz
        '
        Me.RadioButtonHoriz.AccessibleName = "Orientation horizontale"
        Me.RadioButtonHoriz.AutoSize = True
        Me.RadioButtonHoriz.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonHoriz.Location = New System.Drawing.Point(30, 52)
        Me.RadioButtonHoriz.Name = "RadioButtonHoriz"
        Me.RadioButtonHoriz.Size = New System.Drawing.Size(99, 19)
        Me.RadioButtonHoriz.TabIndex = 6
        Me.RadioButtonHoriz.TabStop = True
        Me.RadioButtonHoriz.Text = "Horizontale"
        Me.RadioButtonHoriz.UseVisualStyleBackColor = True
        '
        'PictureBoxHoriz
        '
        Me.PictureBoxHoriz.Image = CType(resources.GetObject("PictureBoxHoriz.Image"), System.Drawing.Image)
        Me.PictureBoxHoriz.Location = New System.Drawing.Point(131, 17)
        Me.PictureBoxHoriz.Name = "PictureBoxHoriz"
        Me.PictureBoxHoriz.Size = New System.Drawing.Size(217, 169)
        Me.PictureBoxHoriz.TabIndex = 63
        Me.PictureBoxHoriz.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleName = "Valeurs par défaut si non renseignées dans le fichier"
        Me.GroupBox1.Controls.Add(Me.ComboLieu)
        Me.GroupBox1.Controls.Add(Me.TextDate)
        Me.GroupBox1.Controls.Add(Me.LabelDate)
        Me.GroupBox1.Controls.Add(Me.LabelLieu)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(25, 111)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(279, 162)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Valeurs par défaut si non renseignées dans le fichier :"
        '
        'CheckBox1
        '
        Me.CheckBox1.AccessibleName = "Imprimer la signature"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.CheckBox1.Location = New System.Drawing.Point(46, 298)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(164, 19)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "Imprimer la signature"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button1
        '
        Me.Button1.AccessibleName = "éditer le fichier"
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Maroon
        Me.Button1.Location = New System.Drawing.Point(168, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(136, 24)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Editer"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'LabelNb
        '
        Me.LabelNb.AutoSize = True
        Me.LabelNb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelNb.ForeColor = System.Drawing.Color.SaddleBrown
        Me.LabelNb.Location = New System.Drawing.Point(266, 77)
        Me.LabelNb.Name = "LabelNb"
        Me.LabelNb.Size = New System.Drawing.Size(0, 15)
        Me.LabelNb.TabIndex = 69
        '
        'Button3
        '
        Me.Button3.AccessibleName = "Aide"
        Me.Button3.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Maroon
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(25, 354)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(139, 36)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Aide"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.AccessibleName = "Options et Réglages"
        Me.Button6.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Maroon
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(178, 354)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(139, 36)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "&Réglages"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'PrintDocumentPortrait_masse
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(581, -54)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(164, 157)
        Me.PictureBox1.TabIndex = 72
        Me.PictureBox1.TabStop = False
        '
        'Impression_masse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(706, 402)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.LabelNb)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtNomFichier)
        Me.Controls.Add(Me.Charger)
        Me.Controls.Add(Me.Button4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Impression_masse"
        Me.ShowIcon = False
        Me.Text = "Impression de chèques en rafale"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBoxVert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxHoriz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ComboLieu As System.Windows.Forms.ComboBox
    Friend WithEvents TextDate As System.Windows.Forms.TextBox
    Friend WithEvents LabelDate As System.Windows.Forms.Label
    Friend WithEvents LabelLieu As System.Windows.Forms.Label
    Friend WithEvents Charger As System.Windows.Forms.Button
    Friend WithEvents TxtNomFichier As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PrintDocumentPaysage_masse As System.Drawing.Printing.PrintDocument
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxVert As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButtonVert As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonHoriz As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBoxHoriz As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Private Sub Impression_masse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub
    Friend WithEvents LabelNb As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents PrintDocumentPortrait_masse As System.Drawing.Printing.PrintDocument
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
