Option Strict Off
Option Explicit On
Partial Public Class reglages
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Returns one saved print position for bank format i (0, 1 or 2) and setting name NomParam.
	''' Each format has its own settings section, "nsect" followed by the format number, under the
	''' application name "AppCan". All three sections use the same key names, so one NomParam works
	''' for every format. Nothing is written here.
	''' </summary>
	Public Function LireReglageBanque(ByVal i As Short, ByVal NomParam As String) As Short
		' Stays at the Short default of 0 when i is outside 0 to 2 or NomParam matches no Case. An
		' unknown format or a misspelt name therefore gives position 0 instead of an error, and
		' callers cannot tell that 0 apart from a saved 0.
		Dim a As Short
		'Recherche du postionnement général de la grille
		Select Case i
			' GetSetting returns the default string only when the key is absent. A key that exists
			' but holds text CShort cannot convert, such as an empty string or letters, raises
			' InvalidCastException rather than falling back to the default. A number above 32767
			' or below -32768 raises OverflowException. A fractional value is rounded to a whole
			' number with halves going to even, so "12.5" gives 12 and "13.5" gives 14.
			Case 0 'LECTURE DES POSITIONS DES LIGNES DE SAISIE
                'UPGRADE_WARNING: Select Case has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="42413C96"'
                Select Case NomParam
                    ' The same key has a different default in each format: SL1G falls back to 8
                    ' here, 40 in format 1 and 10 in format 2. Changing one default leaves the
                    ' other formats unchanged.
                    Case "SL1G"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "SL1G", "8"))
                    Case "SL1H"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "SL1H", "35"))
                    Case "SL1L"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "SL1L", "118"))
                    ' The default only applies until a value is saved under this key. After that,
                    ' editing the literal here has no effect for that user.
                    Case "LCH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "LCH", "160")) 'Pour la longueur numéro chèque
                    Case "HCH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "HCH", "70")) 'Pour la hauteur numéro chèque
                    Case "SCG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "SCG", "128")) 'Pour la sortie gauche du N° de Chèque
                    Case "SCH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "SCH", "30")) 'Pour la sortie haut du N° de Chèque
                    Case "DG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "DG", "20")) 'Pour la date gauche
                    Case "DH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "DH", "28")) 'Pour la date haut
                    Case "LG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "LG", "17")) 'Pour la longueur
                    Case "LH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "LH", "52")) 'Pour la Hauteur
                    Case "DAG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "DAG", "125")) 'Pour la date après gauche
                    Case "DAH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "DAH", "18")) 'Pour la date après haut
                    Case "SG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "SG", "90")) 'Pour la sortie gauche
                    Case "SH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect0", "SH", "51")) 'Pour la sortie haut
                End Select
            ' Format 1 reads from section "nsect1". Its Case list holds the same fifteen names as
            ' format 0 in a different order. The order has no effect, because each name matches
            ' exactly one Case.
            Case 1 'LECTURE DES POSITIONS DES LIGNES DE SAISIE
                'UPGRADE_WARNING: Select Case has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="42413C96"'
                Select Case NomParam
                    Case "SL1G"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "SL1G", "40"))
                    Case "SL1H"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "SL1H", "48"))
                    Case "SL1L"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "SL1L", "100"))
                    Case "LCH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "LCH", "187")) 'Pour la longueur numéro chèque
                    Case "HCH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "HCH", "82")) 'Pour la hauteur numéro chèque
                    Case "DG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "DG", "27")) 'Pour la date gauche
                    Case "DH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "DH", "29")) 'Pour la date haut
                    Case "SCG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "SCG", "138")) 'Pour la sortie gauche du N° de Chèque
                    Case "SCH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "SCH", "35")) 'Pour la sortie haut du N° de Chèque
                    Case "LG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "LG", "20")) 'Pour la longueur
                    Case "LH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "LH", "60")) 'Pour la Hauteur
                    Case "DAG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "DAG", "150")) 'Pour la date après gauche
                    Case "DAH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "DAH", "22")) 'Pour la date après haut
                    Case "SG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "SG", "100")) 'Pour la sortie gauche
                    Case "SH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect1", "SH", "61")) 'Pour la sortie haut
                End Select
            ' Format 2 reads from section "nsect2". A name added to one format's list must also be
            ' added to the other two, otherwise that format returns 0 for it.
            Case 2 'LECTURE DES POSITIONS DES LIGNES DE SAISIE
                'UPGRADE_WARNING: Select Case has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="42413C96"'
                Select Case NomParam
                    Case "SL1G"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "SL1G", "10"))
                    Case "SL1H"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "SL1H", "40"))
                    Case "SL1L"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "SL1L", "100"))
                    Case "LCH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "LCH", "175")) 'Pour la longueur numéro chèque
                    Case "HCH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "HCH", "80")) 'Pour la hauteur numéro chèque
                    Case "SCG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "SCG", "140")) 'Pour la sortie gauche du N° de Chèque
                    Case "SCH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "SCH", "32")) 'Pour la sortie haut du N° de Chèque
                    Case "DG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "DG", "22")) 'Pour la date gauche
                    Case "DH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "DH", "32")) 'Pour la date haut
                    Case "LG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "LG", "20")) 'Pour la longueur
                    Case "LH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "LH", "55")) 'Pour la Hauteur
                    Case "DAG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "DAG", "130")) 'Pour la date après gauche
                    Case "DAH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "DAH", "21")) 'Pour la date après haut
                    Case "SG"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "SG", "129")) 'Pour la sortie gauche
                    Case "SH"
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                        a = CShort(GetSetting("AppCan", "nsect2", "SH", "48")) 'Pour la sortie haut
                End Select
		End Select
		' The value is read from the stored settings on every call. A value saved elsewhere under
		' the same application, section and key is picked up on the next call without any reload.
		LireReglageBanque = a
	End Function
End Class
