' Declares the state of a Windows Forms form: controls held in WithEvents fields, public settings
' fields for currency wording, print layout, envelope size, printer, font and a counter, and Win32
' entry points for reading printer device capabilities, launching files and locating the Windows
' folder. The fields only hold state and references; none are given values here.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without bounds, so this array and the next stay Nothing until something assigns
    ''' them; reading an element before then throws a NullReferenceException rather than returning
    ''' an empty string.
    ''' </summary>
    Private chiffre() As String
    Private dizaine() As String
    ''' <summary>
    ''' A WithEvents field moves its Handles-clause handlers to whatever control it holds, so
    ''' assigning a new instance detaches them from the old one and attaches them to the new one;
    ''' setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents TextBoxSommeChiffre As System.Windows.Forms.TextBox
    Friend WithEvents LabelOrdre As System.Windows.Forms.Label
    Friend WithEvents ComboOrdre As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDate As System.Windows.Forms.Label
    Friend WithEvents LabelLieu As System.Windows.Forms.Label
    Friend WithEvents TextDate As System.Windows.Forms.TextBox
    Friend WithEvents ComboMemo As System.Windows.Forms.ComboBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each PrintDocument field raises its own PrintPage event, so portrait, landscape and the two
    ''' back-side documents need separate handlers, and a preview shows only the document it is
    ''' given.
    ''' </summary>
    Friend WithEvents PrintDocumentPortrait As System.Drawing.Printing.PrintDocument
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NouveauToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OuvrirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EnregistrerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImprimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AperçuavantimpressionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PersonnaliserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SommaireToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ÀproposdeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBanque As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Starts as Nothing, so string operations on it that are not null-tolerant fail until it is
    ''' assigned.
    ''' </summary>
    Private chaine As String

    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents TBComment2 As System.Windows.Forms.TextBox
    Friend WithEvents LBCommentaire2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents TBComment1 As System.Windows.Forms.TextBox
    Friend WithEvents LBCommentaire1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TBDate As System.Windows.Forms.TextBox
    Friend WithEvents LBDate As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents LBNomTitulaire As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A PrintPreviewControl draws its pages by running its Document's print events, so it shows
    ''' nothing until Document is set, and InvalidatePreview is needed to redraw it after the data
    ''' changes.
    ''' </summary>
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
#Region "Déclaration variables Générales"

    Public SYMBOLEMONNAIE As String                     'Symbole monnaie
    Public CARLIMITATION As String                      'Donne nombre caractere avant limite mot
    Public MONNAIESING As String                        'Donne nom monnaie au singulier
    Public MONNAIEPLUR As String                        'Donne nom monnaie au pluriel
    ''' <summary>
    ''' Numeric fields in this region start at zero and Boolean ones at False, so zero is both the
    ''' default and a real value for any flag kept as 0 or 1.
    ''' </summary>
    Public IMPRESSIONVERTICALE As Short                 'Position du cheque normale ou non
    Public LARGEUR_ENVELOPPE As Short                     'Largeur enveloppe en cm
    Public HAUTEUR_ENVELOPPE As Short                     'Hauteur enveloppe en cm
    Public IMPRESSION_ENVELOPPE_VERTICALE As Short      'Impression enveloppe verticale Impression verticale 1 Impression horizontale 0
    Public APERCU_DOS_LANCE As Boolean                  'Aperçu du dos lancé True ou False
    Public APERCU_ENVELOPPE_LANCE As Boolean            'Aperçu de l'enveloppe lancée True ou False
    Public IMPRIMANTE As String                         'nom imprimante utilisée
    ''' <summary>
    ''' Holds a reference to one Font object; a Font is disposable, so disposing it elsewhere leaves
    ''' this field pointing at an unusable font.
    ''' </summary>
    Public FONTCHOISIE As System.Drawing.Font           'Sauvegarde de la police Font choisie dans options
    Public STATUTLICENCE As Short                       'variable qui signale le statut de la clé de licence et active ou non le mode verrouillé
    Public QUALITE_IMPRESSION As Integer                'Qualité impression
    ''' <summary>
    ''' A Double counts whole numbers exactly only up to 2^53 (9,007,199,254,740,992); above that,
    ''' adding 1 can return the same value, so the count stops advancing.
    ''' </summary>
    Public COMPTEURFIC_NUM As Double                    'Lecture compteur chèques. Déclaré double pour avoir une grande quantité chèques possibles.
    Public Q2 As Short                                  'Qualité impression cheque
    ''' <summary>
    ''' Like the other String fields here, starts as Nothing, so any use of it before assignment
    ''' gets Nothing.
    ''' </summary>
    Public CNXSTRING As String
    Public FORMAT_DATE As String
    Public FORMAT_DATE_NUM As Integer

    ''' <summary>
    ''' Defaults to 0 when nothing assigns it.
    ''' </summary>
    Public NB_ESPACEMENT_DATE As Integer

#End Region
#Region "Déclaration Constante API et DLL"
    'Pour placement impression matricielle
    Private Declare Function GetDeviceCaps Lib "gdi32.dll" (ByVal hdc As IntPtr, ByVal capIndex As Integer) As Integer
    ''' <summary>
    ''' A Bitmap holds unmanaged GDI+ memory, so replacing the one held here without disposing it
    ''' leaves the old one until the garbage collector finalizes it.
    ''' </summary>
    Private memoryImage As Bitmap
    Private marge_physique_gauche As Single             ' En points (1/300 pouce).
    Private marge_physique_haute As Single             ' En points (1/300 pouce).
    ''' <summary>
    ''' Millimetres follow from device units as units / dpi × 25.4; for example 50 units at 300 dpi
    ''' gives about 4.23 mm, so dpiX and dpiY must be read before such a conversion.
    ''' </summary>
    Private marge_physique_gauche_mm As Single
    Private marge_physique_haute_mm As Single
    Private dpiX As Integer
    Private dpiY As Integer
    ''' <summary>
    ''' GetDeviceCaps with this index returns horizontal pixels per logical inch of the device
    ''' context, and 90 returns the vertical value.
    ''' </summary>
    Private Const LOGPIXELSX As Integer = 88
    Private Const LOGPIXELSY As Integer = 90

    ''' <summary>
    ''' Indexes 112 and 113 return the distance in device units from the physical page corner to the
    ''' printable area's corner, which a printer cannot print inside.
    ''' </summary>
    Private Const PHYSICALOFFSETX As Integer = 112
    Private Const PHYSICALOFFSETY As Integer = 113

    Friend WithEvents PictureBoxVert As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxHoriz As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonVert As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonHoriz As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelDevise As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
#End Region
#Region "Déclarations pour la gestion Menu Contextuel"


#End Region
#Region "Déclarations diverses et mise place base données"

    ''' <summary>
    ''' The A alias passes ANSI strings; a return value above 32 signals success, and SW_SHOWNORMAL
    ''' is the value for showing the launched window normally.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' The caller must pass a string already padded to nSize characters; the function returns the
    ''' number of characters copied, the size it needs if the buffer is too short, or 0 on failure,
    ''' so the result must be used to trim the buffer.
    ''' </summary>
    Private Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    Private Const SW_SHOWNORMAL As Integer = 1

    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents CBNomTitulaire As System.Windows.Forms.ComboBox
    Friend WithEvents CBNumCompte As System.Windows.Forms.ComboBox
    Friend WithEvents LBNumCompte As System.Windows.Forms.TextBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal held between Minimum and Maximum, so it must be converted
    ''' before use as an Integer or Short copy count.
    ''' </summary>
    Friend WithEvents CBNbCopies As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Separate back-side documents let each carry its own DefaultPageSettings, so landscape can be
    ''' set on one without touching the other.
    ''' </summary>
    Friend WithEvents PrintDocumentDosDeChequePaysage As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocumentDosdeChequePortrait As System.Drawing.Printing.PrintDocument
    Friend WithEvents PictureBox4b As System.Windows.Forms.PictureBox
    Friend WithEvents CBNbCopies2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents PrintPreviewControl2 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
#End Region
    Friend WithEvents ComboDest3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboDest2 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents HistoriqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoriqueDesChèquesImprimésToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupprimerLhistoriqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox5b As System.Windows.Forms.PictureBox

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer 

#Region "Déclaration variables formulaire"

    ''' <summary>
    ''' The preview dialog runs its Document's print events to build the pages, so Document must be
    ''' set before ShowDialog.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' PageSetupDialog needs its Document or PageSettings set before ShowDialog; otherwise it
    ''' throws an ArgumentException.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    ''' <summary>
    ''' OpenFileDialog returns DialogResult.OK only when a file was chosen, and FileName should be
    ''' read only then.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' TabControl hosts the TabPage fields declared here, and only the selected page's controls are
    ''' shown at a time.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Charger As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextChiffre As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Like the other PrintDocument fields, this one prints to its PrinterSettings printer, so a
    ''' printer name chosen elsewhere must be copied into PrinterSettings.PrinterName before Print
    ''' is called.
    ''' </summary>
    Friend WithEvents PrintDocumentPaysage As System.Drawing.Printing.PrintDocument

#End Region

End Class
