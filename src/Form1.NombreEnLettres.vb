' Spells a whole number out in French words, building the text in the shared string field chaine.
' NBLT is the entry point: it calls init to refill the word tables dizaine and chiffre, clears
' chaine, and hands the number to Decompose. Decompose splits the value by magnitude and recurses
' on each part, appending words as it goes. NBLT then tidies the spacing. The remaining members
' hold form-wide settings and the form's constructor and disposal.
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.VisualBasic.Strings

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public NOMPROGRAMME As String = "Chèque Express Canada"
    Public AR As String = ""
    Public AC As String = ""
    Public DECX As Short = 0
    Public DECY As Short = 0
    Public DECX_Laser As Short = 0
    Public DECY_Laser As Short = 0
    Public LASERCENTRAL As Boolean = False
    Public LASERCENTRAL_ENVELOPPES As Boolean = False
    Public LASERCENTRAL_IMPR_PERSOS As Boolean = False
    Public VCOMP As Boolean = False
    Public VERSION_COURANTE As String = "2.0"
    Public NBENVOI As Integer = 0
    Public LANCEUNIQUE As Integer = 0
    Public DECX_LETTRE_CHEQUE As Short = 0
    Public DECY_LETTRE_CHEQUE As Short = 0
    Public AVANT_FORM_LOAD As Boolean = True


    ''' <summary>
    ''' The arrays are rebuilt from scratch on every NBLT call, so ReDim resets every slot to
    ''' Nothing. Index 0 of both arrays is never assigned.
    ''' </summary>
    Private Sub init()
        '
        '   dizaine
        '
        ReDim dizaine(7)
        dizaine(1) = "dix"
        dizaine(2) = "vingt"
        dizaine(3) = "trente"
        dizaine(4) = "quarante"
        dizaine(5) = "cinquante"
        dizaine(6) = "soixante"
        '
        '   chiffre
        '
        ReDim chiffre(20)
        chiffre(1) = "un"
        chiffre(2) = "deux"
        chiffre(3) = "trois"
        chiffre(4) = "quatre"
        chiffre(5) = "cinq"
        chiffre(6) = "six"
        chiffre(7) = "sept"
        chiffre(8) = "huit"
        chiffre(9) = "neuf"
        chiffre(10) = "dix"
        chiffre(11) = "onze"
        chiffre(12) = "douze"
        chiffre(13) = "treize"
        chiffre(14) = "quatorze"
        chiffre(15) = "quinze"
        chiffre(16) = "seize"
        chiffre(17) = "dix-sept"
        chiffre(18) = "dix-huit"
        chiffre(19) = "dix-neuf"
        chiffre(20) = AR

    End Sub

    ''' <summary>
    ''' Returns "Zéro" for 0. For any other value it returns the words from Decompose with leading
    ''' blanks trimmed.
    ''' </summary>
    Public Function NBLT(nb As Long) As String

        init()

        If nb = 0 Then
            NBLT = "Zéro"
            Exit Function
        End If

        ' chaine is shared with Decompose, so it must be cleared here or the words from an earlier
        ' call would stay at the front.
        chaine = ""

        Decompose(nb)
        ' A zero remainder, as in 20 or 300, recurses into Decompose(0), which appends " " plus
        ' the unset chiffre(0). That leaves doubled spaces, which this line collapses once.
        chaine = Replace(chaine, "  ", " ")
        chaine = Replace(chaine, "- ", "-")
        chaine = LTrim(chaine)

        NBLT = chaine

        Return chaine

    End Function

    ''' <summary>
    ''' Each branch appends text for the leading part of Nombre, recurses on the remainder NB, then
    ''' exits, so only one branch runs per level. Multipliers up to 10 are looked up in chiffre
    ''' directly. Larger multipliers are spelled out by recursion.
    ''' </summary>
    Private Function Decompose(Nombre As Long) As String
        Dim NB As Long

        If Nombre >= 1000000000 Then
            NB = Nombre Mod 1000000000
            Nombre = Nombre \ 1000000000
            If Nombre > 10 Then
                Decompose(Nombre)
            Else
                chaine = chaine & chiffre(Nombre)
            End If
            chaine = chaine & " milliard"
            If Nombre > 1 Then chaine = chaine & "s"
            Decompose(NB)
            Exit Function
        End If

        If Nombre >= 1000000 Then
            NB = Nombre Mod 1000000
            Nombre = Nombre \ 1000000
            If Nombre > 10 Then
                Decompose(Nombre)
            Else
                chaine = chaine & " " & chiffre(Nombre)
            End If
            chaine = chaine & " million"
            If Nombre > 1 Then chaine = chaine & "s"
            Decompose(NB)
            Exit Function
        End If

        If Nombre >= 1000 Then
            NB = Nombre Mod 1000
            Nombre = Nombre \ 1000
            ' The words for the thousands count may end with a blank left by a zero remainder,
            ' hence the TrimEnd before the EndsWith test.
            If Nombre > 10 Then
                Decompose(Nombre)
                ' Cent and vingt take no "s" before mille: 200 000 gives "deux cent mille".
                chaine = chaine.TrimEnd()
                If chaine.EndsWith("cents") Or chaine.EndsWith("-vingts") Then chaine = chaine.Remove(chaine.Length - 1)
            Else
                ' A multiplier of 1 adds no word, so 1000 gives "mille", not "un mille".
                If Nombre > 1 Then chaine = chaine & " " & chiffre(Nombre)
            End If
            chaine = chaine & " mille"
            Decompose(NB)
            Exit Function
        End If

        If Nombre >= 100 Then
            NB = Nombre Mod 100
            Nombre = Nombre \ 100
            If Nombre > 10 Then
                Decompose(Nombre)
            Else
                If Nombre > 1 Then chaine = chaine & " " & chiffre(Nombre)
            End If
            chaine = chaine & " cent"
            ' The plural "s" is added only when nothing follows. So 300 gives "trois cents", but
            ' 301 gives "trois cent un".
            If Nombre > 1 And NB = 0 Then chaine = chaine & "s"
            Decompose(NB)
            Exit Function
        End If

        ' 80–99 are built as multiples of twenty. For 97: NB = 17 and Nombre = 4, giving
        ' "quatre-vingt dix-sept". 80 gives "quatre-vingts".
        If Nombre >= 80 And Nombre < 100 Then
            NB = Nombre Mod 20
            Nombre = Nombre \ 20
            If Nombre > 10 Then
                Decompose(Nombre)
            Else
                chaine = chaine & " " & chiffre(Nombre)
            End If
            chaine = chaine & "-vingt"
            If Nombre > 1 And NB = 0 Then chaine = chaine & "s"
            Decompose(NB)
            Exit Function
        End If

        If Nombre < 20 And Nombre > 9 Then
            chaine = chaine & " " & chiffre(Nombre)
            Exit Function
        End If

        If Nombre > 19 And Nombre < 70 Then
            NB = Nombre Mod 10
            Nombre = Nombre \ 10
            If Nombre > 10 Then
                Decompose(Nombre)
            Else
                chaine = chaine & " " & dizaine(Nombre)
            End If
            ' A units digit of 1 adds "et", so 21 gives "vingt et un".
            If NB = 1 Then chaine = chaine & " et"
            Decompose(NB)
            Exit Function
        End If

        ' Only 70–79 reach here, because the branches above handle every other value from 10 up.
        ' NB runs from 10 to 19, so 71 gives "soixante et onze" and 72 gives "soixante douze".
        If Nombre >= 70 Then
            chaine = chaine & " soixante"
            NB = Nombre - 60
            If NB = 1 Or NB = 11 Then chaine = chaine & " et"
            Decompose(NB)
            Exit Function
        End If

        If Nombre < 10 Then chaine = chaine & " " & chiffre(Nombre)

    End Function
     
    Public Sub New()

        ' Visual styles are enabled before InitializeComponent creates the controls.
        Application.EnableVisualStyles()
        Application.DoEvents()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    ' Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


End Class
