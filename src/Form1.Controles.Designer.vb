Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents PrintPersonnalise As System.Drawing.Printing.PrintDocument
    Friend WithEvents CBNbCopies3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox7b As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6b As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CommanderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionComplèteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DévérToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContacterLauteurToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImpressionEnMasseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox2a As System.Windows.Forms.ComboBox
    Friend WithEvents Label7b As System.Windows.Forms.Label
    Friend WithEvents CheckBox10a As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2b As System.Windows.Forms.ComboBox
    Friend WithEvents Label7c As System.Windows.Forms.Label
    Friend WithEvents CheckBox10b As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RéglageChèqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RèglagesDosDeChèquesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RèglagesEnveloppesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RéglagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboDest1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboDest5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboDest4 As System.Windows.Forms.ComboBox

End Class
